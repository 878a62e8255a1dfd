' Lays out the Errors pane as a 30-pixel caption label above a rich text box that fills the rest
' of the client area, both in 10-point Consolas. Init runs the layout and font setup only once,
' guarded by initialized; every Resize reruns the layout.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Errors pane: shows the error log of the last run, beside the Sections pane.
''' </summary>
Friend Class frmError
	Inherits System.Windows.Forms.Form
	Public initialized As Boolean
	Sub Align()
		Const lblHeight As Integer = 30
		lblError.Top = 0
		lblError.Left = 0
		lblError.Height = lblHeight
		lblError.Width = Me.ClientRectangle.Width
		richTextError.Top = lblHeight
		richTextError.Left = 0
		richTextError.Height = BiggerInt(0, Me.ClientRectangle.Height - lblHeight)
		richTextError.Width = Me.ClientRectangle.Width
		' A margin a hundred times the box width (400 pixels gives 40000) keeps long log lines
		' from wrapping at the visible edge.
		richTextError.RightMargin = richTextError.Width * 100
	End Sub
	Sub InitFonts()
		richTextError.Font = VB6.FontChangeName(richTextError.Font, "Consolas")
		richTextError.Font = VB6.FontChangeSize(richTextError.Font, 10)
		richTextError.Text = ""
		lblError.Font = VB6.FontChangeName(lblError.Font, "Consolas")
		lblError.Font = VB6.FontChangeSize(lblError.Font, 10)
		lblError.Text = " Errors"
	End Sub
	Sub Init()
		If Not initialized Then
			Align()
			InitFonts()
			initialized = True
		End If
	End Sub

	Private Sub frmError_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		Call Align()
	End Sub
End Class

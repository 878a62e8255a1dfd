' Lays out a heading label in a 30-unit strip across the top, with a rich text box filling the
' rest of the client area, and gives both a 10-point Consolas font. Init runs the layout and then
' the font setup only on its first call, guarded by the public initialized flag. Resize re-runs
' Align on its own, so the layout follows later size changes.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Friend Class frmSection
	Inherits System.Windows.Forms.Form
	Public initialized As Boolean
	Sub Align()
        Const lblHeight As Integer = 30
        lblSection.Top = 0
        lblSection.Left = 0
        lblSection.Height = lblHeight
        lblSection.Width = Me.ClientRectangle.Width
        richTextSection.Top = lblHeight
        richTextSection.Left = 0
        richTextSection.Height = BiggerInt(0, Me.ClientRectangle.Height - lblHeight)
        richTextSection.Width = Me.ClientRectangle.Width
        ' Placing the right margin at a hundred times the box width makes long lines wrap only far
        ' past the visible edge.
        richTextSection.RightMargin = richTextSection.Width * 100
    End Sub
	Sub InitFonts()
        richTextSection.Font = VB6.FontChangeName(richTextSection.Font, "Consolas")
        richTextSection.Font = VB6.FontChangeSize(richTextSection.Font, 10)
        richTextSection.Text = ""
        lblSection.Font = VB6.FontChangeName(lblSection.Font, "Consolas")
        lblSection.Font = VB6.FontChangeSize(lblSection.Font, 10)
        lblSection.Text = " Sections Identified"
    End Sub
    Sub Init()
        If Not initialized Then
            Align()
            InitFonts()
            initialized = True
        End If
    End Sub
	
    Private Sub frmSection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmSection_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Call Align()
    End Sub
End Class

Option Strict Off
Option Explicit On
''' <summary>
''' Read-only viewer for the batch screens. filenameMultiView and displaynameMultiView are set
''' before ShowDialog; the file is read each time the dialog opens.
''' </summary>
Friend Class frmMultiView
	Inherits System.Windows.Forms.Form
	Public filenameMultiView As String
	Public displaynameMultiView As String

	Private Sub frmMultiView_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = displaynameMultiView
		richTextView.LoadFile(filenameMultiView, RichTextBoxStreamType.PlainText)
	End Sub
End Class

Option Strict Off
Option Explicit On
''' <summary>
''' Small status window shown while a file is loaded or an extraction runs.
''' </summary>
Friend Class frmLoading
	Inherits System.Windows.Forms.Form
End Class

Option Strict Off
Option Explicit On
''' <summary>
''' Declares nothing here beyond what System.Windows.Forms.Form gives it.
''' </summary>
Friend Class frmPreferences
	Inherits System.Windows.Forms.Form
End Class

Option Strict Off
Option Explicit On
Friend Class frmAboutUS
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Fills both labels on every load from appVersion, licenseType and daysRemaining as they stand
	''' then; vbCrLf splits the license label into four lines.
	''' </summary>
	Private Sub frmAboutUS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		lblProduct.Text = "EvbeLio " & appVersion
		lblLicense.Text = "License: " & licenseType & vbCrLf & "Days remaining: " & daysRemaining & vbCrLf & "Mivotec Technologies" & vbCrLf & "http://www.mivotectech.com"
	End Sub
End Class

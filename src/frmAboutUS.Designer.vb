Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAboutUS
#Region "Windows Form Designer generated code"
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents lblProduct As System.Windows.Forms.Label
	Public WithEvents lblLicense As System.Windows.Forms.Label
	Public WithEvents cmdOk As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblProduct = New System.Windows.Forms.Label
		Me.lblLicense = New System.Windows.Forms.Label
		Me.cmdOk = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'lblProduct
		'
		Me.lblProduct.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblProduct.Location = New System.Drawing.Point(12, 12)
		Me.lblProduct.Name = "lblProduct"
		Me.lblProduct.Size = New System.Drawing.Size(296, 24)
		'
		'lblLicense
		'
		Me.lblLicense.Font = New System.Drawing.Font("Consolas", 9.75!)
		Me.lblLicense.Location = New System.Drawing.Point(12, 44)
		Me.lblLicense.Name = "lblLicense"
		Me.lblLicense.Size = New System.Drawing.Size(296, 76)
		'
		'cmdOk
		'
		Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.cmdOk.Location = New System.Drawing.Point(233, 124)
		Me.cmdOk.Name = "cmdOk"
		Me.cmdOk.Size = New System.Drawing.Size(75, 25)
		Me.cmdOk.Text = "OK"
		'
		'frmAboutUS
		'
		Me.AcceptButton = Me.cmdOk
		Me.CancelButton = Me.cmdOk
		Me.ClientSize = New System.Drawing.Size(320, 161)
		Me.Controls.Add(Me.lblProduct)
		Me.Controls.Add(Me.lblLicense)
		Me.Controls.Add(Me.cmdOk)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "About EvbeLio"
		Me.Name = "frmAboutUS"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class

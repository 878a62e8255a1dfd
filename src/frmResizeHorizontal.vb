''' <summary>
''' A splitter bar that the user drags up or down to share space between panes. MouseDown starts a
''' drag and records the grab point. MouseMove moves the bar and adds its travel to netY. MouseUp
''' resizes the neighbouring panes by that amount and then resets netY. The bar's colour shows
''' whether a drag is active.
''' </summary>
Friend Class frmResizeHorizontal
	Inherits System.Windows.Forms.Form
	Private drag As Boolean
	''' <summary>
	''' These hold the grab point within the bar, taken from the latest MouseDown.
	''' </summary>
	Private prevX, prevY As Short
	''' <summary>
	''' This is the bar's total vertical travel since the drag began. A positive value means the bar
	''' moved down.
	''' </summary>
	Private netY As Short
	
	Private Sub frmResizeHorizontal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		drag = False
		Me.BackColor = System.Drawing.SystemColors.ActiveBorder
		netY = 0
	End Sub
	
	Private Sub frmResizeHorizontal_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
		Dim X As Single = eventArgs.X
		Dim Y As Single = eventArgs.Y
		' A second MouseDown during a drag only moves the grab point.
		If Not drag Then
			Me.BackColor = System.Drawing.SystemColors.AppWorkspace
			drag = True
		End If
		prevX = X
		prevY = Y
	End Sub
	
	Private Sub frmResizeHorizontal_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Y As Single = eventArgs.Y
		If drag Then
			' Y is relative to the bar, so moving Top by Y - prevY keeps the grab point under the
			' cursor. Top stops at 0, so netY counts only the bar's own travel.
			netY = netY - Me.Top
			Me.Top = BiggerInt(0, Me.Top + (Y - prevY))
			netY = netY + Me.Top
		End If
	End Sub
	
	Private Sub frmResizeHorizontal_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
		drag = False
		' For example, a drag of 30 pixels down gives netY = 30. The text control grows by 30, and
		' the other panes shrink by 30 and move down by 30, so their shared edge follows the bar.
		frmTextControl.Height = BiggerInt(0, (frmTextControl.Height + netY))
		frmError.Height = BiggerInt(0, (frmError.Height - netY))
		frmError.Top = BiggerInt(0, (frmError.Top + netY))
		frmResizeVertical.Height = BiggerInt(0, (frmResizeVertical.Height - netY))
		frmResizeVertical.Top = BiggerInt(0, (frmResizeVertical.Top + netY))
		frmSection.Height = BiggerInt(0, (frmSection.Height - netY))
		frmSection.Top = BiggerInt(0, (frmSection.Top + netY))
		' The reset lets the next drag start counting from zero.
		netY = 0
		Me.BackColor = System.Drawing.SystemColors.ActiveBorder
	End Sub
End Class

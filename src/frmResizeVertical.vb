Option Strict Off
Option Explicit On

''' <summary>
''' Borderless bar between frmError and frmSection. Dragging it sideways moves the bar at once, and
''' both panels are resized only when the button is released.
''' </summary>
Friend Class frmResizeVertical
	Inherits System.Windows.Forms.Form
	Dim drag As Boolean
	Dim prevX As Short
	Dim prevY As Short
	Dim netX As Short
	Private Sub frmResizeVertical_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		drag = False
		netX = 0
		BackColor = System.Drawing.SystemColors.ActiveBorder
	End Sub
	
    Private Sub frmResizeVertical_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        If Not drag Then
            drag = True
            BackColor = System.Drawing.SystemColors.AppWorkspace
        End If
        prevX = X
        prevY = Y
    End Sub
	
    Private Sub frmResizeVertical_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim X As Single = eventArgs.X
        If drag Then
            ' X is relative to the bar, which follows the cursor, so X - prevX is just the step
            ' since the last move and prevX stays fixed. Left stops at 0, so netX counts only the
            ' bar's own travel.
            netX = netX - Left
            Left = BiggerInt(0, Left + (X - prevX))
            ' Moves of +5 then +3 give netX 8. On release frmError grows by 8, and frmSection
            ' shifts right 8 and narrows 8.
            netX = netX + Left
        End If
    End Sub
	
    Private Sub frmResizeVertical_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        drag = False
        frmError.Width = BiggerInt(0, frmError.Width + netX)
        frmSection.Left = BiggerInt(0, frmSection.Left + netX)
        frmSection.Width = BiggerInt(0, frmSection.Width - netX)
        netX = 0
        BackColor = System.Drawing.SystemColors.ActiveBorder
    End Sub
End Class

' Splash window that either waits for its close button or, when vClose is False, closes itself
' after vTime milliseconds through its timer. Callers set vClose and vTime before the form first
' paints.
Option Strict Off
Option Explicit On
Friend Class frmSplash
	Inherits System.Windows.Forms.Form
	
	Public vClose As Boolean
	Public vTime As Integer
	Public vWarning As String
	
	
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
	
    Private Sub frmSplash_Paint(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        System.Windows.Forms.Application.DoEvents()
        Me.cmdClose.Visible = vClose
        ' The timer is armed from Paint, so the countdown starts only once the form draws. A later
        ' repaint re-arms it.
        If vClose = False Then
            Me.tmrSplash.Interval = vTime
            Me.tmrSplash.Enabled = True
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
	
    Private Sub lblWeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblweb.Click
        misc.execute(lblweb.Text)
    End Sub
	
    Private Sub tmrSplash_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrSplash.Tick
        ' Disabling the timer first makes it fire once.
        Me.tmrSplash.Enabled = False
        Me.Close()
    End Sub
End Class

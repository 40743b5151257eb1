' Shows a message window whose caption and text come from the public cap and msg fields, which the
' caller must set before the form loads; its one button closes it.
Option Explicit On 
Partial Friend Class frmMsgBox
    Inherits System.Windows.Forms.Form

    Public msg As String
    Public cap As String
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub frmMsgBox_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        cmdOK.Text = getMessage(704) 'OK
        Me.Text = cap
        txtMsg.Text = msg
    End Sub

End Class

' Dialog in which two buttons in the cmd control array switch the public gModCube and gModInsert
' flags on and off, a third accepts and a fourth cancels. The bold font on each toggle button
' shows whether its flag was switched on. The caller reads gOk and both flags after the form
' closes.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmMdx
	Inherits System.Windows.Forms.Form
	
	Public gModCube As Boolean
	Public gModInsert As Boolean
	Public gOk As Boolean
	
	Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        ' Index tells which member of the cmd control array fired, and it picks the branch below.
        Dim Index As Short = cmd.GetIndex(eventSender)
        Dim msg As Integer
        Select Case Index
            Case 0
                ' Clicking a bold toggle turns its flag off without asking; turning it on needs a
                ' Yes answer.
                If cmd(0).Font.Bold Then
                    cmd(0).Font = VB6.FontChangeBold(cmd(0).Font, False)
                    gModCube = False
                Else
                    msg = 4003
                    If MsgBox(getMessage(msg), MsgBoxStyle.YesNo, vProdName) = MsgBoxResult.Yes Then
                        gModCube = True
                        cmd(0).Font = VB6.FontChangeBold(cmd(0).Font, True)
                    End If
                End If
            Case 1
                If cmd(1).Font.Bold Then
                    cmd(1).Font = VB6.FontChangeBold(cmd(1).Font, False)
                    gModInsert = False
                Else
                    msg = 4004
                    If MsgBox(getMessage(msg), MsgBoxStyle.YesNo, vProdName) = MsgBoxResult.Yes Then
                        gModInsert = True
                        cmd(1).Font = VB6.FontChangeBold(cmd(1).Font, True)
                    End If
                End If
            Case 2
                ' Each flag needs its matching text box filled. An empty box shows message 4005
                ' and clears the flag, but the dialog still closes with gOk True.
                If gModCube And txt(0).Text = "" Then
                    msg = 4005
                    MsgBox(getMessage(msg), MsgBoxStyle.OkOnly, vProdName)
                    gModCube = False
                End If
                If gModInsert And txt(1).Text = "" Then
                    msg = 4005
                    MsgBox(getMessage(msg), MsgBoxStyle.OkOnly, vProdName)
                    gModInsert = False
                End If
                gOk = True
                ' Closing a dialog shown with ShowDialog does not dispose it; Mono only enables the forms behind it again on close.
                Me.Close()
            Case 3
                ' With gOk False, the caller can tell a cancel from an accept.
                gOk = False
                Me.Close()
        End Select
	End Sub
End Class

Imports VelvoTo

''' <summary>The wizard's pages and dialogs as a user drives them, behind the licence check.</summary>
Public Class WizardTests

    <Fact>
    Public Sub ADialogEndedByItsOwnButtonLeavesTheWizardEnabled()
        Using f = NewForm()
            Using d As New Dialogs
                f.Show()
            End Using
            Dim m As New frmAddMeasure
            Using d As New Dialogs
                d.Then(Of frmAddMeasure)(Sub(x)
                                             x.txt(0).Text = "amount"
                                             Click(x.cmd(0))
                                         End Sub)
                m.ShowDialog()
            End Using
            Assert.True(m.gOk)
            Assert.True(f.Enabled)
        End Using
    End Sub
End Class

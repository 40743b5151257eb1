' Lets the user pick a table from a grid and give it an alias, reporting the outcome through gOk;
' gAlias must hold the aliases already in use before the dialog is shown. Clicking a row proposes
' an alias from the row's third column via traeAlias, and double-clicking also submits. Accepting
' requires a selected row and a non-empty, valid alias not found in gAlias. Text comparison makes
' string tests case-insensitive.
Option Compare Text

Imports System.Windows.Forms

Friend Class frmAddTable
    Inherits System.Windows.Forms.Form
    Public gOk As Boolean
    Public gAlias As String

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        ' cmd is a control array: index 0 accepts and index 1 cancels.
        Dim Index As Short = cmd.GetIndex(eventSender)
        Select Case Index
            Case 0
                If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.Index < 0 Then
                    MsgBox(locale.getMessage(3901), MsgBoxStyle.OkOnly, vProdName)
                    Exit Sub
                End If
                If txt(0).Text = "" Then
                    MsgBox(locale.getMessage(3902), MsgBoxStyle.OkOnly, vProdName)
                    Exit Sub
                End If
                If Not validIdentifier(txt(0).Text) Then
                    MsgBox(locale.getMessage(3903) & vbCrLf & vbCrLf & locale.getMessage(3028), MsgBoxStyle.OkOnly, vProdName)
                    Exit Sub
                End If

                ' This is a case-insensitive substring test, not an exact match, so "ab" is
                ' rejected when gAlias contains "tab1".
                If InStr(1, gAlias, txt(0).Text, CompareMethod.Text) > 0 Then
                    MsgBox(locale.getMessage(3904), MsgBoxStyle.OkOnly, vProdName)
                    Exit Sub
                End If

                gOk = True
                ' Closing a dialog shown with ShowDialog keeps gOk and the alias field readable by the caller.
                Me.Close()

            Case 1
                gOk = False
                Me.Close()

        End Select


    End Sub

    Private Sub txt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt.Enter
        Dim Index As Short = txt.GetIndex(eventSender)
        sel(txt(Index))
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick

        Dim vRowInx As DataGridViewRow


        vRowInx = DataGridView1.CurrentRow
        If vRowInx IsNot Nothing AndAlso vRowInx.Index >= 0 Then
            ' A typed alias is kept; column 2 is used only when the box is empty, and either way
            ' traeAlias then adjusts it against gAlias.
            If txt(0).Text = "" Then txt(0).Text = vRowInx.Cells(2).Value.ToString
            txt(0).Text = traeAlias(txt(0).Text, gAlias)
            ' Submitting through the accept handler puts double-clicks through the same checks as
            ' the button.
            cmd_Click(cmd(0), New EventArgs())
        End If

        vRowInx = Nothing
        Exit Sub

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        Dim vRowInx As DataGridViewRow

        vRowInx = DataGridView1.CurrentRow
        If vRowInx IsNot Nothing AndAlso vRowInx.Index >= 0 Then
            ' Overwrites any alias already typed.
            txt(0).Text = traeAlias(vRowInx.Cells(2).Value.ToString, gAlias)
        End If

        vRowInx = Nothing
        Exit Sub
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        ' Clicks anywhere in a cell behave like content clicks.
        DataGridView1_CellContentClick(sender, e)

    End Sub


End Class

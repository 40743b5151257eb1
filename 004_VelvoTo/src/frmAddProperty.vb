Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one member property of a level, opened by frmAddLevel. txt(0) the name, txt(1) the
''' column (cmd(0) picks it from gCols), cmb(0) the type, txt(2) the caption, chk(0) sort by this
''' property, chk(1) hidden: the six columns of frmAddLevel.DataGridView1 and of dg10_2.
''' </summary>
Friend Class frmAddProperty
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean
    Public gCols As String   ' selectable columns as "col3|col4|" pairs
    Public gProps As String   ' names of the level's other properties as "name|"

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Select Case Index
            Case 0 ' campo
                Dim c As String
                c = selectField(gCols)
                If c <> "" Then
                    txt(1).Text = c
                    If txt(0).Text = "" Then txt(0).Text = c
                End If
                Exit Sub
            Case 1 ' aceptar
                If txt(0).Text = "" Then MsgBox(locale.getMessage(3807), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                If InStr(1, "|" & gProps, "|" & txt(0).Text & "|", CompareMethod.Text) > 0 Then MsgBox(locale.getMessage(3873), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                If cmb(0).SelectedIndex = -1 Then cmb(0).SelectedIndex = 0
                gOk = True
            Case 2 ' cancelar
                gOk = False
        End Select
        Me.Close()
    End Sub

    Private Sub txt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt.Enter
        sel(txt(txt.GetIndex(eventSender)))
    End Sub

End Class

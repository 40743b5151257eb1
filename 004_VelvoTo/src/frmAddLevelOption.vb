Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Options of a level, opened by frmAddLevel cmd(4) with its go* values, which editLevel writes to
''' dg10_1 cells 5 to 10: cmb(0) the sort (Name, Key, Property), stored as optionLevel reads it (1
''' SORTBYNAME, 2 SORTBYKEY, 3 the sort property, 0 none chosen) with cmd(2) picking its field from
''' gCols and showing it; chk(0) to chk(3) the four flag characters UNIQUE, UNIQUE_NAME,
''' UNIQUE_KEY, NOTRELATEDTOFACTTABLE; chk(4) hidden; cmb(1) the HIDE_MEMBER_IF rule and cmb(2) the
''' ROOT_MEMBER_IF rule, 0 for none.
''' </summary>
Friend Class frmAddLevelOption
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean
    Public gCols As String
    Public goOrder As Integer
    Public goOrderField As String
    Public goHide As Boolean
    Public goHideIf As Integer
    Public goOptions As String
    Public goRootIf As Integer

    Private Sub frmAddLevelOption_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        cmb(0).SelectedIndex = goOrder - 1
        If goOrderField <> "" Then cmd(2).Text = goOrderField
        For i = 0 To 3
            chk(i).Checked = (Mid(goOptions, i + 1, 1) = "1")
        Next
        chk(4).Checked = goHide
        cmb(1).SelectedIndex = goHideIf
        cmb(2).SelectedIndex = goRootIf
    End Sub

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Dim i As Integer
        Select Case Index
            Case 0 ' aceptar
                ' A sort by name or key reads its own column (sortField), picked with cmd(2).
                If (cmb(0).SelectedIndex = 0 Or cmb(0).SelectedIndex = 1) And goOrderField = "" Then MsgBox(locale.getMessage(4586), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                goOrder = cmb(0).SelectedIndex + 1
                goOptions = ""
                For i = 0 To 3
                    goOptions = goOptions & IIf(chk(i).Checked, "1", "0")
                Next
                goHide = chk(4).Checked
                goHideIf = cmb(1).SelectedIndex
                goRootIf = cmb(2).SelectedIndex
                gOk = True
            Case 1 ' cancelar
                gOk = False
            Case 2 ' campo de orden
                Dim c As String
                c = selectField(gCols)
                If c <> "" Then
                    goOrderField = c
                    cmd(2).Text = c
                End If
                Exit Sub
        End Select
        Me.Close()
    End Sub

End Class

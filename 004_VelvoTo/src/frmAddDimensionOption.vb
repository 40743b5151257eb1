Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Options of a dimension, opened by frmAddDimension cmd(2). chk(0) to chk(3) are the four flag
''' characters of goOptions that genCube turns into OPTIONS(UNIQUE_NAME, UNIQUE_KEY,
''' NOTRELATEDTOFACTTABLE, ALLOWSIBLINGSWITHSAMENAME); chk(4) is goHide (HIDDEN).
''' </summary>
Friend Class frmAddDimensionOption
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean
    Public goHide As Boolean
    Public goOptions As String

    Private Sub frmAddDimensionOption_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        For i = 0 To 3
            chk(i).Checked = (Mid(goOptions, i + 1, 1) = "1")
        Next
        chk(4).Checked = goHide
    End Sub

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Dim i As Integer
        Select Case Index
            Case 0 ' aceptar
                goOptions = ""
                For i = 0 To 3
                    goOptions = goOptions & IIf(chk(i).Checked, "1", "0")
                Next
                goHide = chk(4).Checked
                gOk = True
            Case 1 ' cancelar
                gOk = False
        End Select
        Me.Close()
    End Sub

End Class

Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one dimension. setDimension/editDimension (frmVelvoTo.ButtonsPages11To13.vb) and _cmd10_5_Click
''' (frmVelvoTo.ButtonsPages9To11.vb) fill the fields and controls and read them back when gOk is True.
''' chk(0) to chk(7) map to dg10_1 cells 3 to 10; chkDTim(i) goes with txtDTim(i + 1),
''' txtDTim(i + 11) and txtDTim(i + 21); txtDTim(0) is the date column.
''' </summary>
Friend Class frmAddDimension
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean   ' True when accepted (frmVelvoTo.ButtonsPages11To13.vb editDimension)
    Public gDims As String   ' existing dimension names from dGCreateDimList, "" for a new one (frmVelvoTo.ButtonsPages11To13.vb editDimension)
    Public gColsDate As String   ' date columns as "col3|col4|" pairs (frmVelvoTo.ButtonsPages11To13.vb setDimension)
    Public goHide As Boolean   ' hidden flag, dg10_1 cell 11, via CBool2 and CInt (frmVelvoTo.ButtonsPages9To11.vb, frmVelvoTo.ButtonsPages11To13.vb)
    Public goOptions As String = "0000"   ' four option flags, dg10_1 cell 12 (frmVelvoTo.ButtonsPages9To11.vb, frmVelvoTo.ButtonsPages11To13.vb)

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Select Case Index
            Case 0 ' aceptar
                If txtNombre.Text = "" Then MsgBox(locale.getMessage(3301), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                ' gDims holds every name on page 10 as "name|"; the delimiters keep "Time" from
                ' matching "Time2".
                If InStr(1, "|" & gDims, "|" & txtNombre.Text & "|", CompareMethod.Text) > 0 Then MsgBox(locale.getMessage(3302), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                gOk = True
            Case 1 ' cancelar
                gOk = False
            Case 2 ' opciones
                Dim f As New frmAddDimensionOption
                initDialog(f)
                f.goHide = goHide
                f.goOptions = goOptions
                f.ShowDialog()
                If f.gOk Then
                    goHide = f.goHide
                    goOptions = f.goOptions
                End If
                f.Close()
                Exit Sub
        End Select
        ' Closing a dialog shown with ShowDialog does not dispose it; Mono only enables the forms behind it again on close.
        Me.Close()
    End Sub

    Private Sub cmdDTim_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDTim.Click
        Dim c As String
        c = selectField(gColsDate)
        If c <> "" Then txtDTim(0).Text = c
    End Sub

    Private Sub txtNombre_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNombre.Enter
        sel(txtNombre)
    End Sub

End Class

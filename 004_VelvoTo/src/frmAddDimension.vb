Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one dimension. setDimension/editDimension (frmVelvoTo.8.vb) and _cmd10_5_Click
''' (frmVelvoTo.7.vb) fill the fields and controls and read them back when gOk is True.
''' chk(0) to chk(7) map to dg10_1 cells 3 to 10; chkDTim(i) goes with txtDTim(i + 1),
''' txtDTim(i + 11) and txtDTim(i + 21); txtDTim(0) is the date column.
''' </summary>
Friend Class frmAddDimension
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean   ' True when accepted (frmVelvoTo.8.vb editDimension)
    Public gDims As String   ' existing dimension names from dGCreateDimList, "" for a new one (frmVelvoTo.8.vb editDimension)
    Public gColsDate As String   ' date columns as "col3|col4|" pairs (frmVelvoTo.8.vb setDimension)
    Public goHide As Boolean   ' hidden flag, dg10_1 cell 11, via CBool2 and CInt (frmVelvoTo.7.vb/8.vb)
    Public goOptions As String   ' four option flags such as "0000", dg10_1 cell 12 (frmVelvoTo.7.vb/8.vb)

End Class

Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one level of a dimension. editLevel (frmVelvoTo.9.vb) fills the g*/go* fields,
''' the text boxes and DataGridView1 (six property columns), then reads them back when gOk is True.
''' </summary>
Friend Class frmAddLevel
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean   ' True when accepted (frmVelvoTo.9.vb editLevel)
    Public gLevels As String   ' names of the sibling levels as "Year|Month|" (frmVelvoTo.9.vb editLevel)
    Public gCols As String   ' selectable columns as "col3|col4|" pairs (frmVelvoTo.9.vb editLevel)
    Public goOrder As Integer   ' order code, dg10_1 cell 5; empty is 0 (frmVelvoTo.9.vb editLevel)
    Public goOrderField As String   ' order field, dg10_1 cell 6 (frmVelvoTo.9.vb editLevel)
    Public goHide As Boolean   ' hidden flag, dg10_1 cell 7, via CBool2 and CInt (frmVelvoTo.9.vb editLevel)
    Public goHideIf As Integer   ' hide-member-if code, dg10_1 cell 8; empty is 0 (frmVelvoTo.9.vb editLevel)
    Public goOptions As String   ' option flags, dg10_1 cell 9 (frmVelvoTo.9.vb editLevel)
    Public goRootIf As Integer   ' root-member-if code, dg10_1 cell 10; empty is 0 (frmVelvoTo.9.vb editLevel)

End Class

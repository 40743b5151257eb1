Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one calculated member. The caller fills DataGridView1, cmb(0) and gDimLevel, then
''' reads gOk and the controls after ShowDialog.
''' </summary>
Friend Class frmAddMember
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean   ' True when accepted (frmVelvoTo.7.vb _cmd11_0_Click, frmVelvoTo.8.vb _cmd11_1_Click)
    Public gDimLevel As String   ' "Dimension:Level|" entries, e.g. "Time:Year|Measures:Sales|" (frmVelvoTo.7.vb/8.vb)

End Class

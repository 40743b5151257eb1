' Dialog that lists value pairs from gCols in a grid and lets the user pick one row. The caller
' sets gCols before showing it, since Load reads it. Afterwards the caller reads gOk and, when it
' is True, gCol, which holds the second value of the chosen pair.
Option Strict Off
Option Explicit On
Friend Class frmSelectColumn
	Inherits System.Windows.Forms.Form
	Public gOk As Boolean
	Public gCols As String
	Public gCol As String
	
    Private Sub frmSelectColumn_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim t1() As String
        t1 = Split(Me.gCols, "|")
        Dim i As Integer
        Dim t2() As String
        With Me.DataGridView1
            ' gCols alternates values split on "|", and each pair fills the first two cells of a
            ' row. For example, "A|x|B|y" gives UBound 3, so i is 0 then 2, producing rows (A,x)
            ' and (B,y). A trailing unpaired value is skipped.
            For i = 0 To UBound(t1) - 1 Step 2
                ReDim t2(.ColumnCount - 1)
                t2(0) = t1(i)
                t2(1) = t1(i + 1)
                .Rows.Add(t2)
            Next
        End With
        miscAcc.dGReSizeGrid(Me.DataGridView1)
    End Sub

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)

        ' Button 0 accepts the current row and button 1 cancels with gOk False.
        Select Case Index
            Case 0
                With Me.DataGridView1.CurrentRow
                    If Me.DataGridView1.CurrentRow Is Nothing OrElse .Index < 0 Then
                        MsgBox(locale.getMessage(4101), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                    Else
                        Me.gCol = .Cells(1).Value.ToString
                        Me.gOk = True
                        ' Closed: a dialog shown with ShowDialog is not disposed, so gCol and gOk stay readable.
                        Me.Close()
                    End If
                End With
            Case 1
                Me.gOk = False
                Me.Close()
        End Select
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        ' Double-clicking the grid takes the same path as button 0.
        cmd_Click(Me.cmd.Item(0), New System.EventArgs())
    End Sub
End Class

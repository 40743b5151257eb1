' Runs the query in gSql on the OLE DB or ODBC connection chosen by gCn_Type and shows the
' resulting table in DataGridView1. The caller sets the connection fields and gSql, calls
' sqlRefresh, and only then shows the form. The grid can be saved as comma-separated text with a
' header line, and clicking a cell selects its column and makes it sortable. Query failures show a
' message and set gErr instead of raising.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmViewData
    Inherits System.Windows.Forms.Form
    Public gSql As String 'When showing the data, don't call the form's dialog, assign values and then show
    Public gCn_Type As String
    Public gCn_Oledb As System.Data.OleDb.OleDbConnection
    Public gCn_Odbc As System.Data.Odbc.OdbcConnection
    Public gErr As Boolean 'Set to true when an error occurs while refreshing
    Private Sub cmdAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAceptar.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        Dim i, j, fil As Integer
        Dim l As String
        With Me.dlgSave
            ' Clearing the name first means an empty FileName after the dialog marks a cancel, so
            ' nothing is written.
            .FileName = ""
            .Title = locale.getMessage(4305) 'saving data
            .Filter = locale.getMessage(4306) 'files
            Call .ShowDialog()
            If Len(.FileName) > 0 Then
                ' fil is also used by ErrHandler to close the file after a failure.
                fil = FreeFile()
                ' Any error from here on closes the file and says why.
                On Error GoTo ErrHandler
                Err.Clear()
                FileOpen(fil, .FileName, OpenMode.Output)
                ' Header text is joined with commas, e.g. columns Id and Name give "Id,Name"; a
                ' grid with no columns fails on Columns(0) and goes to ErrHandler.
                l = Me.DataGridView1.Columns(0).HeaderText
                For i = 1 To Me.DataGridView1.ColumnCount - 1
                    l = l & "," & Me.DataGridView1.Columns(i).HeaderText
                Next
                PrintLine(fil, l)
                For j = 0 To Me.DataGridView1.RowCount - 1
                    ' DBNull values from the bound DataTable give an empty string, so a null
                    ' leaves an empty field between commas.
                    l = Me.DataGridView1.Rows(j).Cells(0).Value.ToString()
                    For i = 1 To Me.DataGridView1.ColumnCount - 1
                        l = l & "," & Me.DataGridView1.Rows(j).Cells(i).Value.ToString()
                    Next
                    PrintLine(fil, l)
                Next
                FileClose(fil)
            End If
        End With
        Exit Sub
ErrHandler:
        Dim reason As String = Err.Description ' read before getMessage, whose On Error clears Err
        ' Any lines written before the error stay in the file; closing it frees the file number.
        FileClose(fil)
        MsgBox(locale.getMessage(4314) & reason, MsgBoxStyle.OkOnly, miscAcc.vProdName)
    End Sub

    Private Sub cmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Call sqlRefresh()
    End Sub

    Private Sub frmViewData_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
    End Sub

    Private Sub DataGridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Click
        Dim indice As Integer
        ' CurrentCell is Nothing when the grid holds no rows.
        If Me.DataGridView1.CurrentCell Is Nothing Then Exit Sub ' no rows
        indice = Me.DataGridView1.CurrentCell.ColumnIndex
        Dim c As DataGridViewColumn
        c = Me.DataGridView1.Columns(indice)
        c.Selected = True
        ' With Automatic sorting, a click on this column's header sorts the grid by it.
        c.SortMode = DataGridViewColumnSortMode.Automatic
        c = Nothing
    End Sub

    Public Sub sqlRefresh()
        On Error GoTo ErrHandler
        ' An empty query leaves the grid and gErr untouched.
        If Me.gSql = "" Then Exit Sub
        ' Lets pending window messages, such as the caller's wait cursor, be handled before the
        ' blocking Fill.
        Application.DoEvents()

        Dim dt As New DataTable
        ' Only the exact lowercase value "oledb" picks OLE DB; any other value, including empty,
        ' uses the ODBC connection.
        If Me.gCn_Type = "oledb" Then
            Dim db2 As New System.Data.OleDb.OleDbDataAdapter(Me.gSql, Me.gCn_Oledb)
            db2.Fill(dt)
        Else
            Dim db2 As New System.Data.Odbc.OdbcDataAdapter(Me.gSql, Me.gCn_Odbc)
            db2.Fill(dt)
        End If
        ' Each refresh binds a new DataTable, replacing earlier results.
        Me.DataGridView1.DataSource = dt
        miscAcc.dGReSizeGrid(Me.DataGridView1)
        Exit Sub
ErrHandler:
        Dim reason As String = Err.Description ' read before getMessage, whose On Error clears Err
        MsgBox(locale.getMessage(4313) & reason, MsgBoxStyle.OkOnly, miscAcc.vProdName)
        Call Err.Clear()
        ' gErr is never reset in this form, so it stays True after a later refresh that succeeds.
        gErr = True
    End Sub
End Class

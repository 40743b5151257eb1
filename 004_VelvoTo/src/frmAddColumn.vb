' Dialog for building a column expression from table columns and naming it with an alias that must
' not already be used. The grid is filled only by addColumns, which reads gCn_Type and the
' matching connection field. Double-clicking a grid row or choosing from the function list inserts
' text into the expression box at the caret. gOk becomes True only when the accept button passes
' every check, and False on cancel.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.Odbc

Friend Class frmAddColumn
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Result flag for whoever showed the dialog; an input error leaves it unchanged because the
	''' form stays open.
	''' </summary>
	Public gOk As Boolean
    ''' <summary>
    ''' Read on accept to reject a duplicate alias, and passed to traeAlias to suggest an alias on
    ''' double-click.
    ''' </summary>
    Public gAliases As String
    ''' <summary>
    ''' Only the exact value "oledb" picks gCn_Oledb in the fallback query; any other value uses
    ''' gCn_Odbc.
    ''' </summary>
    Public gCn_Type As String
    Public gCn_Oledb As OleDbConnection
    Public gCn_Odbc As OdbcConnection

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb.SelectedIndexChanged
        Dim Index As Short = cmb.GetIndex(eventSender)
        Select Case Index
            Case 0
                lblFormula.Text = formulasHelp((cmb(0).SelectedIndex))
                With txt.Item(0)
                    ' The picked text, padded with spaces, replaces the current selection; e.g.
                    ' with "a+b", caret at 2 and no selection, picking X gives "a+ X b".
                    .Text = Mid(.Text, 1, .SelectionStart) & " " & cmb(0).Text & " " & Mid(.Text, .SelectionStart + .SelectionLength + 1)
                End With
            Case 1
                Dim x As Integer
                Dim v As Integer
                With cmb(2)
                    ' The old index is kept so the previous choice survives the rebuild while it
                    ' still fits the new list.
                    v = .SelectedIndex
                    For x = .Items.Count - 1 To 0 Step -1
                        .Items.RemoveAt(x)
                    Next
                    .Items.Add(locale.getMessage(3104))
                    .Items.Add(locale.getMessage(3105))
                    ' Index 2 of cmb(1) gives six options instead of four; if option 5 was chosen,
                    ' switching away gives 5 >= 4, so the choice resets to 0.
                    If cmb(1).SelectedIndex = 2 Then
                        .Items.Add(locale.getMessage(3106))
                        .Items.Add(locale.getMessage(3107))
                    End If
                    .Items.Add(locale.getMessage(3108))
                    .Items.Add(locale.getMessage(3109))
                    If v >= .Items.Count Then
                        .SelectedIndex = 0
                    Else
                        .SelectedIndex = v
                    End If
                End With
        End Select
    End Sub
    Private Sub cmb_Scroll(ByRef Index As Short)
        If Index = 0 Then
            ' A SelectedIndex of -1 means nothing is chosen, so there is no help entry to show.
            If cmb(0).SelectedIndex >= 0 Then lblFormula.Text = formulasHelp((cmb(0).SelectedIndex))
        End If
    End Sub

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Select Case Index
            Case 0
                ' Checks run in order, and the first failure shows its message and keeps the
                ' dialog open.
                If txt(0).Text = "" Then
                    MsgBox(locale.getMessage(3119), , vProdName)
                    Exit Sub
                End If
                If txt(1).Text = "" Then
                    MsgBox(locale.getMessage(3120), , vProdName)
                    Exit Sub
                End If
                If validIdentifier(txt(1).Text) = False Then
                    MsgBox(locale.getMessage(3121) & vbCrLf & vbCrLf & locale.getMessage(3028), , vProdName)
                    Exit Sub
                End If
                ' The check looks for the alias as a whole entry of gAliases ("a|b|"), ignoring case.
                If InStr(1, "|" & gAliases, "|" & txt(1).Text & "|", vbTextCompare) > 0 Then
                    MsgBox(locale.getMessage(3122), , vProdName)
                    Exit Sub
                End If
                ' An option is chosen here so that cmb(2) never has index -1 once gOk is True.
                If cmb(2).SelectedIndex = -1 Then cmb(2).SelectedIndex = 0
                gOk = True
            Case 1
                gOk = False
        End Select
        ' Closing a dialog shown with ShowDialog does not dispose it; Mono only enables the forms behind it again on close.
        Me.Close()
    End Sub
    Public Sub addColumns(ByRef catalog As String, ByRef tipo As String, ByRef schema As String, ByRef table As String, ByRef alias_Renamed As String, ByRef db As String)
        Dim x As Integer
        Dim strSQL As String
        Dim rs As DataTable
        Dim j As OleDb.OleDbType

        Dim Row() As String

        strSQL = ""

        ' Errors do not stop the method; a failure in getTableSchema is detected below through an
        ' empty Err.Description.
        On Error Resume Next

        With DataGridView1

            rs = getTableSchema(gCn_Type, gCn_Oledb, gCn_Odbc, catalog, schema, table, db)

            ' If the schema lookup fails, the columns are read instead from an empty-filter SELECT
            ' *, and their types are mapped from .NET types through oleDbTypeOf and elTipo.
            If Err.Description = "" Then
                Err.Clear()
                For Each r As DataRow In rs.Rows
                    ' Each row matches the grid's column count, but only the first five cells are
                    ' set: schema, table, alias, column name and type.
                    ReDim Row(DataGridView1.ColumnCount - 1)
                    Row(0) = schema
                    Row(1) = table
                    Row(2) = alias_Renamed
                    Row(3) = r("COLUMN_NAME").ToString
                    Row(4) = elTipo2(r("DATA_TYPE").ToString)
                    .Rows.Add(Row)
                    Application.DoEvents()
                Next

            Else
                Err.Clear()
                rs = New DataTable
                If gCn_Type = "oledb" Then
                    If schema = "" Then
                        ' An empty schema leaves the table name unqualified; otherwise it becomes
                        ' schema.table.
                        strSQL = "SELECT * FROM " & table
                    Else
                        strSQL = "SELECT * FROM " & schema & "." & table
                    End If
                    Dim da As New OleDb.OleDbDataAdapter(strSQL, gCn_Oledb)
                    da.Fill(rs)
                Else
                    If schema = "" Then
                        strSQL = "SELECT * FROM " & table
                    Else
                        strSQL = "SELECT * FROM " & schema & "." & table
                    End If
                    Dim da As New Odbc.OdbcDataAdapter(strSQL, gCn_Odbc)
                    da.Fill(rs)
                End If
                For x = 0 To rs.Columns.Count - 1
                    ReDim Row(DataGridView1.ColumnCount - 1)
                    Row(0) = schema
                    Row(1) = table
                    Row(2) = alias_Renamed
                    Row(3) = getField(Nvl(rs.Columns(x).ToString, ""))
                    j = oleDbTypeOf(rs.Columns(x).DataType)
                    Row(4) = elTipo(j)
                    .Rows.Add(Row)
                Next
                ' In this branch DoEvents runs once after all rows are added, not once per row.
                Application.DoEvents()
            End If
        End With


    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        With DataGridView1
            If .RowCount > 0 Then
                ' The current row is used, so a double-click anywhere inserts the selected row's
                ' column.
                Dim b As Integer = .CurrentRow.Index
                ' The alias and type are suggested only when the alias box is empty, so an alias
                ' the user typed is never overwritten.
                If txt(1).Text = "" Then
                    txt(1).Text = traeAlias(.Rows(b).Cells(3).Value.ToString, gAliases)
                    setListIndex(cmb(1), .Rows(b).Cells(4).Value.ToString)
                End If
                ' Inserts "alias.column" with spaces around it at the caret, replacing any
                ' selection, in the same way as the function list.
                txt(0).Text = Mid(txt(0).Text, 1, txt(0).SelectionStart) & " " & .Rows(b).Cells(2).Value.ToString & "." & _
                        .Rows(b).Cells(3).Value.ToString & " " & Mid(txt(0).Text, txt(0).SelectionStart + txt(0).SelectionLength + 1)

            End If
        End With
    End Sub

    Private Sub txt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt.Enter
        ' All text boxes share this handler, and the index picks which one is passed to sel.
        Dim Index As Short = txt.GetIndex(eventSender)
        sel(txt(Index))
    End Sub

End Class

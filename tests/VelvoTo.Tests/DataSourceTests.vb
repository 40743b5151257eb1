Imports System.Collections.Generic
Imports System.Linq

''' <summary>
''' Pages 1 to 3 on the sample database (tests/sample-db.sh: DSN VelvoToSample, user and password
''' velvoto). The program shows its refusals with MsgBox; a timer answers every message box the
''' code opens and counts them, and the cause is read from the program's log.
''' </summary>
Public Class DataSourceTests
    Private Const Dsn As String = "VelvoToSample"

    ''' <summary>Runs the action and closes each message box it opens; returns how many there were.</summary>
    Private Shared Function Answered(ByVal action As Action) As Integer
        Using d As New Dialogs
            action()
            Return d.Messages.Count
        End Using
    End Function

    <Fact>
    Public Sub Page1ListsTheSampleDsnAndForwardOpensIt()
        Using f = Page1(Dsn, "velvoto", "velvoto")
            Assert.Contains(Dsn, f._cmb01_1.Items.Cast(Of Object).Select(Function(i) i.ToString))
            ' A key typed in the password box leaves nothing selected, so the next key adds to it.
            Assert.Equal(0, f._txt01_3.SelectionLength)
            Assert.Equal(0, Answered(AddressOf f.cmdForward.PerformClick))
            Assert.Equal(1, f.TabControl1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Page1RefusesAWrongPassword()
        Using f = Page1(Dsn, "velvoto", "wrong")
            Dim before = LogText.Length
            ' openConnection shows the driver's message, then tabValid01 its refusal.
            Assert.Equal(2, Answered(AddressOf f.cmdForward.PerformClick))
            Assert.Equal(0, f.TabControl1.SelectedIndex)
            Assert.Contains("password authentication failed", LogText.Substring(before))
        End Using
    End Sub

    <Fact>
    Public Sub Page2ListsTheSampleTablesAndViewsAndPage3TheirColumns()
        Using f = Page1(Dsn, "velvoto", "velvoto")
            Answered(AddressOf f.cmdForward.PerformClick)
            Dim found = f.dg02_0.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) r.Cells(2).Value.ToString, Function(r) r.Cells(0).Value.ToString)
            Assert.Equal({"calendar", "product", "sales", "sales_by_store", "store"}, found.Keys.OrderBy(Function(k) k))
            Assert.Equal("TABLE", found("sales"))
            Assert.Equal("VIEW", found("sales_by_store"))

            ' The chosen tables, as _cmd02_0 adds them from the dialog: type, schema, table, alias.
            For Each r As DataGridViewRow In f.dg02_0.Rows
                If r.Cells(2).Value.ToString = "sales" Or r.Cells(2).Value.ToString = "calendar" Then
                    f.dg02_1.Rows.Add(r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value, r.Cells(2).Value)
                End If
            Next
            Answered(AddressOf f.cmdForward.PerformClick)
            Assert.Equal(2, f.TabControl1.SelectedIndex)
            Dim types = f.dg03_0.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) r.Cells(3).Value.ToString, Function(r) r.Cells(5).Value.ToString)
            Assert.Equal(12, types.Count)
            Assert.Equal(VelvoTo.locale.getMessage(3011), types("sales.amount"))
            Assert.Equal(VelvoTo.locale.getMessage(3011), types("sales.quantity"))
            Assert.Equal(VelvoTo.locale.getMessage(3010), types("calendar.cal_date"))
            Assert.Equal(VelvoTo.locale.getMessage(3009), types("calendar.month_name"))

            ' With no .sch file for the database, page 3 and the column dialog read the columns and
            ' their types from a SELECT on each table.
            f.lblDatabase.Text = "nosch"
            f.dg03_0.Rows.Clear() : f.dg03_1.Rows.Clear()
            Run(f, "tabInit03")
            Assert.Equal(types.OrderBy(Function(t) t.Key), f.dg03_0.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) r.Cells(3).Value.ToString, Function(r) r.Cells(5).Value.ToString).OrderBy(Function(t) t.Key))
            Dim c As New VelvoTo.frmAddColumn With {.gCn_Type = "odbc", .gCn_Odbc = DirectCast(Field(f, "g_OdbcSource"), Data.Odbc.OdbcConnection)}
            c.addColumns("", "TABLE", "public", "calendar", "calendar", "nosch")
            Assert.Equal(VelvoTo.locale.getMessage(3010), c.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(3).Value.ToString = "cal_date").Cells(4).Value)
        End Using
    End Sub
End Class

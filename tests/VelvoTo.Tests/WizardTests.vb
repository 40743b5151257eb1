Imports VelvoTo
Imports System.Reflection
Imports System.Data

''' <summary>The wizard's pages and dialogs as a user drives them, behind the licence check.</summary>
Public Class WizardTests

    <Fact>
    Public Sub ADialogEndedByItsOwnButtonLeavesTheWizardEnabled()
        ' NewForm only builds the form; Show below runs Load, which shows a failure message that
        ' the empty Dialogs closes.
        Using f = NewForm()
            Using d As New Dialogs
                f.Show()
            End Using
            ' The measure dialog is built on its own, outside the wizard, so the row added here is
            ' the only column it can offer.
            Dim m As New frmAddMeasure
            m.DataGridView1.Rows.Add("") ' a column to measure
            ' ShowDialog blocks, but the Dialogs timer ticks inside its modal loop and posts the
            ' queued step onto the open dialog.
            Using d As New Dialogs
                d.Then(Of frmAddMeasure)(Sub(x)
                                             x.txt(0).Text = "amount"
                                             Click(x.cmd(0))
                                         End Sub)
                m.ShowDialog()
            End Using
            ' gOk shows that the dialog's own OK button ended it; f.Enabled shows that closing it
            ' gave the main form its input back.
            Assert.True(m.gOk)
            Assert.True(f.Enabled)
        End Using
    End Sub
    ''' <summary>Page 1 connected to the sample DSN, then page 2.</summary>
    Private Shared Function Page2() As frmVelvoTo
        ' Click raises OnClick directly, so the forward button works even though Page1 already ran
        ' a modal message box.
        Dim f = Page1("VelvoToSample", "velvoto", "velvoto")
        Click(f.cmdForward)
        Return f
    End Function

    ''' <summary>Pages 2 and 3 with the given tables, each under its alias.</summary>
    Private Shared Function Page3(ByVal ParamArray tables() As String) As frmVelvoTo
        Dim f = Page2()
        ' Each row of dg02_0 whose third cell names a wanted table is copied into dg02_1, with
        ' that name repeated as the alias in the fourth cell. Table names must match exactly, so a
        ' name missing from the list adds nothing and does not fail here.
        For Each r As DataGridViewRow In f.dg02_0.Rows
            If tables.Contains(r.Cells(2).Value.ToString) Then f.dg02_1.Rows.Add(r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value, r.Cells(2).Value)
        Next
        Click(f.cmdForward)
        Return f
    End Function

    ''' <summary>The rows of the generated SQL (sliced by corte) as _cmd08_1 hands it to the preview.</summary>
    Private Shared Function Preview(ByVal f As frmVelvoTo, ByVal corte As String) As DataTable
        ' The preview form is given the wizard's private ODBC connection and the SQL from its
        ' private genSQL, so no dialog opens.
        Dim v As New frmViewData
        v.gCn_Type = "odbc"
        v.gCn_Odbc = DirectCast(Field(f, "g_OdbcSource"), Odbc.OdbcConnection)
        v.gSql = CStr(Run(f, "genSQL", corte, True))
        v.sqlRefresh()
        ' gErr stays False only when sqlRefresh ran the SQL without error; the DataTable bound to
        ' the grid holds the rows it returned.
        Assert.False(v.gErr)
        Return DirectCast(v.DataGridView1.DataSource, DataTable)
    End Function

    <Fact>
    Public Sub ThePreviewRunsTheGeneratedSqlOfTwoJoinedTablesACalculatedColumnAndACondition()
        Using f = Page3("sales", "product")
            ' SelectedIndex is zero-based, so 2 is the third page.
            Assert.Equal(2, f.TabControl1.SelectedIndex)
            ' As _cmd03_0 adds a calculated column, _cmd04_0 a join and _cmd06_0 a condition.
            f.dg03_0.Rows.Add("", "", "", "sales.quantity * product.price", "gross", locale.getMessage(3011), locale.getMessage(3104))
            f.dg03_1.Rows.Add("A")
            ' A join row holds the left alias, left column, right alias and right column, in that
            ' order.
            f.dg04_4.Rows.Add("sales", "sales.product_id", "product", "product.product_id")
            ' Rows.Add returns the new row's index, which is used to set cell 6 after the row
            ' exists.
            Dim c = f.dg06_0.Rows.Add("False", "False", "category", locale.getMessage(3201), "'Drinks'", "", "", "False")
            f.dg06_0.Rows(c).Cells(6).Value = locale.getMessage(3034)

            ' An empty slice leaves the SQL unsliced. The sample data gives 18 rows, and in each
            ' one the stored amount equals quantity times price, so the calculated gross must
            ' match it.
            Dim rows = Preview(f, "")
            Assert.Equal(18, rows.Rows.Count)
            For Each r As DataRow In rows.Rows
                Assert.Equal("Drinks", r("category"))
                Assert.Equal(CDec(r("amount")), CDec(r("gross")))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AnAggregatedColumnGroupsTheSqlByTheOthers()
        Using f = Page3("sales", "product")
            ' The loop runs from the last row to the first, so RemoveAt never shifts a row that
            ' has not been visited yet.
            For i = f.dg03_0.RowCount - 1 To 0 Step -1
                Dim expr = f.dg03_0.Rows(i).Cells(3).Value.ToString
                ' Only the sales.amount row gets the setting in cell 6; every other column except
                ' product.category is removed.
                If expr = "sales.amount" Then f.dg03_0.Rows(i).Cells(6).Value = locale.getMessage(3106)
                If expr <> "sales.amount" And expr <> "product.category" Then f.dg03_0.Rows.RemoveAt(i)
            Next
            f.dg04_4.Rows.Add("sales", "sales.product_id", "product", "product.product_id")
            Dim v As New frmViewData
            v.gCn_Type = "odbc"
            v.gCn_Odbc = DirectCast(Field(f, "g_OdbcSource"), Odbc.OdbcConnection)
            v.gSql = CStr(Run(f, "genSQL", "", True))
            ' The aggregated column must appear as SUM, and the one remaining plain column must
            ' become the GROUP BY key.
            Assert.Contains("SUM(sales.amount)", v.gSql)
            Assert.Matches("GROUP BY\s+product\.category", v.gSql)
            v.sqlRefresh()
            Assert.False(v.gErr)
            ' The three rows are one for each product category in the sample data.
            Assert.Equal(3, DirectCast(v.DataGridView1.DataSource, DataTable).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Page4JoinsTheTwoTablesOnTheColumnsPicked()
        Using f = Page3("sales", "product")
            Click(f.cmdForward)
            Assert.Equal(3, f.TabControl1.SelectedIndex)
            ' This finds the index of the row whose third cell names the given table, in either
            ' table list of page 4.
            Dim row = Function(g As DataGridView, table As String) g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value.ToString = table).Index
            f.dg04_0.CurrentCell = f.dg04_0.Rows(row(f.dg04_0, "sales")).Cells(0)
            ' Clicking the left table list fills dg04_2 with that table's columns, which the next
            ' lines search for product_id.
            Click(f.dg04_0)
            Dim col = f.dg04_2.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "product_id").Index
            f.dg04_2.CurrentCell = f.dg04_2.Rows(col).Cells(0)
            f.dg04_1.CurrentCell = f.dg04_1.Rows(row(f.dg04_1, "product")).Cells(0)
            Click(f.dg04_1)
            f.dg04_3.CurrentCell = f.dg04_3.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "product_id").Cells(0)
            ' With a column chosen on each side, _cmd04_0 adds exactly one join row, and
            ' tabValid04 then accepts the page.
            Click(f._cmd04_0)
            Assert.Equal(1, f.dg04_4.RowCount)
            Assert.Equal({"sales", "sales.product_id", "product", "product.product_id"}, f.dg04_4.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString).ToArray())
            Assert.True(CBool(Run(f, "tabValid04")))
        End Using
    End Sub

    <Fact>
    Public Sub Page9AddsTwoMeasuresThroughTheDialogAndMovesOneUp()
        Using f = Page3("sales", "product")
            For Each m In {"amount", "quantity"}
                ' Each measure gets a new Dialogs, so every Dispose checks that its single step
                ' ran and did not throw.
                Using d As New Dialogs
                    d.Then(Of frmAddMeasure)(Sub(x)
                                                 ' The measure is picked by the field in the dialog's
                                                 ' second column, then given a name and confirmed
                                                 ' with OK.
                                                 x.DataGridView1.CurrentCell = x.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = "sales." & m).Cells(1)
                                                 x.txt(0).Text = m
                                                 Click(x.cmd(0))
                                             End Sub)
                    Click(f._cmd09_0)
                End Using
            Next
            Assert.Equal({"amount", "quantity"}, f.dg09_0.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString).ToArray())
            ' Moving the second row up must swap the two measures.
            f.dg09_0.CurrentCell = f.dg09_0.Rows(1).Cells(2)
            Click(f._cmd09_3)
            Assert.Equal({"quantity", "amount"}, f.dg09_0.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString).ToArray())
            ' Editing renames the measure and keeps its field, the row the dialog opens on.
            Using d As New Dialogs
                d.Then(Of frmAddMeasure)(Sub(x)
                                             x.txt(0).Text = "qty"
                                             Click(x.cmd(0))
                                         End Sub)
                ' The edit dialog opens on the current row, which is row 0 after the move. Only
                ' the name in cell 2 changes; cells 0 and 1 keep their values.
                Click(f._cmd09_1)
            End Using
            Assert.Equal({"sales.quantity", "quantity", "qty"}, f.dg09_0.Rows(0).Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(c) c.Value.ToString).ToArray())
        End Using
    End Sub
    <Fact>
    Public Sub Page9EditOpenedByDoubleClickShowsAndKeepsTheMeasuresChoices()
        Using f = Page3("sales")
            Dim chosen As String() = Nothing, shown As String() = Nothing
            ' The texts of the three combo boxes and the state of the check box are collected into
            ' one array, so the dialog's choices can be compared in a single assert.
            Dim choices = Function(x As frmAddMeasure) {x.cmb(0).Text, x.cmb(1).Text, x.cmb(2).Text, x.chk(0).CheckState.ToString()}
            ' The Yes answers "hide this measure?".
            Using d As New Dialogs With {.Answer = DialogResult.Yes}
                ' This step sets every choice in the dialog and records it in chosen before
                ' clicking OK.
                d.Then(Of frmAddMeasure)(Sub(x)
                                             x.DataGridView1.CurrentCell = x.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = "sales.amount").Cells(1)
                                             x.txt(0).Text = "n"
                                             x.cmb(0).SelectedIndex = 1 : x.cmb(1).SelectedIndex = 1 : x.cmb(2).SelectedIndex = 2
                                             x.chk(0).CheckState = CheckState.Checked
                                             chosen = choices(x)
                                             Click(x.cmd(0))
                                         End Sub)
                Click(f._cmd09_0)
                ' The new row holds Hidden as a Boolean, which Mono's check box paints ticked.
                Dim hidden = f.dg09_0.Rows(0).Cells(6)
                Assert.Equal(New Object() {True, True}, {hidden.Value, hidden.FormattedValue})
                ' The second step is queued only after the first dialog has closed, so it answers
                ' the edit dialog opened by the double-click below.
                d.Then(Of frmAddMeasure)(Sub(x)
                                             shown = choices(x)
                                             Click(x.cmd(0))
                                         End Sub)
                f.dg09_0.CurrentCell = f.dg09_0.Rows(0).Cells(2)
                ' The double-click is raised directly on the grid, as Click is, and opens the edit
                ' dialog on the current row.
                Raise(f.dg09_0, "OnDoubleClick", EventArgs.Empty)
            End Using
            ' The dialog must load exactly the choices it saved. The row stores the checked state
            ' as "True", not as "Checked".
            Assert.Equal(chosen, shown)
            Assert.Equal({chosen(0), chosen(1), chosen(2), "True"}, f.dg09_0.Rows(0).Cells.Cast(Of DataGridViewCell).Skip(3).Select(Function(c) c.Value.ToString).ToArray())
        End Using
    End Sub
    <Fact>
    Public Sub Page8ViewDataOnSqlThatFailsSaysWhy()
        ' Page2 and Dialogs share one Using; the Dialogs is disposed first, and it has no steps to
        ' check.
        Using f = Page2(), d As New Dialogs
            Dim v As New frmViewData
            v.gCn_Type = "odbc"
            v.gCn_Odbc = DirectCast(Field(f, "g_OdbcSource"), Odbc.OdbcConnection)
            ' The table in this SQL does not exist, so the statement fails on the database.
            v.gSql = "SELECT x FROM nowhere"
            v.sqlRefresh()
            Assert.True(v.gErr)
            ' The database's own reason follows the program's text.
            Assert.Matches("^" & Text.RegularExpressions.Regex.Escape(locale.getMessage(4313)) & ".*nowhere", d.Messages.Single())
            ' The test fails only if this click throws.
            Click(v.DataGridView1) ' on a grid with no cell
        End Using
    End Sub

    <Fact>
    Public Sub Page6AddsAConditionThroughTheDialog()
        Using f = Page3("sales", "product")
            f.dg04_4.Rows.Add("sales", "sales.product_id", "product", "product.product_id")
            Using d As New Dialogs
                ' "is null" takes no value; another operator takes one again. No prompt is defined yet.
                d.Then(Of frmAddCondition)(Sub(x)
                                               ' The third combo box stays disabled while dg05_0
                                               ' holds no prompt.
                                               Assert.False(x.cmb(2).Enabled)
                                               x.cmb(0).SelectedIndex = 9
                                               x.cmb(0).SelectedIndex = 0
                                               Assert.True(x.txt(0).Enabled)
                                               ' cmd(1) leaves the dialog without adding a
                                               ' condition; the later count of one proves that.
                                               Click(x.cmd(1))
                                           End Sub)
                Click(f._cmd06_0)
                ' Adding a prompt row to dg05_0 is what enables the third combo box the next time
                ' the dialog opens.
                f.dg05_0.Rows.Add("cat", "Category", locale.getMessage(3009), "Drinks")
                d.Then(Of frmAddCondition)(Sub(x)
                                               Assert.True(x.cmb(2).Enabled)
                                               ' The dialog lists exactly the columns of page 3.
                                               Assert.Equal(f.dg03_0.RowCount, x.DataGridView1.RowCount)
                                               x.DataGridView1.CurrentCell = x.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value.ToString = "product.category").Cells(3)
                                               x.cmb(0).SelectedIndex = 0
                                               x.txt(0).Text = "'Drinks'"
                                               Click(x.cmd(0))
                                           End Sub)
                Click(f._cmd06_0)
            End Using
            Assert.Equal(1, f.dg06_0.RowCount)
            Dim sql = CStr(Run(f, "genSQL", "", True))
            ' The join appears inside WHERE as its own parenthesised term, ANDed with the new
            ' condition.
            Assert.Matches("WHERE \(\s+sales\.product_id = product\.product_id\s+\) AND \(\s+product\.category = 'Drinks' \)", sql)
        End Using
        ' With no column to compare, the dialog refuses OK.
        Using d As New Dialogs
            ' A dialog built on its own has no columns to list, so OK shows message 3216 and the
            ' dialog stays open. The timer closes that message box inside the step's own modal
            ' loop, and cmd(1) then ends the dialog.
            Dim x As New frmAddCondition
            d.Then(Of frmAddCondition)(Sub(c)
                                           c.cmb(0).SelectedIndex = 0
                                           c.txt(0).Text = "1"
                                           Click(c.cmd(0))
                                           Click(c.cmd(1))
                                       End Sub)
            x.ShowDialog()
            Assert.Equal({locale.getMessage(3216)}, d.Messages)
            ' The refusal leaves gOk False.
            Assert.False(x.gOk)
        End Using
    End Sub

    <Fact>
    Public Sub ConditionsJoinedByOrKeepTheJoinAndTheSliceOfAnAliasedColumn()
        Using f = Page3("sales", "product"), d As New Dialogs
            f.dg04_4.Rows.Add("sales", "sales.product_id", "product", "product.product_id")
            For Each c In {"'Drinks'", "'Bakery'"}
                ' Two category conditions are added, each with cell 6 set to message 3035 after
                ' the row exists.
                f.dg06_0.Rows(f.dg06_0.Rows.Add("False", "False", "category", locale.getMessage(3201), c, "", "", "False")).Cells(6).Value = locale.getMessage(3035)
            Next
            ' Product.name gets the alias pname, and the slice label names that alias, so the
            ' slice "Coffee" must filter on that column.
            f.dg03_0.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value.ToString = "product.name").Cells(4).Value = "pname"
            f._lbl12Loc_1.Text = "pname"
            Dim rows = Preview(f, "Coffee").Rows.Cast(Of DataRow)
            ' Preview with the slice "Coffee" must return six rows, each with pname equal to
            ' "Coffee", so the join and both conditions still hold.
            Assert.Equal(6, rows.Count)
            Assert.All(rows, Sub(r) Assert.Equal("Coffee", r("pname")))
            ' A prompt that is not defined stays as written, not the value of the condition before.
            f.dg06_0.Rows(1).Cells(4).Value = "<<nosuch>>"
            ' The unknown prompt must appear verbatim in the SQL, and must not take the value of
            ' the condition before it.
            Assert.Contains("product.category = <<nosuch>>", CStr(Run(f, "genSQL", "", True)))
        End Using
    End Sub
    <Fact>
    Public Sub Page13KeepsTheCubeStatementEditedInViewMdx()
        Using f = Page3("sales")
            Dim shown = ""
            Using d As New Dialogs
                ' Edit (cmd(0)) asks first; the Yes given makes the statement the user's.
                d.Answer = DialogResult.Yes
                ' cmd(0) asks a question that the preset Yes answers; cmd(2) then leaves the
                ' dialog with the edited text.
                d.Then(Of frmMdx)(Sub(x)
                                      Click(x.cmd(0))
                                      x.txt(0).Text = "CREATE CUBE edited"
                                      Click(x.cmd(2))
                                  End Sub)
                Click(f._cmd13_1)
                ' Reopening the dialog must show the edited statement, which cmd(3) then closes.
                d.Then(Of frmMdx)(Sub(x)
                                      shown = x.txt(0).Text
                                      Click(x.cmd(3))
                                  End Sub)
                Click(f._cmd13_1)
            End Using
            Assert.Equal("CREATE CUBE edited", shown)
            ' The edited statement leaves g_insert empty.
            Assert.Equal("", CStr(Field(f, "g_insert")))
        End Using
    End Sub
    <Fact>
    Public Sub Page2AddsATableUnderItsAliasAndRefusesATakenAlias()
        Using f = Page2()
            ' pick selects a table by the name in the list's third column, types the alias and
            ' clicks OK.
            Dim pick = Sub(x As frmAddTable, table As String, name As String)
                           x.DataGridView1.CurrentCell = x.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value.ToString = table).Cells(2)
                           x.txt(0).Text = name
                           Click(x.cmd(0))
                       End Sub
            Using d As New Dialogs
                d.Then(Of frmAddTable)(Sub(x) pick(x, "product", "p"))
                Click(f._cmd02_0)
                ' The same dialog stays open after the refusal; the user then cancels it.
                d.Then(Of frmAddTable)(Sub(x) pick(x, "calendar", "p"))
                d.Then(Of frmAddTable)(Sub(x) Click(x.cmd(1)))
                Click(f._cmd02_0)
                Assert.Equal({locale.getMessage(3904)}, d.Messages)
            End Using
            ' Only the first table is added, with type, schema, name and alias in its four cells.
            Assert.Equal({"TABLE", "public", "product", "p"}, f.dg02_1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString).ToArray())
            Assert.Equal(1, f.dg02_1.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub Page2AddsTheFirstListedTableByDoubleClickAndDeleteRemovesOnlyATableNoColumnUses()
        Using f = Page3("sales", "product")
            ' Going back keeps the two tables of page 3 and returns to page 2.
            Click(f.cmdBack)
            Using d As New Dialogs
                d.Then(Of frmAddTable)(Sub(x)
                                           x.DataGridView1.CurrentCell = x.DataGridView1.Rows(0).Cells(2)
                                           Raise(x.DataGridView1, "OnDoubleClick", EventArgs.Empty)
                                           ' The cancel runs only if the double-click did not
                                           ' already close the dialog, so this step cannot fail
                                           ' either way.
                                           If x.Visible Then Click(x.cmd(1))
                                       End Sub)
                Click(f._cmd02_0)
                Dim aliases = Function() f.dg02_1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value.ToString).ToArray()
                ' The table added by the double-click takes its own name as alias and becomes the
                ' third row.
                Assert.Equal(f.dg02_0.Rows(0).Cells(2).Value, aliases()(2))
                Dim before = aliases().Take(2).ToArray()
                ' Delete on the new, unused table removes it; on sales, whose columns page 3 took, it is refused.
                For Each r In {2, Array.IndexOf(before, "sales")}
                    f.dg02_1.CurrentCell = f.dg02_1.Rows(r).Cells(2)
                    Raise(f.dg02_1, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                Next
                Assert.Equal({locale.getMessage(3905)}, d.Messages)
                Assert.Equal(before, aliases())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Page4WarnsOfTablesLeftUnjoinedAndGoesOnOnlyWhenTold()
        Using f = Page3("sales", "product")
            Click(f.cmdForward)
            ' No to "no joins at all" goes on to the first unjoined table, and No there keeps page 4.
            Using d As New Dialogs With {.Answer = DialogResult.No}
                ' With the answer No, the forward click shows two message boxes and then stays on
                ' page 4.
                Click(f.cmdForward)
                Assert.Equal(2, d.Messages.Count)
                Assert.StartsWith(locale.getMessage(4504), d.Messages(1))
            End Using
            Assert.Equal(3, f.TabControl1.SelectedIndex)
            Using d As New Dialogs With {.Answer = DialogResult.Yes}
                ' With the answer Yes, a single message made of three lines is shown, and the
                ' wizard moves on to the fifth page.
                Click(f.cmdForward)
                Assert.Equal({locale.getMessage(4503) & vbCrLf & locale.getMessage(4541) & vbCrLf & locale.getMessage(4542)}, d.Messages)
            End Using
            Assert.Equal(4, f.TabControl1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ACalculatedColumnFromItsDialogCanBeChosenAsAMeasure()
        Using f = Page3("sales", "product")
            Using d As New Dialogs
                ' The calculated column gets its expression in the first text box and its name in
                ' the second.
                d.Then(Of frmAddColumn)(Sub(x)
                                            x.txt(0).Text = "sales.quantity * product.price"
                                            x.txt(1).Text = "gross"
                                            Click(x.cmd(0))
                                        End Sub)
                Click(f._cmd03_0)
                d.Then(Of frmAddMeasure)(Sub(x)
                                             ' The measure dialog lists the new column under its
                                             ' name gross, so the calculated column can be picked
                                             ' like a stored one.
                                             x.DataGridView1.CurrentCell = x.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value.ToString = "gross").Cells(1)
                                             x.txt(0).Text = "gross"
                                             Click(x.cmd(0))
                                         End Sub)
                Click(f._cmd09_0)
            End Using
            ' The measure row keeps the column's expression in cell 0 and the measure name in cell
            ' 1.
            Assert.Equal({"sales.quantity * product.price", "gross"}, f.dg09_0.Rows(0).Cells.Cast(Of DataGridViewCell).Take(2).Select(Function(c) c.Value.ToString).ToArray())
        End Using
    End Sub
End Class

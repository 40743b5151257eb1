Imports System.Reflection
Imports VelvoTo

''' <summary>Page 10 through its own buttons; the modal dialogs they open are answered by Dialogs.</summary>
Public Class Page10Tests

    ''' <summary>The form shown on page 10, with the columns page 3 would have left free.</summary>
    Private Shared Function OpenPage10() As frmVelvoTo
        Dim f = NewForm()
        Using New Dialogs() ' Load reads the test host's arguments as a definition file and says it failed
            f.Show()
        End Using
        ' Four page-3 columns: cell 3 of each dg03_0 row holds the qualified column, cell 4 its
        ' name and cell 5 a type caption read by message number; each gets a matching dg03_1 row
        ' marked A.
        For Each c In {New Object() {"sales.order_date", "order_date", 3010}, New Object() {"product.category", "category", 3009},
                       New Object() {"product.name", "product", 3009}, New Object() {"product.color", "color", 3009}}
            f.dg03_0.Rows.Add("", "", "", c(0), c(1), locale.getMessage(c(2)), "")
            f.dg03_1.Rows.Add("A")
        Next
        ' tabInit is called with 9, the zero-based tab index of page 10;
        ' ADimensionWithoutLevelsIsRefused checks that this index stays selected after a refusal.
        Run(f, "tabInit", 9, 1)
        Return f
    End Function

    ''' <summary>
    ''' Makes the row whose first cell equals name the current one; the loop does not stop at a
    ''' match, so with two rows named Product the lower one ends up selected.
    ''' </summary>
    Private Shared Sub Pick(ByVal f As frmVelvoTo, ByVal name As String)
        For Each r As DataGridViewRow In f.dg10_0.Rows
            If r.Cells(0).Value.ToString() = name Then f.dg10_0.CurrentCell = r.Cells(0)
        Next
    End Sub

    ''' <summary>
    ''' The handler runs while the modal dialog opened by _cmd10_0 is shown, so the Using must
    ''' enclose the click; it types the name, runs any extra steps and confirms with cmd(0).
    ''' </summary>
    Private Shared Sub AddDimension(ByVal f As frmVelvoTo, ByVal name As String, Optional ByVal more As Action(Of frmAddDimension) = Nothing)
        Using New Dialogs(Sub(d As frmAddDimension)
                              d.txtNombre.Text = name
                              If more IsNot Nothing Then more(d)
                              Click(d.cmd(0))
                          End Sub)
            Click(f._cmd10_0)
        End Using
    End Sub

    ''' <summary>
    ''' The row named after is selected before _cmd10_2 opens the add-level dialog; the handler
    ''' fills name and column, runs any extra steps and confirms with cmd(5).
    ''' </summary>
    Private Shared Sub AddLevel(ByVal f As frmVelvoTo, ByVal after As String, ByVal name As String, ByVal column As String, Optional ByVal more As Action(Of frmAddLevel) = Nothing)
        Pick(f, after)
        Using New Dialogs(Sub(l As frmAddLevel)
                              l.txt(0).Text = name
                              l.txt(1).Text = column
                              If more IsNot Nothing Then more(l)
                              Click(l.cmd(5))
                          End Sub)
            Click(f._cmd10_2)
        End Using
    End Sub

    ''' <summary>A time dimension on order_date with year, quarter and month; a product dimension with
    ''' category and product, the product level carrying a colour property.</summary>
    Private Shared Sub TimeAndProduct(ByVal f As frmVelvoTo)
        ' Two handlers: the dimension dialog, and the frmSelectColumn that cmdDTim opens from
        ' inside it, answered with row 0 of its grid.
        Using New Dialogs(Sub(d As frmAddDimension)
                              d.txtNombre.Text = "Time"
                              ' With chk(0) checked this dimension is the one written as TYPE TIME
                              ' in the expected genCube text.
                              d.chk(0).Checked = True
                              Click(d.cmdDTim)
                              ' Index i picks both the check box and its caption: i = 1 checks
                              ' chkDTim(1) and writes Quarter into txtDTim(22).
                              For i = 0 To 2
                                  d.chkDTim(i).Checked = True
                                  d.txtDTim(21 + i).Text = {"Year", "Quarter", "Month"}(i)
                              Next
                              Click(d.cmd(0))
                          End Sub,
                          Sub(s As frmSelectColumn)
                              s.DataGridView1.CurrentCell = s.DataGridView1.Rows(0).Cells(0)
                              Click(s.cmd(0))
                          End Sub)
            Click(f._cmd10_0)
        End Using
        ' Category goes after the Product row, then a Product level after Category, so the name
        ' Product appears twice in dg10_0.
        AddDimension(f, "Product")
        AddLevel(f, "Product", "Category", "category")
        AddLevel(f, "Category", "Product", "product",
                 Sub(l As frmAddLevel)
                     ' Inside the level dialog, cmd(1) opens the property dialog; the property is
                     ' mapped to the color column, captioned Colour, given type index 1 and
                     ' confirmed with cmd(1).
                     Using New Dialogs(Sub(p As frmAddProperty)
                                           p.txt(0).Text = "Color" : p.txt(1).Text = "color" : p.txt(2).Text = "Colour"
                                           p.cmb(0).SelectedIndex = 1
                                           Click(p.cmd(1))
                                       End Sub)
                         Click(l.cmd(1))
                     End Using
                 End Sub)
    End Sub

    ''' <summary>
    ''' dg10_0 is the visible list and dg10_1 the hidden one; a hidden row with D in cell 0 keeps
    ''' its name in cell 1, any other row in cell 2, and that name must equal cell 0 of the visible
    ''' row at the same index.
    ''' </summary>
    Private Shared Sub AssertAligned(ByVal f As frmVelvoTo)
        Assert.Equal(f.dg10_1.RowCount, f.dg10_0.RowCount)
        For i = 0 To f.dg10_0.RowCount - 1
            Dim hidden = f.dg10_1.Rows(i)
            Assert.Equal(hidden.Cells(If(hidden.Cells(0).Value.ToString() = "D", 1, 2)).Value.ToString(), f.dg10_0.Rows(i).Cells(0).Value.ToString())
        Next
    End Sub

    <Fact>
    Public Sub TimeAndProductDimensionsBecomeTheDimensionsOfCreateCube()
        Using f = OpenPage10()
            TimeAndProduct(f)
            ' Dimensions are indented two spaces, levels four and the property five, with lines
            ' joined by vbCrLf; the brackets after CREATE CUBE stay empty because no cube name is
            ' set here, and message 3809 is the caption of property type index 1.
            Assert.Equal("CREATE CUBE [] (" & vbCrLf &
                         "  DIMENSION [Time] TYPE TIME," & vbCrLf &
                         "    LEVEL [Year] TYPE YEAR," & vbCrLf &
                         "    LEVEL [Quarter] TYPE QUARTER," & vbCrLf &
                         "    LEVEL [Month] TYPE MONTH," & vbCrLf &
                         "  DIMENSION [Product]," & vbCrLf &
                         "    LEVEL [Category]," & vbCrLf &
                         "    LEVEL [Product]," & vbCrLf &
                         "     PROPERTY [Color] TYPE " & locale.getMessage(3809) & " CAPTION ""Colour""" & vbCrLf & ")",
                         Run(f, "genCube"))
        End Using
    End Sub

    <Fact>
    Public Sub MovingAndRemovingLevelsAndDimensionsKeepsBothGridsAligned()
        Using f = OpenPage10()
            TimeAndProduct(f)
            Pick(f, "Category")
            ' _cmd10_4 moves the selected level down: among Time, Year, Quarter, Month, Product,
            ' Category, Product, Category goes from index 5 to index 6, below the Product level.
            Click(f._cmd10_4)
            Assert.Equal("Category", f.dg10_1.Rows(6).Cells(2).Value)
            ' The moved level stays selected, with a property defined in the dimension.
            Assert.Equal(6, f.dg10_0.CurrentRow.Index)
            AssertAligned(f)
            Pick(f, "Category")
            ' Removing a level removes only its row from each grid.
            Click(f._cmd10_1)
            AssertAligned(f)
            Pick(f, "Time")
            ' Removing a dimension takes its levels too: Time, Year, Quarter and Month go, so of
            ' seven rows less Category only the two Product rows remain.
            Click(f._cmd10_1)
            AssertAligned(f)
            Assert.Equal({"Product", "Product"}, f.dg10_0.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub ADimensionWithoutLevelsIsRefused()
        Using f = OpenPage10()
            ' Store is added last with no levels, after a Product dimension that has one.
            AddDimension(f, "Product")
            AddLevel(f, "Product", "Category", "category")
            AddDimension(f, "Store")
            ' The new dimension, last and without levels, is the row selected.
            Assert.Equal("Store", f.dg10_0.CurrentRow.Cells(0).Value)
            Using a As New Dialogs()
                ' cmdForward shows message 4514 as its only message and does not leave page 10
                ' while a dimension has no level.
                Click(f.cmdForward)
                Assert.Equal({locale.getMessage(4514)}, a.Messages)
            End Using
            Assert.Equal(9, f.TabControl1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub OptionFlagsBecomeOptions()
        Using f = OpenPage10()
            ' cmd(2) of the dimension dialog opens frmAddDimensionOption; its two checked boxes
            ' become the two entries of the OPTIONS clause asserted below.
            AddDimension(f, "Product",
                         Sub(d As frmAddDimension)
                             Using New Dialogs(Sub(o As frmAddDimensionOption)
                                                   o.chk(0).Checked = True : o.chk(3).Checked = True
                                                   Click(o.cmd(0))
                                               End Sub)
                                 Click(d.cmd(2))
                             End Using
                         End Sub)
            AddLevel(f, "Product", "Category", "category",
                     Sub(l As frmAddLevel)
                         Using New Dialogs(Sub(o As frmAddLevelOption)
                                               ' Each list and the sort-property button sit beside the caption that names them.
                                               Dim beside = Function(c As Control) o.Controls.OfType(Of Label).Single(Function(x) Math.Abs(x.Top - c.Top) < 8).Text
                                               Assert.Equal({locale.getMessage(4556), locale.getMessage(4558), locale.getMessage(4565), locale.getMessage(4566)},
                                                            {beside(o.cmb(0)), beside(o.cmd(2)), beside(o.cmb(1)), beside(o.cmb(2))})
                                               o.chk(1).Checked = True : o.chk(2).Checked = True
                                               o.cmb(0).SelectedItem = locale.getMessage(4561)
                                               o.goOrderField = "category" ' as cmd(2) picks it, or an edited level hands it in
                                               ' These flags and list picks, together with the two
                                               ' checked above, give the keywords that follow
                                               ' SORTBYKEY in the expected level line.
                                               o.chk(4).Checked = True : o.cmb(1).SelectedIndex = 3 : o.cmb(2).SelectedIndex = 2
                                               Click(o.cmd(0))
                                           End Sub)
                             ' cmd(4) of the level dialog opens frmAddLevelOption, answered by the
                             ' handler above.
                             Click(l.cmd(4))
                         End Using
                     End Sub)
            Dim cube = CStr(Run(f, "genCube"))
            Assert.Contains("DIMENSION [Product] OPTIONS(UNIQUE_NAME, ALLOWSIBLINGSWITHSAMENAME)," & vbCrLf, cube)
            ' Key sorts by key; the hide and root rules each come with their keyword.
            Assert.Contains("LEVEL [Category] OPTIONS(SORTBYKEY, UNIQUE_NAME, UNIQUE_KEY) HIDDEN HIDE_MEMBER_IF BLANK_NAME ROOT_MEMBER_IF ROOT_IF_PARENT_IS_MISSING" & vbCrLf, cube)
        End Using
    End Sub

    <Fact>
    Public Sub ASortByNameOrKeyIsRefusedUntilItsColumnIsPicked()
        Using f = OpenPage10()
            AddDimension(f, "Product")
            Using d As New Dialogs
                d.Then(Sub(l As frmAddLevel)
                           l.txt(0).Text = "Category" : l.txt(1).Text = "category"
                           Click(l.cmd(4))
                       End Sub)
                ' The sort by name has no column yet, so this confirm is refused with message 4586
                ' and the same dialog takes the next handler.
                d.Then(Sub(o As frmAddLevelOption)
                           o.cmb(0).SelectedItem = locale.getMessage(4560)
                           Click(o.cmd(0))
                       End Sub)
                ' cmd(2) opens frmSelectColumn, which the next handler answers.
                d.Then(Sub(o As frmAddLevelOption) Click(o.cmd(2)))
                d.Then(Sub(s As frmSelectColumn)
                           ' The row is found by its column name in cell 1 rather than by
                           ' position.
                           s.DataGridView1.CurrentCell = s.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = "category").Cells(0)
                           Click(s.cmd(0))
                       End Sub)
                ' With the column picked, the second confirm is accepted and the level dialog then
                ' closes with cmd(5).
                d.Then(Sub(o As frmAddLevelOption) Click(o.cmd(0)))
                d.Then(Sub(l As frmAddLevel) Click(l.cmd(5)))
                Click(f._cmd10_2)
                Assert.Equal({locale.getMessage(4586)}, d.Messages)
            End Using
            ' Name is sort code 1, and its column is the one genAccCube and genInsert select.
            Assert.Equal({"1", "category"}, {f.dg10_1.Rows(1).Cells(5).Value.ToString, f.dg10_1.Rows(1).Cells(6).Value.ToString})
        End Using
    End Sub

    <Fact>
    Public Sub DimensionLevelAndPropertyDialogsRefuseAnEmptyOrTakenNameInTheirOwnWords()
        Using f = OpenPage10()
            AddDimension(f, "Product")
            AddLevel(f, "Product", "Category", "category")
            ' Each dialog stays open after a refusal and takes the next step.
            Using d As New Dialogs
                ' Each name is refused: the empty one, and product, which differs from Product
                ' only in case, so the check ignores case; cmd(1) then closes the dialog.
                For Each n In {"", "product"}
                    d.Then(Sub(x As frmAddDimension)
                               x.txtNombre.Text = n
                               Click(x.cmd(0))
                           End Sub)
                Next
                d.Then(Sub(x As frmAddDimension) Click(x.cmd(1)))
                Click(f._cmd10_0)
                Pick(f, "Category")
                For Each n In {"", "category"}
                    d.Then(Sub(x As frmAddLevel)
                               x.txt(0).Text = n
                               Click(x.cmd(5))
                           End Sub)
                Next
                ' The property dialog, opened twice from the level dialog: Color is taken the second time.
                For Each n In {"", "Color", "color"}
                    ' The property dialog closes once Color is accepted, so for the empty name and
                    ' for color the level dialog reopens it with cmd(1); Color goes to the dialog
                    ' still open after the empty name.
                    If n <> "Color" Then d.Then(Sub(x As frmAddLevel) Click(x.cmd(1)))
                    d.Then(Sub(x As frmAddProperty)
                               x.txt(0).Text = n : x.txt(1).Text = "color"
                               Click(x.cmd(1))
                           End Sub)
                Next
                ' After color is refused, cmd(2) closes the property dialog and cmd(6) the level
                ' dialog, so no level is added.
                d.Then(Sub(x As frmAddProperty) Click(x.cmd(2)))
                d.Then(Sub(x As frmAddLevel) Click(x.cmd(6)))
                Click(f._cmd10_2)
                ' Two refusals per dialog, in the order the handlers were queued.
                Assert.Equal({"Give the dimension a name.", "There is already a dimension with that name.", "Give the level a name.",
                              "There is already a level with that name.", "Give the property a name.", "There is already a property with that name."}, d.Messages)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EditingADimensionRenamesItsRowAndItsLevels()
        Using f = OpenPage10()
            AddDimension(f, "Product")
            AddLevel(f, "Product", "Category", "category")
            Pick(f, "Product")
            Using New Dialogs(Sub(d As frmAddDimension)
                                  d.txtNombre.Text = "Products"
                                  Click(d.cmd(0))
                              End Sub)
                ' _cmd10_5 opens the selected dimension for editing in the same dialog.
                Click(f._cmd10_5)
            End Using
            AssertAligned(f)
            Assert.Equal({"Products", "Category"}, f.dg10_0.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))
            ' Cell 1 of a level row in dg10_1 holds its dimension's name, so the rename reaches
            ' the level rows as well.
            Assert.Equal("Products", f.dg10_1.Rows(1).Cells(1).Value)
        End Using
    End Sub

    <Fact>
    Public Sub ATimeDimensionWithoutLevelsAsTheLastRowOpensForEdit()
        Using f = OpenPage10()
            ' A time dimension with no levels is the last row; editing it must still open the
            ' dialog with chk(0) checked, and cmd(1) closes it unchanged.
            AddDimension(f, "Time", Sub(d As frmAddDimension) d.chk(0).Checked = True)
            Pick(f, "Time")
            Dim opened = False
            Using New Dialogs(Sub(d As frmAddDimension)
                                  opened = d.chk(0).Checked
                                  Click(d.cmd(1))
                              End Sub)
                Click(f._cmd10_5)
            End Using
            Assert.True(opened)
        End Using
    End Sub

    <Fact>
    Public Sub AHierarchyAndADimensionSavedWithoutItsTypeGiveWellFormedStatements()
        Using f = OpenPage10()
            AddDimension(f, "Product")
            AddLevel(f, "Product", "Category", "category")
            ' Cell 3 of the dimension row in dg10_1 holds its type; emptying it stands for a
            ' dimension saved without one.
            f.dg10_1.Rows(0).Cells(3).Value = ""
            Assert.Contains("[Product].[Category]", f.genInsert(""))
            Assert.NotNull(Run(f, "genAccCube")) ' Nothing when it fails
            ' An H row inserted between the dimension and its level comes out as a HIERARCHY line,
            ' indented three spaces, between the DIMENSION and LEVEL lines.
            f.dg10_1.Rows.Insert(1, "H", "ByCategory", "")
            Assert.Contains("  DIMENSION [Product]," & vbCrLf & "   HIERARCHY [ByCategory]," & vbCrLf & "    LEVEL [Category]", CStr(Run(f, "genCube")))
        End Using
    End Sub

    <Fact>
    Public Sub EditingTheTimeDimensionDropsTheLevelUnchecked()
        Using f = OpenPage10()
            TimeAndProduct(f)
            Pick(f, "Time")
            Using New Dialogs(Sub(d As frmAddDimension)
                                  ' chkDTim(1) is the Quarter box from TimeAndProduct; unchecking
                                  ' it removes that level from both grids.
                                  d.chkDTim(1).Checked = False
                                  Click(d.cmd(0))
                              End Sub)
                Click(f._cmd10_5)
            End Using
            AssertAligned(f)
            Assert.Equal({"Time", "Year", "Month", "Product", "Category", "Product"}, f.dg10_0.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()))
        End Using
    End Sub
End Class

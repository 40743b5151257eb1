Imports System.Reflection
Imports VelvoTo

''' <summary>Definition files (File menu), the cube's connection string, the log and the menus.</summary>
Public Class DefinitionTests

    ''' <summary>
    ''' Every row must have as many cells as the grid has columns, so a row that reopens short fails
    ''' here rather than comparing equal by accident. Each row then becomes its cell values joined
    ''' by "|", with Convert.ToString turning Nothing into "", so whole grids compare as string
    ''' arrays.
    ''' </summary>
    Private Shared Function Rows(ByVal g As DataGridView) As String()
        Assert.All(g.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal(g.ColumnCount, r.Cells.Count))
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value)))).ToArray()
    End Function

    ''' <summary>A small design: two tables, two columns, a condition, a measure, a time dimension.</summary>
    Private Shared Sub Fill(ByVal f As frmVelvoTo)
        f.dg02_1.Rows.Add("", "", "sales", "s")
        f.dg02_1.Rows.Add("", "", "product", "p")
        ' The columns' types and conditions are stored as getMessage texts, so the Spanish test
        ' can see them come back translated.
        f.dg03_0.Rows.Add("", "s", "sales", "s.year", "year", getMessage(3010), getMessage(3104))
        ' The value "a=b|c" holds both "=" and "|", so the save must escape it for the row to
        ' reopen unchanged.
        f.dg03_0.Rows.Add("", "p", "product", "p.name", "a=b|c", getMessage(3009), getMessage(3104))
        f.dg03_1.Rows.Add("L") : f.dg03_1.Rows.Add("A")
        f.dg06_0.Rows.Add(False, True, "year", getMessage(3201), "2001", "", getMessage(3034), False)
        f.dg09_0.Rows.Add("s", "amount", "Sales", getMessage(3501), getMessage(3505), getMessage(3524), False)
        f.dg10_0.Rows.Add("Time", "", getMessage(3037)) : f.dg10_1.Rows.Add("D", "Time", "year")
        f.dg10_0.Rows.Add("Year", "year", getMessage(3042)) : f.dg10_1.Rows.Add("L", "Time", "Year", "year", "", getMessage(3042))
        ' The cube text also contains "=", and the reopen is checked against it.
        f._txt01_0.Text = "Cube=1"
    End Sub

    <Fact>
    Public Sub SavedDefinitionOpensWithTheSameGrids()
        Dim file = IO.Path.GetTempFileName()
        Using f = NewForm(), d As New Dialogs
            Fill(f)
            Dim before = {Rows(f.dg02_1), Rows(f.dg03_0), Rows(f.dg03_1), Rows(f.dg06_0), Rows(f.dg09_0), Rows(f.dg10_0)}
            SetField(f, "g_file", file)
            ' The SQL spans three lines joined by vbCrLf, with a leading space on the last one, so
            ' the check after reopening shows that line breaks and spaces survive the file.
            SetField(f, "g_sql", "SELECT s.year" & vbCrLf & "FROM sales s" & vbCrLf & " WHERE s.year = 2001")
            f.mnuFileSave_Click(Nothing, EventArgs.Empty)
            ' A window title ending in " - " and the path shows the save went to the temporary
            ' file.
            Assert.EndsWith(" - " & file, f.Text)
            ' Clearing these two makes openDefinition refill them, so stale values cannot pass the
            ' checks that follow.
            f.dg03_0.Rows.Clear() : f._txt01_0.Text = ""
            Run(f, "openDefinition")
            Assert.Equal("Cube=1", f._txt01_0.Text)
            Assert.Equal("SELECT s.year" & vbCrLf & "FROM sales s" & vbCrLf & " WHERE s.year = 2001", Field(f, "g_sql"))
            Assert.Equal(before, {Rows(f.dg02_1), Rows(f.dg03_0), Rows(f.dg03_1), Rows(f.dg06_0), Rows(f.dg09_0), Rows(f.dg10_0)})
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub EnglishDefinitionOpensInSpanishWithItsLabelsTranslated()
        Dim file = IO.Path.GetTempFileName()
        Using f = NewForm(), d As New Dialogs
            ' The definition is written while the locale is XX09.
            VelvoTo.My.MyProject.Forms.frmLocale.LorvoRoLoc1.setLocaleId("XX09")
            Fill(f)
            SetField(f, "g_file", file)
            Run(f, "saveDefinition")
            VelvoTo.My.MyProject.Forms.frmLocale.LorvoRoLoc1.setLocaleId("XX0a")
            Run(f, "openDefinition")
            ' Given "XX0a", setLocaleId keeps "XX" plus the last two digits. Without a table for
            ' that id, its language or the default, it would fall back to "0409", so this equality
            ' shows the Spanish table was found.
            Assert.Equal("XX0a", VelvoTo.My.MyProject.Forms.frmLocale.LorvoRoLoc1.localeId)
            ' Cells saved with the English message texts are shown with the Spanish ones after
            ' opening.
            Assert.Equal({"Fecha", "Ninguna"}, {f.dg03_0.Rows(0).Cells(5).Value, f.dg03_0.Rows(0).Cells(6).Value})
            Assert.Equal({"Igual (=)", "Y"}, {f.dg06_0.Rows(0).Cells(3).Value, f.dg06_0.Rows(0).Cells(6).Value})
            Assert.Equal({"Suma", "Predeterminado"}, {f.dg09_0.Rows(0).Cells(3).Value, f.dg09_0.Rows(0).Cells(4).Value})
            ' The time dimension stays one (dimTiempo compares its type with message 3037).
            Assert.Equal({"Tiempo", "Año"}, {f.dg10_0.Rows(0).Cells(2).Value, f.dg10_0.Rows(1).Cells(2).Value})
            ' This puts English back for the tests that follow.
            VelvoTo.My.MyProject.Forms.frmLocale.LorvoRoLoc1.setLocaleId("XX09")
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SaveAsCancelledWritesNothingAndAFailedOpenSaysWhichFileAndWhy()
        ' A name built on a new Guid cannot match an existing file, so `missing` names a path that
        ' is not there.
        Dim name = "velvoto-" & Guid.NewGuid().ToString("N")
        Dim missing = IO.Path.Combine(IO.Path.GetTempPath(), name)
        Using f = NewForm(), d As New Dialogs
            VelvoTo.My.MyProject.Forms.frmLocale.LorvoRoLoc1.setLocaleId("XX09")
            ' The cube name is offered as the file name; the save dialog is cancelled.
            f._txt01_0.Text = name
            f.mnuFileSaveAs_Click(Nothing, EventArgs.Empty)
            ' Cancelling leaves no file named after the cube in the working directory.
            Assert.False(IO.File.Exists(name))
            Assert.Equal(getMessage(4523), d.Messages.Last())
            SetField(f, "g_file", missing)
            Dim before = LogText().Length
            Run(f, "openDefinition")
            ' The message is text 4524, then the full path, then a period.
            Assert.Equal(getMessage(4524) & missing & ".", d.Messages.Last())
            ' The log line holds the method name, a cause that starts with a non-space character,
            ' and the escaped path in parentheses.
            Assert.Matches("openDefinition: \S.* \(" & Text.RegularExpressions.Regex.Escape(missing) & "\)", LogText().Substring(before))
            ' After a failed open, the form keeps no current file.
            Assert.Equal("", Field(f, "g_file"))
        End Using
    End Sub

    <Theory>
    <InlineData("a=b|c")>
    <InlineData("")>
    Public Sub ChangeFieldAndSplitFieldGiveBackTheValue(ByVal v As String)
        ' A definition line: the key, "=", the escaped value; replaceField undoes changeField.
        Dim flds = splitField("Column=" & changeField(v) & "|")
        ' Exactly two parts after splitting on "=" show that the "=" inside the value was escaped.
        Dim fl = Split(flds(0), "=")
        Assert.Equal(2, fl.Length)
        Assert.Equal(v, replaceField(Split(fl(1), "|")(0)))
    End Sub
    <Fact>
    Public Sub CubeInstructionIsTheConnectionStringHandedToOleDb()
        Using f = NewForm()
            ' The trailing space is dropped: the expected Initial Catalog is "[Sales]".
            f._txt01_0.Text = "Sales "
            f.lblArch.Text = "C:\out\Sales.cub"
            SetField(f, "g_cnStr", "DSN=VelvoToSample;UID=velvoto;PWD=""velvoto"";")
            SetField(f, "g_cube", "CREATE CUBE [Sales] (DIMENSION [Year])")
            SetField(f, "g_insert", "INSERT INTO Sales ([Year]) SELECT year FROM sales")
            ' The quotes around the password are gone inside Source_DSN, because that whole
            ' connection string is itself wrapped in double quotes.
            Assert.Equal("Provider=MSOLAP; Initial Catalog=[Sales]; Data Source=C:\out\Sales.cub; " &
                         "CreateCube=CREATE CUBE [Sales] (DIMENSION [Year]);InsertInto=INSERT INTO Sales ([Year]) SELECT year FROM sales;" &
                         "Source_DSN=""DSN=VelvoToSample;UID=velvoto;PWD=velvoto;""; UseExistingFile=False;", Run(f, "cubeInstruction", ""))
            ' One cube file per value of the slicing field, its characters made safe for a file name.
            f._opt12_1.Checked = True
            ' With slicing on, the value "2001/A" replaces the file name Sales.cub in the folder
            ' of lblArch, and the "/" becomes "_".
            Assert.Contains("Data Source=C:\out\2001_A.cub; ", CStr(Run(f, "cubeInstruction", "2001/A")))
        End Using
    End Sub

    <Fact>
    Public Sub AdvancedShowsAndHidesItsControlsAndAboutShowsTheAboutBox()
        ' The Visible property also reads False while a parent is hidden, so the control's own
        ' flag is read from the private field Mono's Control keeps.
        Dim shown = Function(c As Control) CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c))
        Using f = NewForm(), d As New Dialogs
            f.Show() ' Load shows the advanced controls and names the product (vProdName)
            Assert.Equal({True, True}, {f.mnuOpcionesAvanzado.Checked, shown(f._chk12_0)})
            ' As openDefinition does for Advanced=0, then the menu item.
            Run(f, "setAdvance", False)
            Assert.Equal({False, False}, {f.mnuOpcionesAvanzado.Checked, shown(f._cmd12_1)})
            f.mnuOpcionesAvanzado_Click(Nothing, EventArgs.Empty)
            Assert.Equal({True, True}, {f.mnuOpcionesAvanzado.Checked, shown(f._chk12_4)})
            Dim about As String = Nothing
            ' The callback receives the frmSplash opened by the About item, reads its product
            ' label, and closes it so the modal call can return.
            d.Then(Sub(s As frmSplash)
                       about = s.lblIssuerProduct.Text
                       s.Close()
                   End Sub)
            f.mnuHelpAbout_Click(Nothing, EventArgs.Empty)
            ' An empty product label, sized to nothing, left Mono's About box blank.
            Assert.Equal(getMessage(3000), about)
        End Using
    End Sub
End Class

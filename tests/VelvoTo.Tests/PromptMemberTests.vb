Imports System.Reflection
Imports VelvoTo

''' <summary>Page 5 (prompts, frmAddPrompt, frmPrompts) and page 11 (calculated members, frmAddMember).</summary>
Public Class PromptMemberTests

    <Fact>
    Public Sub PromptAnsweredInItsGridReachesTheWhereOfTheSql()
        Dim sql As String = ""
        Using f = NewForm(), d As New Dialogs
            ' Handlers are used in the order queued: this one answers the dialog _cmd05_0 opens,
            ' adding prompt Year of type index 0 with default 2001.
            d.Then(Sub(p As frmAddPrompt) AddPrompt(p, "Year", 0, "2001"))
            Click(f._cmd05_0)
            ' A table sales aliased s, its column s.year, and a page-6 filter on year whose value
            ' is the reference <<Year>>, which the SQL shows replaced by the answer 2002.
            f.dg02_1.Rows.Add("", "", "sales", "s")
            f.dg03_0.Rows.Add("", "s", "sales", "s.year", "year", "", getMessage(3104))
            f.dg06_0.Rows.Add(False, False, "year", getMessage(3201), "<<Year>>", "", getMessage(3034), False)
            ' View SQL asks the prompt values first, with the default offered; the user types another.
            d.Then(Sub(p As frmPrompts)
                       Dim g = p.DataGridView1
                       Assert.Equal("2001", g.Rows(0).Cells(2).Value)
                       g.CurrentCell = g.Rows(0).Cells(2)
                       ' The editing control exists only once BeginEdit succeeds; EndEdit commits
                       ' the typed text before cmd(0) accepts.
                       Assert.True(g.BeginEdit(True))
                       g.EditingControl.Text = "2002"
                       g.EndEdit()
                       p.cmd(0).PerformClick()
                   End Sub)
            d.Then(Sub(s As frmSql)
                       sql = s.txtSql.Text
                       s.cmdSQL(1).PerformClick()
                   End Sub)
            Click(f._cmd08_3)
        End Using
        Assert.Contains("WHERE (", sql)
        Assert.Contains("s.year = '2002'", sql)
    End Sub

    <Fact>
    Public Sub RepeatedOrInvalidPromptNameIsRefused()
        Using f = NewForm(), d As New Dialogs
            VelvoTo.My.MyProject.Forms.frmLocale.LorvoRoLoc1.setLocaleId("XX09") ' the refusals are read in English
            d.Then(Sub(p As frmAddPrompt) AddPrompt(p, "Year", 0, ""))
            Click(f._cmd05_0)
            ' The same dialog stays open after each refusal and takes the next name.
            d.Then(Sub(p As frmAddPrompt) AddPrompt(p, "YEAR", 0, ""))
            d.Then(Sub(p As frmAddPrompt) AddPrompt(p, "1st year", 0, ""))
            d.Then(Sub(p As frmAddPrompt) AddPrompt(p, "Month", 0, ""))
            Click(f._cmd05_0)
            ' The identifier refusal is followed by a blank line and the text of message 3028.
            Assert.Equal({"There is already a prompt with that name.", "The name of the prompt is not a valid identifier." & vbCrLf & vbCrLf & getMessage(3028)}, d.Messages)
            Assert.Equal(2, f.dg05_0.RowCount)
            Assert.Equal("Month", f.dg05_0.Rows(1).Cells(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub ReadPromptsDropsAValueThatIsNotADateOrNumber()
        Dim file = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(file, {"not a date", "2001-02-03", "12x", "42"})
        Using f = NewForm(), d As New Dialogs
            ' Each name is taken from the row count before the add, giving P0 to P3; lines of the
            ' file match prompts by order, so types 1 and 2 each see one good and one bad value.
            For Each t In {1, 1, 2, 2}
                d.Then(Sub(p As frmAddPrompt) AddPrompt(p, "P" & f.dg05_0.RowCount, t, ""))
                Click(f._cmd05_0)
            Next
            ' readPrompts reads the file named in the private g_promptFile, set here by
            ' reflection.
            SetField(f, "g_promptFile", file)
            Run(f, "readPrompts")
            Assert.Equal({"", "2001-02-03", "", "42"}, f.dg05_1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
        End Using
        ' The temporary file is deleted after the form and dialogs are disposed.
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub CalculatedMemberIsACommandOfTheCube()
        Dim mdx As String = ""
        Using f = NewForm(), d As New Dialogs
            VelvoTo.My.MyProject.Forms.frmLocale.LorvoRoLoc1.setLocaleId("XX09") ' the refusals are read in English
            f._txt01_0.Text = "Shop"
            ' The measure Sales from s.amount, which the member's expression refers to as
            ' [Measures].[Sales].
            f.dg09_0.Rows.Add("s", "amount", "Sales", getMessage(3501), getMessage(3505), getMessage(3524), False)
            ' Confirming with no name is refused, and the same dialog takes the next handler.
            d.Then(Sub(m As frmAddMember) m.cmd(0).PerformClick())
            d.Then(Sub(m As frmAddMember)
                       ' The MDX function list comes from mdx.oxf beside the program.
                       Assert.Contains("Sum(, )", m.cmb(1).Items.Cast(Of Object).Select(Function(i) i.ToString))
                       ' Name, expression, solve order and format fill, in that order, the member
                       ' name, the AS text, SOLVEORDER and FORMAT_STRING of the expected command.
                       m.cmb(0).SelectedIndex = 0
                       m.txt(0).Text = "Double"
                       m.txt(1).Text = "[Measures].[Sales]*2"
                       m.txt(2).Text = "1"
                       m.cmb(2).Text = "#,##0"
                       m.cmd(0).PerformClick()
                   End Sub)
            Click(f._cmd11_0)
            Assert.Equal({"Give the calculated member a name."}, d.Messages)
            d.Then(Sub(x As frmMdx)
                       mdx = x.txt(0).Text
                       x.cmd(3).PerformClick()
                   End Sub)
            ' _cmd13_1 opens frmMdx, whose text is read before cmd(3) closes it.
            Click(f._cmd13_1)
        End Using
        ' The cube name Shop from _txt01_0 starts the member's full name.
        Assert.Contains("COMMAND (CREATE MEMBER [Shop].[Measures].[Double] AS '[Measures].[Sales]*2', SOLVEORDER=1, FORMAT_STRING = '#,##0')", mdx)
    End Sub

    ''' <summary>
    ''' The question in txt(1) is the name followed by a question mark; cmb(0) picks the type by
    ''' index, and cmd(0) confirms whether or not the dialog then refuses the name.
    ''' </summary>
    Private Shared Sub AddPrompt(p As frmAddPrompt, name As String, type As Integer, def As String)
        p.txt(0).Text = name
        p.txt(1).Text = name & "?"
        p.cmb(0).SelectedIndex = type
        p.txt(2).Text = def
        p.cmd(0).PerformClick()
    End Sub

End Class

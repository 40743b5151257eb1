Imports VelvoTo


''' <summary>The captions and messages that the locale component gives the program.</summary>
Public Class LocaleTests
    Private ReadOnly Property loc As frmLocale
        Get
            Return VelvoTo.My.MyProject.Forms.frmLocale
        End Get
    End Property

    ''' <summary>Every text of the control and its children, menus included.</summary>
    Private Shared Function texts(ByVal c As Control) As List(Of String)
        Dim l As New List(Of String) From {c.Text}
        For Each x As Control In c.Controls
            l.AddRange(texts(x))
        Next
        If TypeOf c Is Form AndAlso CType(c, Form).MainMenuStrip IsNot Nothing Then
            For Each m As ToolStripMenuItem In CType(c, Form).MainMenuStrip.Items
                l.Add(m.Text)
                For Each s As ToolStripItem In m.DropDownItems
                    l.Add(s.Text)
                Next
            Next
        End If
        Return l
    End Function

    <Theory>
    <InlineData("/localeid:1033", "0409", "File", "VelvoTo: 1: Name of the cube and data source.")>
    <InlineData("/localeid:3082", "0c0a", "Archivo", "VelvoTo: 1: Nombre del cubo y origen de datos.")>
    Public Sub FormShowsItsCaptionsInTheLanguageOfTheCommandLine(ByVal param As String, ByVal id As String, ByVal file As String, ByVal page1 As String)
        Using f = NewForm()
            ' frmVelvoTo_Load joins the /localeid argument and the captions this way.
            loc.setLocaleParam(param)
            initDialog(f)
            Assert.Equal(id, loc.LorvoRoLoc1.localeId)
            Assert.Equal(file, f.mnuFile.Text)
            Assert.Equal(page1, f.lbl01.Text)
            Assert.DoesNotContain(texts(f), Function(t) t.StartsWith("Err|"))
        End Using
    End Sub

    <Fact>
    Public Sub DefinitionLabelsTranslateBetweenEnglishAndSpanish()
        Using f = NewForm()
            Assert.Equal("Suma", translate("Sum", "0409", "0c0a"))
            Assert.Equal("Fecha", translate("Date", "0409", "0c0a"))
            Assert.Equal("Mayor o igual (>=)", translate("Greater or equal (>=)", "XX09", "XX0a"))
            Assert.Equal("Numeric", translate("Numérico", "0c0a", "0409"))
            Assert.Equal("And", translate("Y", "0c0a", "0409"))
            ' A label that is no catalogue text passes through; the locale is left on dest.
            Assert.Equal("Ventas", translate("Ventas", "0409", "0c0a"))
            Assert.Equal("0c0a", loc.LorvoRoLoc1.localeId)
        End Using
    End Sub

    <Fact>
    Public Sub AnIdWithNoTextGivesErrAndItsId()
        Using f = NewForm(), d As New Dialogs
            ' getMessage shows the error in a message box first: it is closed as soon as it shows.
            Assert.Equal("Err|99999", getMessage(99999))
        End Using
    End Sub

    <Fact>
    Public Sub LocaleParamRules()
        Assert.True(loc.isLocaleParam(" /LOCALEID : 3082"))
        Assert.False(loc.isLocaleParam("/c"))
        Assert.True(loc.onlyLocaleParam("/LocaleID:3082"))
        Assert.False(loc.onlyLocaleParam("/localeid: 3082"))
        Assert.Equal("0c0a", loc.setLocaleParam("/localeid: 3082"))
        ' A language with no table of its own gets the default, English.
        Assert.Equal("0409", loc.setLocaleParam("/localeid:1036"))
        Assert.Equal("1036", loc.LorvoRoLoc1.localeIdAsked)
        ' Anything else starts the machine's locale.
        Assert.Equal(loc.LorvoRoLoc1.initLocale(), loc.setLocaleParam("/c"))
    End Sub
End Class

Imports System.ComponentModel
Imports Microsoft.Win32

''' <summary>The licence check and the installer's entry; each test puts back the entry it found.</summary>
Public Class LicenceTests
    Implements IDisposable

    ''' <summary>
    ''' Name of the registry value under Path that holds the licence; Entry, SetEntry and the direct
    ''' checkLicense call all use it.
    ''' </summary>
    Private Const Guid As String = "3f2b591e-173c-44cf-9649-a48f9224ae8d"
    ''' <summary>
    ''' Read as the instance is built, which xUnit does once per test, so Dispose puts back what
    ''' that test found; Nothing here means the value was absent and Dispose deletes it.
    ''' </summary>
    Private ReadOnly found As Object = Entry()

    ' The path as the program writes it: Mono keeps one cache a path string.
    Private Const Path As String = "Software\\LorvoRoSoftware.com\\Licenses"
    ''' <summary>
    ''' CreateSubKey opens the key or creates it when absent, so the read does not fail on a fresh
    ''' profile; GetValue gives Nothing when the value is missing.
    ''' </summary>
    Private Function Entry() As Object
        Using key = Registry.CurrentUser.CreateSubKey(Path)
            Return key.GetValue(Guid)
        End Using
    End Function

    Private Sub SetEntry(ByVal value As Object)
        Using key = Registry.CurrentUser.CreateSubKey(Path)
            ' Nothing deletes the value, and the False argument keeps an already missing value
            ' from raising; any other object is written as is.
            If value Is Nothing Then key.DeleteValue(Guid, False) Else key.SetValue(Guid, value)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SetEntry(found)
    End Sub

    Private Function Refusal() As String
        ' A plain LicenseContext is the runtime context, and allowExceptions True makes a refusal
        ' surface as a LicenseException whose message the tests compare.
        Return Assert.Throws(Of LicenseException)(Function() New VelvoTo.RegistryLicenseProvider().GetLicense(New LicenseContext, GetType(VelvoTo.frmVelvoTo), Nothing, True)).Message
    End Function

    <Fact>
    Public Sub NoEntryIsRefused()
        SetEntry(Nothing)
        Assert.Equal("Invalid license", Refusal())
    End Sub

    <Fact>
    Public Sub ValueThatDoesNotDecryptIsRefused()
        SetEntry(Convert.ToBase64String(New Byte(23) {}))
        Assert.Equal("Invalid license", Refusal())
    End Sub

    <Fact>
    Public Sub ExpiredEvaluationIsRefused()
        ' checkLicense gets the licence text directly, bypassing the registry, and its date field
        ' lies in the past, so the evaluation branch gives its own message.
        Dim ex = Assert.Throws(Of LicenseException)(Function() New VelvoTo.RegistryLicenseProvider().checkLicense("Evaluation License|E|20000101", Guid, GetType(VelvoTo.frmVelvoTo), Nothing, Nothing))
        Assert.Equal("Evaluation license expired", ex.Message)
    End Sub

    <Fact>
    Public Sub DesignTimeContextGivesTheDesignTimeLicence()
        Dim lic = New VelvoTo.RegistryLicenseProvider().GetLicense(New System.ComponentModel.Design.DesigntimeLicenseContext, GetType(VelvoTo.frmVelvoTo), Nothing, True)
        Assert.IsType(Of VelvoTo.DesigntimeRegistryLicense)(lic)
    End Sub

    <Fact>
    Public Sub CommitSeedsAMissingEntryAndKeepsAnExistingOne()
        SetEntry(Nothing)
        ' With no entry, Commit writes one, yet GetLicense still refuses the seeded value.
        Call New regApp.Installer1().Commit(New Hashtable)
        Dim seeded = Entry()
        Assert.NotNull(seeded)
        Assert.Equal("Invalid license", Refusal())
        ' A value already present is left as it is by a second Commit.
        SetEntry("kept")
        Call New regApp.Installer1().Commit(New Hashtable)
        Assert.Equal("kept", Entry())
    End Sub

    <Fact>
    Public Sub RegisterRefusesAWrongKey()
        Using splash As New VelvoTo.SplashScreen1
            ' A wrong key comes back as False from correctValues rather than as an exception.
            Assert.False(splash.correctValues("user", Convert.ToBase64String(New Byte(23) {})))
        End Using
    End Sub
End Class

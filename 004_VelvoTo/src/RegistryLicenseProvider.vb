Imports Microsoft.Win32
Imports System.ComponentModel

Public Class RegistryLicenseProvider
    Inherits LicenseProvider

    ''' <summary>
    ''' At design time this returns a DesigntimeRegistryLicense without touching the registry. At
    ''' runtime it decrypts the value named by the type's GUID under the Licenses subkey and hands
    ''' it to checkLicense. Any failure yields a LicenseException when allowExceptions is set,
    ''' otherwise Nothing.
    ''' </summary>
    Public Overrides Function GetLicense(ByVal context As LicenseContext, _
                  ByVal type As Type, _
                  ByVal instance As Object, _
                  ByVal allowExceptions As Boolean) As System.ComponentModel.License

        If context.UsageMode = LicenseUsageMode.Runtime Then
            Dim des As New Des3("DES_KEY_PLACEHOLDER")
            Dim currentGUID As String = type.GUID.ToString
            Dim keyLic As String

            Dim registryKey As Microsoft.Win32.RegistryKey
            Try
                ' The subkey is opened writable because createFileLic and the splash dialog
                ' overwrite the value. If the subkey is absent, OpenSubKey returns Nothing, the
                ' next call throws, and the Catch below handles it.
                registryKey = Registry.CurrentUser.OpenSubKey("Software\\LorvoRoSoftware.com\\Licenses", True)

                keyLic = des.DecryptData(registryKey.GetValue(type.GUID.ToString))
                If keyLic = "Invalid License" Then
                    If allowExceptions Then
                        Throw New LicenseException(type, instance, "Your license is invalid")
                    End If
                    Return Nothing
                Else
                    ' keyLic becomes checkLicense's result, which may be a value re-read after the
                    ' splash dialog closes.
                    keyLic = checkLicense(keyLic, currentGUID, type, instance, registryKey)
                End If
            Catch ex As Exception
                If allowExceptions Then
                    Throw New LicenseException(type, instance, "Invalid license")
                End If
                Return Nothing
            End Try

            Return New RuntimeRegistryLicense(type, keyLic)
        End If
        Return New DesigntimeRegistryLicense(type)
    End Function

    ''' <summary>
    ''' Records are "|"-separated. The second field is "L" for a full license or "E" for an
    ''' evaluation, whose third field is an expiry date in yyyyMMdd form.
    ''' </summary>
    Public Function checkLicense(ByVal keyLic As String, ByVal guid As String, ByVal type As Type, ByVal instance As Object, ByVal registryKey As Microsoft.Win32.RegistryKey) As String
        Try
            Dim toDay As Date = DateAndTime.Today
            Dim des As New Des3("DES_KEY_PLACEHOLDER")
            checkLicense = keyLic
            Dim strArray() As String = keyLic.Split("|")
            ' On a first-run record, an evaluation record expiring 30 days out is written. The
            ' array is rewritten in memory so the "E" branch below sees the same date: run on day
            ' D, the expiry is D+30 and the splash shows 30 days left.
            If strArray(0) = "New Installation" And strArray(1) = "I" And strArray(2) = "LorvoRo" Then
                ' New Evaluation license
                createFileLic(guid, registryKey)
                strArray(0) = "Evaluation License"
                strArray(1) = "E"
                toDay = DateAndTime.Today
                toDay = toDay.AddDays(30)
                strArray(2) = toDay.ToString("yyyyMMdd")
            End If
            ' A full license returns the decrypted text unchanged.
            If strArray(1) = "L" Then Return checkLicense
            If strArray(1) = "E" Then
                ' The yyyyMMdd substrings are converted implicitly to integers. A short or
                ' non-numeric field throws, which the Catch turns into a LicenseException.
                toDay = New Date(strArray(2).Substring(0, 4), strArray(2).Substring(4, 2), strArray(2).Substring(6, 2))
                ' The expiry day itself still passes, and the splash then shows 0 days left.
                If toDay < DateAndTime.Today Then
                    Throw New LicenseException(type, instance, "Evaluation license expired")
                Else
                    '  Show spalsh screen with evaluation version (xxx days left).
                    Dim fSpalshScreen As New SplashScreen1
                    Dim ts As TimeSpan
                    ts = toDay - DateAndTime.Today
                    fSpalshScreen.Evaluation.Text = "Evaluation version (" & ts.Days & " days left)"
                    fSpalshScreen.guid = guid
                    fSpalshScreen.registryKey = registryKey
                    ' The splash dialog may store a newly entered license under the same GUID, so
                    ' the value is re-read and decrypted only after the modal dialog closes.
                    fSpalshScreen.ShowDialog()
                    Return des.DecryptData(registryKey.GetValue(guid))
                End If
            Else
                Throw New LicenseException(type, instance, "Invalid License")
            End If
        Catch ex As Exception
            ' Every error, including the LicenseExceptions above, is rewrapped while keeping its
            ' message.
            Throw New LicenseException(type, instance, ex.Message())
        End Try
    End Function

    ''' <summary>
    ''' Writes an encrypted evaluation record expiring 30 days from today, named by the type's GUID.
    ''' </summary>
    Public Sub createFileLic(ByVal guid As String, ByVal registryKey As Microsoft.Win32.RegistryKey)
        Dim des As New Des3("DES_KEY_PLACEHOLDER")
        Dim toDay As Date = DateAndTime.Today
        toDay = toDay.AddDays(30)
        registryKey.SetValue(guid, des.EncryptData("Evaluation License|E|" & toDay.ToString("yyyyMMdd")))
    End Sub

End Class


''' <summary>
''' The runtime license carries the decrypted record so that LicenseKey can report it.
''' </summary>
Public Class RuntimeRegistryLicense

    Inherits System.ComponentModel.License

    Private type As Type = Nothing
    Private keyLic As String = ""

    Public Sub New(ByVal type As Type, ByVal keyLic As String)
        Me.type = type
        Me.keyLic = keyLic
    End Sub

    Public Overrides ReadOnly Property LicenseKey() As String
        Get
            ' The key has the form "guid|record", where record is the decrypted text with its own
            ' "|" separators.
            Return type.GUID.ToString() & "|" & keyLic
        End Get
    End Property

    ''' <summary>
    ''' No resources are held, so there is nothing to release.
    ''' </summary>
    Public Overrides Sub Dispose()

    End Sub

End Class


''' <summary>
''' The design-time license has no registry record, so its key is just the type's GUID.
''' </summary>
Public Class DesigntimeRegistryLicense

    Inherits System.ComponentModel.License

    Private type As Type

    Public Sub New(ByVal type As Type)
        Me.type = type
    End Sub

    Public Overrides ReadOnly Property LicenseKey() As String
        Get
            Return type.GUID.ToString()
        End Get
    End Property

    Public Overrides Sub Dispose()

    End Sub

End Class

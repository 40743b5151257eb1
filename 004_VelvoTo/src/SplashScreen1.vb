''' <summary>
''' Modal evaluation splash that checkLicense shows with the remaining days, after first setting
''' guid and registryKey. Button1 collects a user name and encrypted license from Form2 and
''' validates them with correctValues. On success it refreshes the label through showNewTitle and
''' writes the license, still encrypted, to the registry value that checkLicense re-reads once this
''' dialog closes. Button2 just closes the dialog. Version details are filled from the assembly's
''' application info on load.
''' </summary>
Public NotInheritable Class SplashScreen1

    Public guid As String                     '  guid 
    Public registryKey As Microsoft.Win32.RegistryKey


    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim appTitle As String
        If My.Application.Info.Title <> "" Then
            appTitle = My.Application.Info.Title
        Else
            appTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.ApplicationTitle.Text = appTitle
        Me.Version.Text = System.String.Format(Me.Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Me.Copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f2 As New Form2
        Dim res As DialogResult
        Dim des As New Des3("DES_KEY_PLACEHOLDER")
        res = f2.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            If correctValues(f2.gUser, f2.gLic) Then
                showNewTitle(f2.gLic)
                registryKey.SetValue(guid, f2.gLic)
            Else
                MsgBox("Incorrect license")
            End If
        End If
    End Sub

    Public Function correctValues(ByVal user As String, ByVal licRaw As String) As Boolean
        Try
            Dim des As New Des3("DES_KEY_PLACEHOLDER")
            Dim keyRaw As String = des.DecryptData(licRaw)
            Dim strArray() As String = keyRaw.Split("|")
            If strArray(0) = user And strArray(1) = "L" Then Return True
            If strArray(1) = "E" Then
                Dim toDay As Date
                toDay = New Date(strArray(2).Substring(0, 4), strArray(2).Substring(4, 2), strArray(2).Substring(6, 2))
                If toDay > DateAndTime.Today Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub showNewTitle(ByVal licRaw As String)
        Dim des As New Des3("DES_KEY_PLACEHOLDER")

        Dim keyRaw As String = des.DecryptData(licRaw)
        Dim strArray() As String = keyRaw.Split("|")
        Try


            If strArray(1) = "L" Then
                Evaluation.Text = "Live license"
            Else
                Dim toDay As New Date(strArray(2).Substring(0, 4), strArray(2).Substring(4, 2), strArray(2).Substring(6, 2))
                Dim ts As TimeSpan
                '  Eval or not eval...
                ts = toDay - DateAndTime.Today
                Me.Evaluation.Text = "Evaluation version (" & ts.Days & " days left)"
            End If
        Catch ex As Exception
            Throw New System.Exception("Invalid License")     'violacion ligera de licencia
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class

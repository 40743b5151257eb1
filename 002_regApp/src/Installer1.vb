' On install commit, makes sure a per-user license value exists in the registry and writes a fixed
' value only when none is stored yet. Any exception is shown in a message box, so the commit
' itself does not fail.
Imports System.Security.Permissions
Imports System.Configuration.Install
Imports Microsoft.Win32

Public Class Installer1
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <SecurityPermission(SecurityAction.Demand)> _
    Public Overrides Sub Commit(ByVal savedState As IDictionary)
        ' The base commit runs first, so the registry is written only if it returns without
        ' throwing.
        MyBase.Commit(savedState)
        Try
            Dim key As String = "3f2b591e-173c-44cf-9649-a48f9224ae8d"
            Dim regKey As RegistryKey
            regKey = Registry.CurrentUser.CreateSubKey("Software\\LorvoRoSoftware.com")
            regKey = Registry.CurrentUser.CreateSubKey("Software\\LorvoRoSoftware.com\\Licenses")
            Dim lickeyval As String = regKey.GetValue(key)
            ' An existing value is left as it is, so reinstalling keeps a license that is already
            ' stored.
            If lickeyval Is Nothing Then
                regKey.SetValue(key, "3ZtyL9Gp6afkM6oNeYAoUMP9FR1TqkzDrrOO6w+MpwgkDhKsfyF5rpcW+A8CDBWSWS8kogkGma8=")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


End Class

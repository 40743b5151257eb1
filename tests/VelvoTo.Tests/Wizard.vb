Imports System.Reflection
Imports VelvoTo
Imports System.ComponentModel


''' <summary>Builds the program's main form behind the licence check, as the designer does.</summary>
Friend Module Wizard
    Private ReadOnly designTime As New System.ComponentModel.Design.DesigntimeLicenseContext

    Public Function NewForm() As VelvoTo.frmVelvoTo
        LicenseManager.CurrentContext = designTime
        Dim f As New VelvoTo.frmVelvoTo
        f.CreateControl()
        Return f
    End Function

    ''' <summary>The form shown on page 1, filled with cube "Sales", a DSN, a user and a password.</summary>
    Public Function Page1(ByVal dsnName As String, ByVal user As String, ByVal password As String) As VelvoTo.frmVelvoTo
        Dim f = NewForm()
        Using New Dialogs() ' Load reads the test host's arguments as a definition file and says it failed
            f.Show()
        End Using
        ' The DSN list button of page 1 (Load fills the list the same way through tabInit01).
        f._cmd01_0.PerformClick()
        f._txt01_0.Text = "Sales"
        f._cmb01_1.SelectedIndex = f._cmb01_1.Items.IndexOf(dsnName)
        f._txt01_2.Text = user
        f._txt01_3.Text = password
        Return f
    End Function

    ''' <summary>A click as the user gives it, also on a form built but not shown; PerformClick does
    ''' nothing on Mono once a modal dialog has run, as the forms behind it stay marked disabled.</summary>
    Public Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>An event as the user gives it (OnDoubleClick, OnKeyDown...), the same way as Click.</summary>
    Public Sub Raise(c As Control, method As String, e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Calls a private method of the main form.</summary>
    Public Function Run(f As frmVelvoTo, name As String, ParamArray args() As Object) As Object
        Return GetType(frmVelvoTo).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Function

    ''' <summary>The program's log (misc.writeLog), all of it so far.</summary>
    Public Function LogText() As String
        Dim file = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\LorvoRoSoftware.com\LorvoRoApp.log"
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    ''' <summary>Reads and sets a private field of the main form.</summary>
    Public Function Field(f As frmVelvoTo, name As String) As Object
        Return GetType(frmVelvoTo).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Public Sub SetField(f As frmVelvoTo, name As String, v As Object)
        GetType(frmVelvoTo).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, v)
    End Sub

    ''' <summary>
    ''' Answers what the program opens while a test runs it, from a timer that ticks inside the modal
    ''' loops: closes every message box (its text kept in Messages), and hands the dialog on top to
    ''' the next step, posted, so that a step may open a nested dialog that the step after answers.
    ''' </summary>
    Friend Class Dialogs
        Implements IDisposable
        Private ReadOnly steps As New Queue(Of Action(Of Form))
        Private ReadOnly t As New Timer With {.Interval = 5}
        Private busy As Form
        Private failed As Exception
        Public ReadOnly Messages As New List(Of String)
        ''' <summary>The button that answers a Yes/No message box; None closes it.</summary>
        Public Answer As DialogResult = DialogResult.None

        Public Sub New(ByVal ParamArray s() As Action(Of Form))
            For Each a In s : steps.Enqueue(a) : Next
            AddHandler t.Tick, AddressOf Tick
            t.Start()
        End Sub

        Public Sub [Then](Of T As Form)(ByVal stp As Action(Of T))
            steps.Enqueue(Sub(o) stp(DirectCast(o, T)))
        End Sub

        Private Sub Tick(sender As Object, e As EventArgs)
            Dim open = Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible AndAlso o.Modal).ToList()
            If open.Count = 0 Then Return
            Dim top = open.Last()
            If top.GetType().Namespace <> "VelvoTo" Then
                Dim m = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(m Is Nothing, top.Text, CStr(m.GetValue(top))))
                If Answer = DialogResult.None Then top.Close() Else top.DialogResult = Answer
            ElseIf steps.Count > 0 AndAlso top IsNot busy Then
                busy = top
                top.BeginInvoke(New MethodInvoker(Sub() RunStep(top)))
            End If
        End Sub

        Private Sub RunStep(dialog As Form)
            Try
                steps.Dequeue()(dialog)
            Catch ex As Exception
                failed = ex
                dialog.Close()
            End Try
            busy = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            t.Dispose()
            If failed IsNot Nothing Then Throw New Exception("dialog step", failed)
            Assert.Empty(steps)
        End Sub
    End Class
End Module

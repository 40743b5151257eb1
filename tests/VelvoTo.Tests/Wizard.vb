Imports System.ComponentModel

' WinForms on Mono takes one thread at a time: the tests that build forms run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Builds the program's main form behind the licence check, as the designer does.</summary>
Friend Module Wizard
    Private ReadOnly designTime As New System.ComponentModel.Design.DesigntimeLicenseContext

    Public Function NewForm(Optional ByVal args As String = "") As VelvoTo.frmVelvoTo
        LicenseManager.CurrentContext = designTime
        Dim f As New VelvoTo.frmVelvoTo
        f.CreateControl()
        Return f
    End Function
End Module

''' <summary>
''' Defines a single-space string constant that code anywhere in the project can use without naming
''' the module.
''' </summary>
Module Constants
    Public Const vbSpace As String = " "
End Module

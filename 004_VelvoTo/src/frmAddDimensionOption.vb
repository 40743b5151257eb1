Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Options of a dimension. No caller reads a field of this dialog yet.
''' </summary>
Friend Class frmAddDimensionOption
    Inherits System.Windows.Forms.Form

End Class

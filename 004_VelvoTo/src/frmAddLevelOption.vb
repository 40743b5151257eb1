Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Options of a level. No caller reads a field of this dialog yet.
''' </summary>
Friend Class frmAddLevelOption
    Inherits System.Windows.Forms.Form

End Class

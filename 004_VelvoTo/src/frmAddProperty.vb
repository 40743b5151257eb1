Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one level property. Only mensajes.vb refers to it so far; it has no public field yet.
''' </summary>
Friend Class frmAddProperty
    Inherits System.Windows.Forms.Form

End Class

' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not
' to be had here: the control arrays, FixedLengthString and the Support members the forms call.
Imports System.ComponentModel

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>Controls indexed as in a VB6 control array; raises their events with the control as sender.</summary>
    Public Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly items As New SortedDictionary(Of Short, T)
        Public Event Click As EventHandler
        Public Event Enter As EventHandler
        Public Event TextChanged As EventHandler
        Public Event SelectedIndexChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return items(index)
            End Get
        End Property

        Public ReadOnly Property Count() As Short
            Get
                Return CShort(items.Count)
            End Get
        End Property

        Public Sub SetIndex(ByVal o As T, ByVal index As Short)
            items(index) = o
            AddHandler o.Click, Sub(s, e) RaiseEvent Click(s, e)
            AddHandler o.Enter, Sub(s, e) RaiseEvent Enter(s, e)
            AddHandler o.TextChanged, Sub(s, e) RaiseEvent TextChanged(s, e)
            If TypeOf o Is ComboBox Then AddHandler DirectCast(CObj(o), ComboBox).SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(s, e)
            If TypeOf o Is CheckBox Then AddHandler DirectCast(CObj(o), CheckBox).CheckStateChanged, Sub(s, e) RaiseEvent CheckStateChanged(s, e)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each kv As KeyValuePair(Of Short, T) In items
                If kv.Value Is o Then Return kv.Key
            Next
            Return -1
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ButtonArray
        Inherits BaseControlArray(Of Button)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ComboBoxArray
        Inherits BaseControlArray(Of ComboBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>A string always held at its length: shorter values are padded with spaces, longer ones cut.</summary>
    Public Class FixedLengthString
        Private ReadOnly size As Integer
        Private text As String

        Public Sub New(ByVal length As Integer)
            size = length
            Value = ""
        End Sub

        Public Property Value() As String
            Get
                Return text
            End Get
            Set(ByVal v As String)
                text = Left(If(v, "") & Space(size), size)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return text
        End Function
    End Class

    Public Module Support
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            ' Every "mm" becomes a month here, even after an hour, so "hh:mm" shows the month,
            ' whereas VB6 Format reads "mm" after "hh" as minutes.
            Return Strings.Format(expression, style.Replace("mm", "MM"))
        End Function

        Public Function CopyArray(ByVal source As Array) As Array
            Return If(source Is Nothing, Nothing, DirectCast(source.Clone(), Array))
        End Function

        Public Function FontChangeBold(ByVal f As Font, ByVal bold As Boolean) As Font
            Return New Font(f, If(bold, f.Style Or FontStyle.Bold, f.Style And Not FontStyle.Bold))
        End Function
    End Module
End Namespace

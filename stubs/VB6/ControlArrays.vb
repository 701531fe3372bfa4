' Stand-in for the VB6 compatibility library's control arrays (Microsoft.VisualBasic.Compatibility.VB6),
' which can't be had here. Only what haridan calls, written from its callers.

''' <summary>
''' Controls kept under the index the designer gives each; made with the form's container so they go
''' with it.
''' </summary>
Public MustInherit Class BaseControlArray
    Inherits Component
    Implements ISupportInitialize

    Protected ReadOnly Controls As New SortedDictionary(Of Short, Control)

    Protected Sub New(ByVal Container As IContainer)
        Container.Add(Me)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Public Class CheckBoxArray
    Inherits BaseControlArray

    Public Sub New(ByVal Container As IContainer)
        MyBase.New(Container)
    End Sub

    Public Sub SetIndex(ByVal o As CheckBox, ByVal Index As Short)
        Controls(Index) = o
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Short) As CheckBox
        Get
            Return DirectCast(Controls(Index), CheckBox)
        End Get
    End Property

    ''' <summary>The highest index set, -1 when none is.</summary>
    Public Function UBound() As Short
        If Controls.Count = 0 Then Return -1
        Return Controls.Keys.Max()
    End Function
End Class

Public Class LabelArray
    Inherits BaseControlArray

    Public Sub New(ByVal Container As IContainer)
        MyBase.New(Container)
    End Sub
End Class

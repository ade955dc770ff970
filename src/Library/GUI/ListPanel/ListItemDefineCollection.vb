' Typed list of list item definitions built on CollectionBase. Items are held in insertion order
' and can be looked up in two ways: by position, or by each item's own Index field.
Namespace Library.GUI.ListPanel
    Public Class ListItemDefineCollection
        Inherits System.Collections.CollectionBase

        Default Public Property Item(ByVal index As Integer) As AbstractListItemDefine
            Get
                Return DirectCast(List(index), AbstractListItemDefine)
            End Get
            Set(ByVal value As AbstractListItemDefine)
                List(index) = value
            End Set
        End Property

        ''' <summary>
        ''' Linear search for the first item whose Index field equals the argument, which need not
        ''' match its position. For example, with items whose Index values are 5 and 2,
        ''' ItemByIndex(2) returns the second item. Returns Nothing when no item matches.
        ''' </summary>
        Public ReadOnly Property ItemByIndex(ByVal index As Integer) As AbstractListItemDefine
            Get
                If List Is Nothing Then
                    Return Nothing
                End If
                Dim i As Integer
                For i = 0 To Me.Count - 1
                    If Me(i).Index = index Then
                        Return Me(i)
                    End If
                Next
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Returns the position at which the item was stored.
        ''' </summary>
        Public Function Add(ByVal value As AbstractListItemDefine) As Integer
            Return (List.Add(value))
        End Function

        Public Function IndexOf(ByVal value As AbstractListItemDefine) As Integer
            Return (List.IndexOf(value))
        End Function

        Public Sub Insert(ByVal index As Integer, ByVal value As AbstractListItemDefine)
            List.Insert(index, value)
        End Sub

        Public Sub Remove(ByVal value As AbstractListItemDefine)
            List.Remove(value)
        End Sub

        Public Function Contains(ByVal value As AbstractListItemDefine) As Boolean
            Return (List.Contains(value))
        End Function

    End Class

End Namespace

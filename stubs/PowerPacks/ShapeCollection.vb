' Stand-in for Microsoft.VisualBasic.PowerPacks shapes, written for this project.
' It is not Microsoft's code; it provides only what the mivobex sources use.
Imports System.Collections.ObjectModel

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' The shapes of a ShapeContainer. Index 0 is the topmost shape (painted last,
    ''' hit first), as with Control.Controls. Adding a shape sets its Parent.
    ''' </summary>
    Public Class ShapeCollection
        Inherits Collection(Of Shape)

        Private ReadOnly m_owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            m_owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            If shapes Is Nothing Then Throw New ArgumentNullException(NameOf(shapes))
            For Each s In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
            If item.Parent Is m_owner Then
                ' Already here: move it to the new position.
                Dim oldIndex = IndexOf(item)
                MyBase.RemoveItem(oldIndex)
                If index > oldIndex Then index -= 1
            ElseIf item.Parent IsNot Nothing Then
                item.Parent.Shapes.Remove(item)
            End If
            MyBase.InsertItem(Math.Min(index, Count), item)
            item.SetParentField(m_owner)
            item.InvalidateArea()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Shape)
            RemoveItem(index)
            InsertItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            item.InvalidateArea()
            MyBase.RemoveItem(index)
            item.SetParentField(Nothing)
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveItem(Count - 1)
            End While
        End Sub

    End Class

End Namespace

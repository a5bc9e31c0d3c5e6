' Stand-in for the Office core object model (Microsoft.Office.Core) that PowerPoint and Word share.
' Properties keep what is set; collections are 1-based lists that take an index or a name.
Namespace Microsoft.Office.Core

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
        msoCTrue = 1
        msoTriStateMixed = -2
        msoTriStateToggle = -3
    End Enum

    ''' <summary>
    ''' A 1-based collection. An Integer index counts from 1; a String finds the item by its Name.
    ''' An item that is not there throws, as Office does.
    ''' </summary>
    Public Class OfficeCollection(Of T)
        Implements IEnumerable
        Public ReadOnly List As New List(Of T)

        Default Public Overridable ReadOnly Property Item(ByVal Index As Object) As T
            Get
                If TypeOf Index Is String Then
                    For Each x As Object In List
                        If String.Equals(x.Name, Index, StringComparison.OrdinalIgnoreCase) Then Return x
                    Next
                    Throw New ArgumentException("The item " & Index & " was not found.")
                End If
                If Index < 1 OrElse Index > List.Count Then Throw New ArgumentException("Index out of range: " & Index)
                Return List(Index - 1)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class CommandBar
        Public Property Name As String
        Public Property Visible As Boolean
        Public Property Controls As Object
    End Class

    ''' <summary>
    ''' A bar looked up by name exists, as the applications' built-in bars do.
    ''' </summary>
    Public Class CommandBars
        Inherits OfficeCollection(Of CommandBar)

        Default Public Overrides ReadOnly Property Item(ByVal Index As Object) As CommandBar
            Get
                If TypeOf Index Is String AndAlso Not List.Exists(Function(b) String.Equals(b.Name, Index, StringComparison.OrdinalIgnoreCase)) Then
                    List.Add(New CommandBar With {.Name = Index})
                End If
                Return MyBase.Item(Index)
            End Get
        End Property
    End Class
End Namespace

''' <summary>
''' Stores strings by index: reads past the end return the index as text, and writes grow the list
''' to reach the index.
''' </summary>
Public Class cTxtTab
    Private aItem() As String
    Public Sub New()

        Me.aItem = New String() {}
    End Sub
    Public Sub New(ByVal v_Items() As String)

        Me.aItem = v_Items
    End Sub

    Default Public Property Text(ByVal v_Index As Integer) As String
        Get
            If v_Index >= 0 And v_Index < aItem.Length Then
                Return aItem(v_Index)
            Else
                Return v_Index
            End If
        End Get
        Set(ByVal value As String)
            '// Allocate the space
            If IsNothing(aItem) OrElse v_Index >= aItem.Length Then
                ReDim Preserve aItem(v_Index)
            End If
            aItem(v_Index) = value
            '// Fill the no-comment lines
            For Idx As Integer = 0 To v_Index
                ' VB's = treats an empty string as Nothing, so empty entries are also replaced by
                ' their index, including an empty value just assigned. Setting item 3 on an empty
                ' table gives {"0", "1", "2", value}.
                If aItem(Idx) = Nothing Then
                    aItem(Idx) = Idx
                End If
            Next
        End Set
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            Return aItem.Length
        End Get
    End Property
End Class

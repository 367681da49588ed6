' Both classes pair an integer key with display text, and each ToString returns only the text.
' ListBox and ComboBox show that text for an added object, while the numbers stay on the item.
#Region "ComboItem"
Public NotInheritable Class ComboItem
    Public Id As Integer
    Public Text As String
    Public Sub New(ByVal itemId As Integer, ByVal itemText As String)
        Me.Id = itemId
        Me.Text = itemText
    End Sub

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
#End Region

#Region "TaggedItem"
Public NotInheritable Class TaggedItem
    Public Key As Integer
    ''' <summary>
    ''' Order is only stored here; nothing in these classes sorts by it.
    ''' </summary>
    Public Order As Integer
    Public Title As String
    Public Sub New(ByVal itemKey As Integer, ByVal itemOrder As Integer, ByVal itemTitle As String)
        Me.Key = itemKey
        Me.Order = itemOrder
        Me.Title = itemTitle
    End Sub

    Public Overrides Function ToString() As String
        Return Title
    End Function
End Class
#End Region

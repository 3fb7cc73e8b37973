''' <summary>
''' Pairs a stored value with its display text; toString returns only the text for display.
''' </summary>
Public Class item '选择的列表项
    Public text As String
    Public value As String
    Sub New(ByVal v As String, ByVal t As String)
        Me.value = v
        Me.text = t
    End Sub
    Public Overrides Function toString() As String
        Return Me.text
    End Function
End Class

''' <summary>
''' Pairs one category label with a numeric value, both writable after construction.
''' </summary>
Friend Class DataPoint

    Public Sub New(ByVal category As String, ByVal value As Double)
        Me.Category = category
        Me.Value = value
    End Sub
    Property Category As String
    Property Value As Double
End Class

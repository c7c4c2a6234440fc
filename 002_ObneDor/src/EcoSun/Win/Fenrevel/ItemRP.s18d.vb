' Written in round 18 (helper d) from its callers (EditRegPokladnica): a register value-list item (unit, VAT level)
' built empty and named by hand (New ItemInfo, .Name = unit code), and the items read from the register looked up
' by their name (Name: the record's first value) or code (Code: the record's second value, a unit's code, or its
' first value when the record has one column).
Namespace EcoSun.Win.Fenrevel

  Partial Friend Class ItemInfo

    Public Sub New()
      Values = New List(Of String)
    End Sub

    Public Property Name As String
      Get
        Return If(Values IsNot Nothing AndAlso Values.Count > 0, Values(0), String.Empty)
      End Get
      Set(value As String)
        If Values Is Nothing Then Values = New List(Of String)
        If Values.Count = 0 Then Values.Add(value) Else Values(0) = value
      End Set
    End Property

    Public ReadOnly Property Code As String
      Get
        If Values Is Nothing OrElse Values.Count = 0 Then Return String.Empty
        Return If(Values.Count > 1, Values(1), Values(0))
      End Get
    End Property

  End Class

End Namespace

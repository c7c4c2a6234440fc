' Written in round 18 (helper d) from its caller (EditRegPokladnica.BindCheckedComboBoxPointsOfSale).
Namespace EcoSun.Win.Fenrevel

  ''' <summary>
  ''' An id with its display text, for lists that show the text and keep the id (the register's points of sale).
  ''' Written in round 18 (helper d) from its caller (EditRegPokladnica.BindCheckedComboBoxPointsOfSale:
  ''' DisplayMember "DisplayText", ValueMember "Id").
  ''' </summary>
  Friend Class jj(Of TId, TText)

    Public Sub New(lId As TId, lDisplayText As TText)
      Id = lId
      DisplayText = lDisplayText
    End Sub

    Public Property Id As TId
    Public Property DisplayText As TText

    Public Overrides Function ToString() As String
      Return If(DisplayText Is Nothing, String.Empty, DisplayText.ToString())
    End Function

  End Class

End Namespace

''' <summary>
''' Plain data record with settable properties; Uzavretie is a nullable date that may stay empty,
''' and Rok is text.
''' </summary>
Public Class FenrevelAnalytikaDodavatelskaReklamacia
	Public Property Oid As Guid
	Public Property PartnerKluc As String
	Public Property Partner As String
	Public Property Cislo As String
	Public Property Otvorenie As Date
	Public Property Uzavretie As Date?
	Public Property AktualneUzavreta As Boolean
	Public Property Rok As String
End Class

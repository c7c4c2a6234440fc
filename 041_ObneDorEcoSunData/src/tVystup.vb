' FinstatKontrolaVysledok is a plain holder for a company's ICO, ICDPH and name. tVystup is a
' non-persistent XPO object that pairs a tDokladFS document with an eFinstatKontrolaVysledok
' result. Its setters go through SetPropertyValue so XPO can track the changes, and its log text
' is always empty.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Extensions

Public Class FinstatKontrolaVysledok
	Public ICO As String
	Public ICDPH As String
	Public Name As String
End Class

<NonPersistent>
Public Class tVystup
	Inherits XPObjectObneDor
	Public Sub New(ByVal session As UnitOfWorkSun)
		MyBase.New(session)
	End Sub

	Private _Doklad As tDokladFS
	Public Property Doklad() As tDokladFS
		Get
			Return _Doklad
		End Get
		Set(ByVal value As tDokladFS)
			SetPropertyValue(Of tDokladFS)("Doklad", _Doklad, value)
		End Set
	End Property

	Private _Chyba As eFinstatKontrolaVysledok
	Public Property Chyba() As eFinstatKontrolaVysledok
		Get
			Return _Chyba
		End Get
		Set(ByVal value As eFinstatKontrolaVysledok)
			SetPropertyValue(Of eFinstatKontrolaVysledok)("Chyba", _Chyba, value)
		End Set
	End Property


	Public Overrides ReadOnly Property LogString As String
		Get
			Return String.Empty
		End Get
	End Property
End Class

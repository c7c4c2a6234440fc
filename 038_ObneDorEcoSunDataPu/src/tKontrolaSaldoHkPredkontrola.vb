' Defines the non-persistent row type derived from tKontrolaSaldoHkRiadok that holds Kod,
' Zavaznost and Popis texts, a Decimal Suma and three Guid links. XPO maps no table to it, so rows
' exist only in the session passed to the constructor, and every write goes through
' SetPropertyValue for change notification.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data


<NonPersistent>
   <NazovTabulky("Kontrola saldokonta a HK – predkontroly", "Kontrola saldokonta a HK – predkontroly")>
<VisibleForReport>
Public Class tKontrolaSaldoHkPredkontrola
	Inherits tKontrolaSaldoHkRiadok


#Region "tKontrolaSaldoHkPredkontrola"


	''' <summary>
	''' Only the session is forwarded, so the three Guid links start as Guid.Empty, Suma as 0 and
	''' the texts as Nothing.
	''' </summary>
	Public Sub New(session As UnitOfWorkSun)
		MyBase.New(session)
	End Sub


#End Region

#Region "Properties"

	Private _kod As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPredkontrola), "EcoSunDataRes", "Kod", "Kód")>
	<ShowInGrid()>
	Public Property Kod As String
		Get
			Return _kod
		End Get
		Set(ByVal Value As String)
			SetPropertyValue("Kod", _kod, Value)
		End Set
	End Property

	''' <summary>
	''' Zavaznost is free text, so grouping or filtering by it compares strings, and nothing here
	''' limits it to fixed values.
	''' </summary>
	Private _zavaznost As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPredkontrola), "EcoSunDataRes", "Zavaznost", "Závažnosť")>
	<ShowInGrid()>
	Public Property Zavaznost As String
		Get
			Return _zavaznost
		End Get
		Set(ByVal Value As String)
			SetPropertyValue("Zavaznost", _zavaznost, Value)
		End Set
	End Property

	Private _popis As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPredkontrola), "EcoSunDataRes", "Popis", "Popis")>
	<ShowInGrid()>
	Public Property Popis As String
		Get
			Return _popis
		End Get
		Set(ByVal Value As String)
			SetPropertyValue("Popis", _popis, Value)
		End Set
	End Property

	''' <summary>
	''' No sign rule or rounding is applied here; Suma shows whatever Decimal the filling code
	''' assigns.
	''' </summary>
	Private _suma As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPredkontrola), "EcoSunDataRes", "Suma", "Suma")>
	<ShowInGrid()>
	Public Property Suma As Decimal
		Get
			Return _suma
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue("Suma", _suma, Value)
		End Set
	End Property

	''' <summary>
	''' The three Guid links are set independently and all pass InGrid.Defaultne_zobrazene to
	''' ShowInGrid. Any of them may stay Guid.Empty.
	''' </summary>
	Private _saldoOid As Guid
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPredkontrola), "EcoSunDataRes", "SaldoOid", "ID norritec")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
	Public Property SaldoOid As Guid
		Get
			Return _saldoOid
		End Get
		Set(ByVal Value As Guid)
			SetPropertyValue("SaldoOid", _saldoOid, Value)
		End Set
	End Property

	Private _pohybOid As Guid
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPredkontrola), "EcoSunDataRes", "PohybOid", "ID pohybu")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
	Public Property PohybOid As Guid
		Get
			Return _pohybOid
		End Get
		Set(ByVal Value As Guid)
			SetPropertyValue("PohybOid", _pohybOid, Value)
		End Set
	End Property

	Private _dennikOid As Guid
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPredkontrola), "EcoSunDataRes", "DennikOid", "ID denníka")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
	Public Property DennikOid As Guid
		Get
			Return _dennikOid
		End Get
		Set(ByVal Value As Guid)
			SetPropertyValue("DennikOid", _dennikOid, Value)
		End Set
	End Property

#End Region

End Class

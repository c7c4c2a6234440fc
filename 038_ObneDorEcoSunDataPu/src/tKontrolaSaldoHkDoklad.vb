' Defines a non-persistent row type derived from tKontrolaSaldoHkRiadok that holds one
' document-group line: text keys, two pairs of Decimal amounts, a net Decimal, a Boolean flag and
' a key list. Because of NonPersistent, XPO maps no table to it, so rows exist only in the session
' passed to the constructor and are filled by whatever code builds them. Every setter routes
' through SetPropertyValue, so bound grids and reports see each change. Captions come from the
' EcoSunDataRes resources through DXDisplayNameAttribute, with the last argument as fallback text.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data


<NonPersistent>
   <NazovTabulky("Kontrola saldokonta a HK – dokladové skupiny", "Kontrola saldokonta a HK – dokladové skupiny")>
<VisibleForReport>
Public Class tKontrolaSaldoHkDoklad
	Inherits tKontrolaSaldoHkRiadok


#Region "tKontrolaSaldoHkDoklad"


	''' <summary>
	''' The session is only forwarded to tKontrolaSaldoHkRiadok and nothing else is set up, so every
	''' property starts at its type default (Nothing, 0 or False) until assigned.
	''' </summary>
	Public Sub New(session As UnitOfWorkSun)
		MyBase.New(session)
	End Sub


#End Region

#Region "Properties"

	Private _stav As String
       ''' <summary>
       ''' The first argument is the type used to locate the EcoSunDataRes resource set, the third
       ''' is the resource key and the last is the caption shown when that key has no entry;
       ''' renaming the property leaves the key unchanged.
       ''' </summary>
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "Stav", "Stav")>
	<ShowInGrid()>
	Public Property Stav As String
		Get
			Return _stav
		End Get
		Set(ByVal Value As String)
			' The name string must equal the property name, because that is what change
			' notification reports; writing _stav directly would skip the notification.
			SetPropertyValue("Stav", _stav, Value)
		End Set
	End Property

       ''' <summary>
       ''' Dim at class level is Private, so this field has the same access as the other backing
       ''' fields. Skupina, Rozdiel and OrganizaciaKluce are the only properties that pass
       ''' InGrid.Defaultne_zobrazene to ShowInGrid.
       ''' </summary>
       Dim _skupina As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "Skupina", "Skupina")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
       Public Property Skupina As String
           Get
               Return _skupina
           End Get
           Set(ByVal Value As String)
               SetPropertyValue("Skupina", _skupina, Value)
           End Set
       End Property

	Private _partner As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "Partner", "Partner")>
	<ShowInGrid()>
	Public Property Partner As String
		Get
			Return _partner
		End Get
		Set(ByVal Value As String)
			SetPropertyValue("Partner", _partner, Value)
		End Set
	End Property

	Private _vS As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "VS", "VS")>
	<ShowInGrid()>
	Public Property VS As String
		Get
			Return _vS
		End Get
		Set(ByVal Value As String)
			SetPropertyValue("VS", _vS, Value)
		End Set
	End Property

	Private _doklad As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "Doklad", "Doklad")>
	<ShowInGrid()>
	Public Property Doklad As String
		Get
			Return _doklad
		End Get
		Set(ByVal Value As String)
			SetPropertyValue("Doklad", _doklad, Value)
		End Set
	End Property

	''' <summary>
	''' SaldoMD, SaldoDal, DennikMD, DennikDal and RozdielNetto are stored values only. Nothing here
	''' computes RozdielNetto from the other four, so whatever the filling code assigns is shown as
	''' is.
	''' </summary>
	Private _saldoMD As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "SaldoMD", "Saldo MD")>
	<ShowInGrid()>
	Public Property SaldoMD As Decimal
		Get
			Return _saldoMD
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue("SaldoMD", _saldoMD, Value)
		End Set
	End Property

	Private _saldoDal As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "SaldoDal", "Saldo Dal")>
	<ShowInGrid()>
	Public Property SaldoDal As Decimal
		Get
			Return _saldoDal
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue("SaldoDal", _saldoDal, Value)
		End Set
	End Property

	Private _dennikMD As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "DennikMD", "Denník MD")>
	<ShowInGrid()>
	Public Property DennikMD As Decimal
		Get
			Return _dennikMD
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue("DennikMD", _dennikMD, Value)
		End Set
	End Property

	Private _dennikDal As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "DennikDal", "Denník Dal")>
	<ShowInGrid()>
	Public Property DennikDal As Decimal
		Get
			Return _dennikDal
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue("DennikDal", _dennikDal, Value)
		End Set
	End Property

	Private _rozdielNetto As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "RozdielNetto", "Rozdiel netto")>
	<ShowInGrid()>
	Public Property RozdielNetto As Decimal
		Get
			Return _rozdielNetto
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue("RozdielNetto", _rozdielNetto, Value)
		End Set
	End Property

	Private _poznamka As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "Poznamka", "Poznámka")>
	<ShowInGrid()>
	Public Property Poznamka As String
		Get
			Return _poznamka
		End Get
		Set(ByVal Value As String)
			SetPropertyValue("Poznamka", _poznamka, Value)
		End Set
	End Property

	''' <summary>
	''' Rozdiel is not derived from RozdielNetto. If this setter is never called, a row keeps
	''' Rozdiel False even when RozdielNetto is non-zero.
	''' </summary>
	Private _rozdiel As Boolean
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "Rozdiel", "Rozdiel")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
	Public Property Rozdiel As Boolean
		Get
			Return _rozdiel
		End Get
		Set(ByVal Value As Boolean)
			SetPropertyValue("Rozdiel", _rozdiel, Value)
		End Set
	End Property

	''' <summary>
	''' This is one String that the class neither splits nor validates, so its content and format
	''' are whatever the filling code writes.
	''' </summary>
	Private _organizaciaKluce As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkDoklad), "EcoSunDataRes", "OrganizaciaKluce", "ID partnerov skupiny")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
	Public Property OrganizaciaKluce As String
		Get
			Return _organizaciaKluce
		End Get
		Set(ByVal Value As String)
			SetPropertyValue("OrganizaciaKluce", _organizaciaKluce, Value)
		End Set
	End Property

#End Region

End Class

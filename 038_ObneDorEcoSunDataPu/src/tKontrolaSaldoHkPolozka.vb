' Defines the non-persistent item-level row type derived from tKontrolaSaldoHkRiadok, in the same
' way as tKontrolaSaldoHkDoklad and tKontrolaSaldoHkPredkontrola. XPO maps no table to it, so
' instances live only in the session given to the constructor. Each row carries text columns, an
' Integer period, Decimal amounts (MD, Dal, Predpis, Uhrada, MdCM, DalCM) with Mena, and Guid
' links plus ZdrojTabulka and RokZdroja. Every setter goes through SetPropertyValue so bound views
' are notified. Captions resolve from EcoSunDataRes, with the last DXDisplayNameAttribute argument
' as the fallback.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data


<NonPersistent>
   <NazovTabulky("Kontrola saldokonta a HK – položky", "Kontrola saldokonta a HK – položky")>
<VisibleForReport>
Public Class tKontrolaSaldoHkPolozka
	Inherits tKontrolaSaldoHkRiadok


#Region "tKontrolaSaldoHkPolozka"


	''' <summary>
	''' Only the session is forwarded. Guid fields therefore start as Guid.Empty, Decimal and
	''' Integer fields as 0, and strings as Nothing, so an unset link reads as Guid.Empty rather
	''' than Nothing.
	''' </summary>
	Public Sub New(session As UnitOfWorkSun)
		MyBase.New(session)
	End Sub


#End Region

#Region "Properties"

       Private _skupina As String
       ''' <summary>
       ''' The caption key matches the property name. Renaming the property without updating this
       ''' key keeps the old resource entry in use.
       ''' </summary>
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Skupina", "Skupina")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
       Public Property Skupina As String
           Get
               Return _skupina
           End Get
           Set(ByVal Value As String)
               ' This setter, like every setter below, passes the property name as a literal. The
               ' literal must stay equal to the property name, because listeners receive that
               ' string on change.
               SetPropertyValue("Skupina", _skupina, Value)
           End Set
       End Property

       Private _evidencia As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Evidencia", "Evidencia")>
       <ShowInGrid()>
       Public Property Evidencia As String
           Get
               Return _evidencia
           End Get
           Set(ByVal Value As String)
               SetPropertyValue("Evidencia", _evidencia, Value)
           End Set
       End Property

       ''' <summary>
       ''' Unlike the surrounding text columns this is an Integer. It defaults to 0, so a 0 cannot
       ''' be told apart from a period that was never set.
       ''' </summary>
       Private _obdobiePodlaDatumu As Integer
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "ObdobiePodlaDatumu", "Obdobie podľa dátumu")>
       <ShowInGrid()>
       Public Property ObdobiePodlaDatumu As Integer
           Get
               Return _obdobiePodlaDatumu
           End Get
           Set(ByVal Value As Integer)
               SetPropertyValue("ObdobiePodlaDatumu", _obdobiePodlaDatumu, Value)
           End Set
       End Property

       Private _partner As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Partner", "Partner")>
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
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "VS", "VS")>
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
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Doklad", "Doklad")>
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
       ''' Datum is held as a String, so grid sorting and filtering compare text. For example, "10"
       ''' sorts before "9" regardless of calendar order.
       ''' </summary>
       Private _datum As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Datum", "Dátum")>
       <ShowInGrid()>
       Public Property Datum As String
           Get
               Return _datum
           End Get
           Set(ByVal Value As String)
               SetPropertyValue("Datum", _datum, Value)
           End Set
       End Property

       ''' <summary>
       ''' MD, Dal, Predpis and Uhrada are independent Decimal values that this class never sums or
       ''' balances. A zero may be a real zero or a value that was never assigned.
       ''' </summary>
       Private _mD As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "MD", "MD")>
       <ShowInGrid()>
       Public Property MD As Decimal
           Get
               Return _mD
           End Get
           Set(ByVal Value As Decimal)
               SetPropertyValue("MD", _mD, Value)
           End Set
       End Property

       Private _dal As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Dal", "Dal")>
       <ShowInGrid()>
       Public Property Dal As Decimal
           Get
               Return _dal
           End Get
           Set(ByVal Value As Decimal)
               SetPropertyValue("Dal", _dal, Value)
           End Set
       End Property

       Private _predpis As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Predpis", "Predpis")>
       <ShowInGrid()>
       Public Property Predpis As Decimal
           Get
               Return _predpis
           End Get
           Set(ByVal Value As Decimal)
               SetPropertyValue("Predpis", _predpis, Value)
           End Set
       End Property

       Private _uhrada As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Uhrada", "Úhrada")>
       <ShowInGrid()>
       Public Property Uhrada As Decimal
           Get
               Return _uhrada
           End Get
           Set(ByVal Value As Decimal)
               SetPropertyValue("Uhrada", _uhrada, Value)
           End Set
       End Property

       ''' <summary>
       ''' Mena is free text with no check against a list of values, and nothing in this class links
       ''' it to MdCM or DalCM.
       ''' </summary>
       Private _mena As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Mena", "Mena")>
       <ShowInGrid()>
       Public Property Mena As String
           Get
               Return _mena
           End Get
           Set(ByVal Value As String)
               SetPropertyValue("Mena", _mena, Value)
           End Set
       End Property

       ''' <summary>
       ''' MdCM and DalCM are stored apart from MD and Dal, and no conversion between the two sets
       ''' happens here.
       ''' </summary>
       Private _mdCM As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "MdCM", "MD CM")>
       <ShowInGrid()>
       Public Property MdCM As Decimal
           Get
               Return _mdCM
           End Get
           Set(ByVal Value As Decimal)
               SetPropertyValue("MdCM", _mdCM, Value)
           End Set
       End Property

       Private _dalCM As Decimal
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "DalCM", "Dal CM")>
       <ShowInGrid()>
       Public Property DalCM As Decimal
           Get
               Return _dalCM
           End Get
           Set(ByVal Value As Decimal)
               SetPropertyValue("DalCM", _dalCM, Value)
           End Set
       End Property

       Private _poznamka As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "Poznamka", "Poznámka")>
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
       ''' From here on, the Guid links together with ZdrojTabulka and RokZdroja all pass
       ''' InGrid.Defaultne_zobrazene to ShowInGrid, as Skupina does.
       ''' </summary>
       Private _polozkaOid As Guid
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "PolozkaOid", "ID položky")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
       Public Property PolozkaOid As Guid
           Get
               Return _polozkaOid
           End Get
           Set(ByVal Value As Guid)
               SetPropertyValue("PolozkaOid", _polozkaOid, Value)
           End Set
       End Property

       ''' <summary>
       ''' SaldoOid and DennikOid are separate Guids, so a row can carry one, both or neither. An
       ''' unset one holds Guid.Empty.
       ''' </summary>
       Private _saldoOid As Guid
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "SaldoOid", "ID norritec")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
       Public Property SaldoOid As Guid
           Get
               Return _saldoOid
           End Get
           Set(ByVal Value As Guid)
               SetPropertyValue("SaldoOid", _saldoOid, Value)
           End Set
       End Property

       Private _dennikOid As Guid
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "DennikOid", "ID denníka")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
       Public Property DennikOid As Guid
           Get
               Return _dennikOid
           End Get
           Set(ByVal Value As Guid)
               SetPropertyValue("DennikOid", _dennikOid, Value)
           End Set
       End Property

       ''' <summary>
       ''' ZdrojOid, ZdrojTabulka and RokZdroja are independent fields here, and no combination of
       ''' them is checked when set.
       ''' </summary>
       Private _zdrojOid As Guid
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "ZdrojOid", "ID zdroja")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
       Public Property ZdrojOid As Guid
           Get
               Return _zdrojOid
           End Get
           Set(ByVal Value As Guid)
               SetPropertyValue("ZdrojOid", _zdrojOid, Value)
           End Set
       End Property

       Private _zdrojTabulka As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "ZdrojTabulka", "Tabuľka zdroja")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
       Public Property ZdrojTabulka As String
           Get
               Return _zdrojTabulka
           End Get
           Set(ByVal Value As String)
               SetPropertyValue("ZdrojTabulka", _zdrojTabulka, Value)
           End Set
       End Property

       ''' <summary>
       ''' RokZdroja is a String rather than a number, so it holds whatever text the filling code
       ''' writes and sorts as text.
       ''' </summary>
       Private _rokZdroja As String
       <System.ComponentModel.DXDisplayNameAttribute(GetType(tKontrolaSaldoHkPolozka), "EcoSunDataRes", "RokZdroja", "Rok zdroja")>
       <ShowInGrid(InGrid.Defaultne_zobrazene)>
       Public Property RokZdroja As String
           Get
               Return _rokZdroja
           End Get
           Set(ByVal Value As String)
               SetPropertyValue("RokZdroja", _rokZdroja, Value)
           End Set
       End Property


#End Region

   End Class

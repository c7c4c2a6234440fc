' Defines the audit record that DevExpress XPO persists. Each row records when a change happened,
' who made it, which type and object it concerned, what kind of change it was, a short text, the
' full list of changed fields and a Rok value. A caller builds a row with the nine-argument
' constructor on a UnitOfWorkSun and commits that unit of work. Every setter goes through
' SetPropertyValue, so XPO tracks the change. Datum, Uzivatel, Tabulka, Zmena and ObjektOid are
' indexed.
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base

''' <summary>
''' One row per recorded change. DeferredDeletion(False) makes a delete remove the row physically
''' instead of only marking it. The class derives from XPObjectBase rather than XPObjectObneDor.
''' </summary>
<DeferredDeletion(False), Aplikacia(eAplikaciaTyp.oAplikacna)>
Public Class tAuditLog
    Inherits XPObjectBase
	''' <summary>
	''' XPO uses this constructor when it loads rows. The DirectCast means a session that is not a
	''' UnitOfWorkSun throws InvalidCastException here.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(DirectCast(session, UnitOfWorkSun))
	End Sub

	''' <summary>
	''' Chains to the session constructor first, so the object is bound to the unit of work before
	''' the setters run. No value is shortened here, so strings longer than the declared sizes (50,
	''' 100, 10, 100, 6) reach the persistence layer unchanged.
	''' </summary>
	Public Sub New(ByVal pUow As UnitOfWorkSun, ByVal pDatum As DateTime, ByVal pUzivatel As String, ByVal pTabulkaGettypeName As String, ByVal pZmenaNovyVymazAtd As String, ByVal pPopis100Znakov As String, ByVal pZmenenePoliaUnlimited As String, ByVal pObjektOid As System.Guid, ByVal pRok As String)
		Me.New(pUow)
		Me.Datum = pDatum
		Me.Uzivatel = pUzivatel
		Me.Tabulka = pTabulkaGettypeName
		Me.Zmena = pZmenaNovyVymazAtd
		Me.Popis = pPopis100Znakov
		Me.ZmenenePolia = pZmenenePoliaUnlimited
		Me.ObjektOid = pObjektOid
		Me.Rok = pRok
	End Sub
	Private _Datum As DateTime
	<DXDisplayName(GetType(tAuditLog), "FwDataRes", "Datum", "Dátum")>
	<DevExpress.Xpo.Indexed()>
	Public Property Datum As DateTime
		Get
			Return _Datum
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("Datum", _Datum, value)
		End Set
	End Property
	Private _Uzivatel As String
	<DevExpress.Xpo.Size(50), Indexed()>
	<DXDisplayName(GetType(tAuditLog), "FwDataRes", "Uzivatel", "Používateľ")>
	Public Property Uzivatel As String
		Get
			Return _Uzivatel
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Uzivatel", _Uzivatel, value)
		End Set
	End Property
	Private _Tabulka As String
	<DevExpress.Xpo.Size(100)>
	<DXDisplayName(GetType(tAuditLog), "FwDataRes", "Tabulka", "Tabuľka"), Indexed()>
	Public Property Tabulka As String
		Get
			Return _Tabulka
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Tabulka", _Tabulka, value)
		End Set
	End Property
	Private _Zmena As String
	<DevExpress.Xpo.Size(10)>
	<DXDisplayName(GetType(tAuditLog), "FwDataRes", "Zmena", "Zmena"), Indexed()>
	Public Property Zmena As String
		Get
			Return _Zmena
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Zmena", _Zmena, value)
		End Set
	End Property
	Private _Popis As String
	<DevExpress.Xpo.Size(100)>
	<DXDisplayName(GetType(tAuditLog), "FwDataRes", "Popis", "Popis")>
	Public Property Popis As String
		Get
			Return _Popis
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Popis", _Popis, value)
		End Set
	End Property

	''' <summary>
	''' Keeps the changed object's Oid as a plain Guid rather than an XPO reference, so the log row
	''' has no association to that object.
	''' </summary>
	Private _ObjektOid As System.Guid
	<Indexed()>
	Public Property ObjektOid() As System.Guid
		Get
			Return _ObjektOid
		End Get
		Set(value As System.Guid)
			SetPropertyValue(Of Guid)("ObjektOid", _ObjektOid, value)
		End Set
	End Property

	Private _zmenenePolia As String
	''' <summary>
	''' Size(-1) maps to an unlimited-length text column, unlike the 100-character Popis.
	''' </summary>
	<DevExpress.Xpo.Size(-1)>
	<DXDisplayName(GetType(tAuditLog), "FwDataRes", "ZmenenePolia", "Zmenené polia")>
	Public Property ZmenenePolia() As String
		Get
			Return _zmenenePolia
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ZmenenePolia", _zmenenePolia, value)
		End Set
	End Property

	Private _Rok As String
	''' <summary>
	''' Rok is stored as text of at most 6 characters, not as a number.
	''' </summary>
	<DevExpress.Xpo.Size(6)>
	<DXDisplayName(GetType(tAuditLog), "FwDataRes", "Rok", "Rok")>
	Public Property Rok As String
		Get
			Return _Rok
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Rok", _Rok, value)
		End Set
	End Property

End Class

' Holds one row of a payroll print work table. A row names the employment relationship and
' employee it concerns, carries a long set of Decimal wage components, owns a child item
' collection and exposes two computed helpers for reports. Each value property stores through
' SetPropertyValue, so the UnitOfWorkEcoSun tracks it like any persistent field. PeciatkaPodpis
' picks a signature image from the current user and falls back to the company stamp.
' PlatoveKategorie lazily opens a collection of salary categories on the same unit of work.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Extends the common print table tTlacak with payroll data, and the Aplikacia attribute ties it to
''' the PAM module.
''' </summary>
<NazovTabulky("Pracovná tabuľka tlače", "Pracovná tabuľka tlače")>
<Aplikacia(eAplikaciaTyp.PAM)>
Public Class tTlacakPam
  Inherits tTlacak

  ''' <summary>
  ''' The row must be created inside a UnitOfWorkEcoSun, which is passed on to tTlacak and later
  ''' commits the row's changes.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' This reference to the employment relationship has no Association attribute. XPO stores it as a
  ''' foreign key, and tPamPracovnyPomer gains no collection of print rows.
  ''' </summary>
  Private _PracovnyPomer As tPamPracovnyPomer
  ''' <summary>
  ''' Pracovný pomer
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
  Public Property PracovnyPomer As tPamPracovnyPomer
    Get
      Return _PracovnyPomer
    End Get
    Set(ByVal Value As tPamPracovnyPomer)
      SetPropertyValue("PracovnyPomer", _PracovnyPomer, Value)
    End Set
  End Property

  ''' <summary>
  ''' The employee is stored separately from PracovnyPomer, so a row can name the employee directly.
  ''' Nothing in this class checks that the two refer to the same person.
  ''' </summary>
  Private _zamestnanec As tPamKmen
  ''' <summary>
  ''' Z osobných údajov
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
  Public Property Zamestnanec() As tPamKmen
    Get
      Return _zamestnanec
    End Get
    Set(ByVal Value As tPamKmen)
      SetPropertyValue("Zamestnanec", _zamestnanec, Value)
    End Set
  End Property

  ''' <summary>
  ''' The Mxxx properties hold wage components under their code names. XPO maps each property to a
  ''' column of the same name, so renaming a property changes the table schema. The string passed to
  ''' SetPropertyValue must equal the property name, or the change notification reports a different
  ''' member.
  ''' </summary>
  Private _m002 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M002", "Základná mzda")>
  Public Property M002 As Decimal
    Get
      Return _m002
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M002", _m002, Value)
    End Set
  End Property


  ''' <summary>
  ''' This daily value is its own field rather than being derived from M002 here, so nothing in this
  ''' class keeps the two in step.
  ''' </summary>
  Private _m002Den As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M002Den", "Základná mzda za deň")>
  Public Property M002Den As Decimal
    Get
      Return _m002Den
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M002Den", _m002Den, Value)
    End Set
  End Property

  ''' <summary>
  ''' Like every Decimal component, this one stays 0 until it is set, so an unfilled row prints
  ''' zeros rather than blanks.
  ''' </summary>
  Private _m003 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M003", "Hodinová tarifa")>
  Public Property M003 As Decimal
    Get
      Return _m003
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M003", _m003, Value)
    End Set
  End Property

  Private _m005 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M005", "Osobné ohodnotenie")>
  Public Property M005 As Decimal
    Get
      Return _m005
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M005", _m005, Value)
    End Set
  End Property

  Private _m006 As Decimal
  ''' <summary>
  ''' The Saturday and Sunday increases are separate fields, M006 and M0061. Their captions mark
  ''' both as percentages rather than amounts.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M006", "Zvýšenie za sobotu v %")>
  Public Property M006 As Decimal
    Get
      Return _m006
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M006", _m006, Value)
    End Set
  End Property

  Private _m0061 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0061", "Zvýšenie za nedeľu v %")>
  Public Property M0061 As Decimal
    Get
      Return _m0061
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0061", _m0061, Value)
    End Set
  End Property

  Private _m007 As Decimal
  ''' <summary>
  ''' The captions place hourly supplements in M007 and M0072 and monthly ones in M008. No total of
  ''' them is kept in this class.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M007", "Iné hod. prípl.")>
  Public Property M007 As Decimal
    Get
      Return _m007
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M007", _m007, Value)
    End Set
  End Property

  Private _m0072 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0072", "Prémiový prípl.-hod.")>
  Public Property M0072 As Decimal
    Get
      Return _m0072
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0072", _m0072, Value)
    End Set
  End Property

  Private _m008 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M008", "Iné mesačné príplatky")>
  Public Property M008 As Decimal
    Get
      Return _m008
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M008", _m008, Value)
    End Set
  End Property

  Private _m011 As Decimal
  ''' <summary>
  ''' M011 and M012 pair a premium amount with a premium percentage, the same way M005 and M045 do
  ''' for personal evaluation. Neither value in either pair is computed from the other here.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M011", "Prémie")>
  Public Property M011 As Decimal
    Get
      Return _m011
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M011", _m011, Value)
    End Set
  End Property

  Private _m012 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M012", "Prémie v %")>
  Public Property M012 As Decimal
    Get
      Return _m012
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M012", _m012, Value)
    End Set
  End Property

  Private _m0_3296 As Decimal
  ''' <summary>
  ''' The underscore in M0_3296 is part of both the property name and the column name.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0_3296", "Odmena majstra v %")>
  Public Property M0_3296 As Decimal
    Get
      Return _m0_3296
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0_3296", _m0_3296, Value)
    End Set
  End Property

  Private _m0160 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0160", "Prípl.za vedenie mot.voz.")>
  Public Property M0160 As Decimal
    Get
      Return _m0160
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0160", _m0160, Value)
    End Set
  End Property

  Private _m0177 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0177", "Odmena spoločník")>
  Public Property M0177 As Decimal
    Get
      Return _m0177
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0177", _m0177, Value)
    End Set
  End Property

  Private _m0187 As Decimal
  ''' <summary>
  ''' Monthly and hourly variants are separate properties, each with its own column: M0187 and
  ''' M0187S here, and M0787 and M0787H further down.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0187", "DoPČ/DoBPŠ - mes.odmena")>
  Public Property M0187 As Decimal
    Get
      Return _m0187
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0187", _m0187, Value)
    End Set
  End Property


  Private _m0187S As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0187S", "DoPČ/DoBPŠ - hod.odmena")>
  Public Property M0187S As Decimal
    Get
      Return _m0187S
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0187S", _m0187S, Value)
    End Set
  End Property


  Private _m02177 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M02177", "Odmena konateľ")>
  Public Property M02177 As Decimal
    Get
      Return _m02177
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M02177", _m02177, Value)
    End Set
  End Property

  Private _m027 As Decimal
  ''' <summary>
  ''' Like the other components, the advance is a stored value only, and no deduction from other
  ''' fields happens in this class.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M027", "Riadna záloha")>
  Public Property M027 As Decimal
    Get
      Return _m027
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M027", _m027, Value)
    End Set
  End Property


  Private _m02_20115 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M02_0116", "Dochádz. prémia sadzba/deň")>
  Public Property M02_20115 As Decimal
    Get
      Return _m02_20115
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M02_20115", _m02_20115, Value)
    End Set
  End Property

  Private _m02_0116 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M02_20115", "Prítom. prémia sadzba/deň")>
  Public Property M02_0116 As Decimal
    Get
      Return _m02_0116
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M02_0116", _m02_0116, Value)
    End Set
  End Property

  Private _m045 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M045", "Osobné ohodnotenie v %")>
  Public Property M045 As Decimal
    Get
      Return _m045
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M045", _m045, Value)
    End Set
  End Property

  Private _m062 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M062", "Príplatok za riadenie")>
  Public Property M062 As Decimal
    Get
      Return _m062
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M062", _m062, Value)
    End Set
  End Property


  Private _m063 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M063", "Príplatok za nepodnikanie")>
  Public Property M063 As Decimal
    Get
      Return _m063
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M063", _m063, Value)
    End Set
  End Property

  Private _m064 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M064", "Osobitný príplatok")>
  Public Property M064 As Decimal
    Get
      Return _m064
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M064", _m064, Value)
    End Set
  End Property

  Private _m0787 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0787", "Zákl.mes.odmena OV")>
  Public Property M0787 As Decimal
    Get
      Return _m0787
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0787", _m0787, Value)
    End Set
  End Property

  Private _m0787H As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M0787H", "Zákl.hod.odmena OV")>
  Public Property M0787H As Decimal
    Get
      Return _m0787H
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M0787H", _m0787H, Value)
    End Set
  End Property

  Private _m090 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M090", "Podnikové štipendium")>
  Public Property M090 As Decimal
    Get
      Return _m090
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M090", _m090, Value)
    End Set
  End Property


  Private _m092 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M092", "Odmena za prácu - duálne vzdelávanie")>
  Public Property M092 As Decimal
    Get
      Return _m092
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M092", _m092, Value)
    End Set
  End Property

  ''' <summary>
  ''' From here on, components use an M1_ or M2_ prefix instead of M0, and that prefix is part of
  ''' each stored name.
  ''' </summary>
  Private _m1_002 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_002", "Osobný plat")>
  Public Property M1_002 As Decimal
    Get
      Return _m1_002
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_002", _m1_002, Value)
    End Set
  End Property

  Private _m1_009 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_009", "Príplatok-triedny učiteľ")>
  Public Property M1_009 As Decimal
    Get
      Return _m1_009
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_009", _m1_009, Value)
    End Set
  End Property

  Private _m1_010 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_010", "Zvýšenie tarifného platu")>
  Public Property M1_010 As Decimal
    Get
      Return _m1_010
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_010", _m1_010, Value)
    End Set
  End Property

  Private _m1_011 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_011", "Príplatok uvádzajúceho PZ a OZ")>
  Public Property M1_011 As Decimal
    Get
      Return _m1_011
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_011", _m1_011, Value)
    End Set
  End Property

  Private _m1_012 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_012", "Príplatok kreditový")>
  Public Property M1_012 As Decimal
    Get
      Return _m1_012
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_012", _m1_012, Value)
    End Set
  End Property

  Private _m1_013 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_013", "Vyrovnanie funkčného platu")>
  Public Property M1_013 As Decimal
    Get
      Return _m1_013
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_013", _m1_013, Value)
    End Set
  End Property

  Private _m1_029 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_029", "Odmena z funkčného platu")>
  Public Property M1_029 As Decimal
    Get
      Return _m1_029
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_029", _m1_029, Value)
    End Set
  End Property

  Private _m1_0501 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_0501", "Pohyblivá zložka")>
  Public Property M1_0501 As Decimal
    Get
      Return _m1_0501
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_0501", _m1_0501, Value)
    End Set
  End Property

  Private _m1_091 As Decimal
  ''' <summary>
  ''' This is the last M1_ component, and only M2_091 follows with the M2_ prefix.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M1_091", "Prípl.sťaž a zdr.škod.pr.")>
  Public Property M1_091 As Decimal
    Get
      Return _m1_091
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M1_091", _m1_091, Value)
    End Set
  End Property


  Private _m2_091 As Decimal
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "M2_091", "Odmena na zmluvu")>
  Public Property M2_091 As Decimal
    Get
      Return _m2_091
    End Get
    Set(ByVal Value As Decimal)
      SetPropertyValue("M2_091", _m2_091, Value)
    End Set
  End Property

  ''' <summary>
  ''' This read-only property is computed on every read and not stored. MemberDesignTimeVisibility
  ''' lists it in the report designer's field list.
  ''' </summary>
  <MemberDesignTimeVisibility(True)>
  <VisibleForReport>
  Public ReadOnly Property PeciatkaPodpis As Byte()
    Get
      ' In the web application the getter returns Nothing, so a report bound to this image shows
      ' no picture there.
      If Not oAplikaciaData.SpolocneAppData.JeWebApp Then
        ' In the desktop application, the current user's own signature image is used when a user
        ' is logged in and has one.
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing AndAlso oAplikaciaData.AktualnyUzivatel.PodpisObrazok IsNot Nothing Then
          Return oAplikaciaData.AktualnyUzivatel.PodpisObrazok
        End If
        ' Otherwise the getter falls back to the company stamp from global settings. The
        ' DirectCast requires oAplikaciaData to be an AplikaciaDataEcosun and throws
        ' InvalidCastException otherwise.
        Return DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PeciatkaFirmy
      End If
      Return Nothing
    End Get
  End Property

  ''' <summary>
  ''' Aggregated makes the child items part of this row, so XPO deletes them together with it. The
  ''' association name must match the one declared on tTlacakPamPolozky.
  ''' </summary>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "Polozky", "Podpoložky")>
  <Association("TlacakPam-TlacakPamPol", GetType(tTlacakPamPolozky)), Aggregated>
  Public ReadOnly Property Polozky As XPCollectionSun
    Get
      ' GetCollection returns the XPO collection for this association, and the cast requires it to
      ' be an XPCollectionSun.
      Return DirectCast(GetCollection("Polozky"), XPCollectionSun)
    End Get
  End Property

  ''' <summary>
  ''' The collection is cached per instance after first use, so every later read returns the same
  ''' object instead of querying again.
  ''' </summary>
  Private _platoveKategorie As XPCollectionSun(Of tPamPlatovaKategoria)
  <VisibleForReport>
  <MemberDesignTimeVisibility(True)>
  <DXDisplayName(GetType(tTlacakPam), "EcoSunDataRes", "PlatoveKategorie", "Platové kategórie")>
  Public ReadOnly Property PlatoveKategorie As XPCollectionSun(Of tPamPlatovaKategoria)
    Get
      If _platoveKategorie Is Nothing Then
        ' The collection is built on this object's Uow with no filter, so it covers every
        ' tPamPlatovaKategoria that unit of work loads, not only categories tied to this row.
        _platoveKategorie = New XPCollectionSun(Of tPamPlatovaKategoria)(Uow)
      End If
      Return _platoveKategorie
    End Get
  End Property

End Class

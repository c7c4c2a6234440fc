' Defines the XPO persistent classes for the tables named in NazovTabulkyAttribute, plus a
' validator for monitor records, an initialization hook and two enums. Each persistent class is
' built on a UnitOfWorkEcoSun session and routes every property write through SetPropertyValue, so
' XPO records the change for the next commit. tEswTypus owns its tEswNumerus rows through the
' aggregated "Typus-Nume" association, and XPO keeps both ends of it in step. Every tEswMonitor
' creates and registers its own tEswMonitorValidator when it is constructed, and that validator's
' one rule reads the record's Typ to choose an error kind and a message.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Class attributes mark the record as belonging to ecoSun, as a code-list table, and give the
''' table name used for both of the name arguments.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.ecoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulkyAttribute("EswTypus", "EswTypus")>
Public Class tEswTypus
  Inherits XPObjectObneDor

  ''' <summary>
  ''' Shared fields belong to the class, not to a row, so a value assigned here applies to every
  ''' tEswTypus; NonPersistent also keeps XPO from mapping them to columns.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type
  <NonPersistent>
  Public Shared GridForm As Type
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _Datum As DateTime
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "Datum", "Dátum")>
  Public Property Datum As DateTime
    Get
      Return _Datum
    End Get
    Set(ByVal value As DateTime)
      ' SetPropertyValue assigns the backing field and raises the change notification, which lets
      ' the session see the object as modified; writing _Datum directly would bypass that
      ' tracking.
      SetPropertyValue(NameOf(Datum), _Datum, value)
    End Set
  End Property

  Private _IWE As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "IWE", "WEEK")>
  Public Property IWE As Integer
    Get
      Return _IWE
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(IWE), _IWE, value)
    End Set
  End Property

  Private _ID As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "ID", "ID")>
  Public Property ID As Integer
    Get
      Return _ID
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(ID), _ID, value)
    End Set
  End Property

  Private _TAH As String
  ''' <summary>
  ''' The column is limited to one character, so a longer TAH value will not fit in the table.
  ''' </summary>
  <Size(1)>
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "TAH", "TAH")>
  Public Property TAH As String
    Get
      Return _TAH
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(TAH), _TAH, value)
    End Set
  End Property

  ''' <summary>
  ''' C_1 through C_7 are seven separate integer columns rather than an array, so adding another one
  ''' takes its own field, property and DXDisplayName key.
  ''' </summary>
  Private _c_1 As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "C_1", "C_1")>
  Public Property C_1 As Integer
    Get
      Return _c_1
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(C_1), _c_1, value)
    End Set
  End Property

  Private _c_2 As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "C_2", "C_2")>
  Public Property C_2 As Integer
    Get
      Return _c_2
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(C_2), _c_2, value)
    End Set
  End Property

  Private _c_3 As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "C_3", "C_3")>
  Public Property C_3 As Integer
    Get
      Return _c_3
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(C_3), _c_3, value)
    End Set
  End Property

  Private _c_4 As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "C_4", "C_4")>
  Public Property C_4 As Integer
    Get
      Return _c_4
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(C_4), _c_4, value)
    End Set
  End Property

  Private _c_5 As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "C_5", "C_5")>
  Public Property C_5 As Integer
    Get
      Return _c_5
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(C_5), _c_5, value)
    End Set
  End Property

  Private _c_6 As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "C_6", "C_6")>
  Public Property C_6 As Integer
    Get
      Return _c_6
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(C_6), _c_6, value)
    End Set
  End Property

  Private _c_7 As Integer
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "C_7", "C_7")>
  Public Property C_7 As Integer
    Get
      Return _c_7
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(C_7), _c_7, value)
    End Set
  End Property

  Private _listNum As String
  ''' <summary>
  ''' Size(40) limits the ListNum column to 40 characters instead of the XPO default length.
  ''' </summary>
  <Size(40)>
  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "ListNum", "ListNum")>
  Public Property ListNum As String
    Get
      Return _listNum
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(ListNum), _listNum, value)
    End Set
  End Property

  ''' <summary>
  ''' The association name must match the one on tEswNumerus.Typus exactly, because XPO pairs the
  ''' two ends by that string. Aggregated means that deleting a tEswTypus also deletes its
  ''' tEswNumerus children.
  ''' </summary>
  <Aggregated, Association("Typus-Nume", GetType(tEswNumerus))>
  Public ReadOnly Property Numerus As XPCollectionSun
    Get
      Return GetCollection(NameOf(Numerus))
    End Get
  End Property

  <DXDisplayName(GetType(tEswTypus), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString As String
    Get
      ' Returns an empty string, so no field of this record feeds into LogString.
      Return ""
    End Get
  End Property

End Class

''' <summary>
''' Child rows of tEswTypus. Each one points back to its parent through Typus and carries its own
''' date and TAH value.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.ecoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulkyAttribute("EswNumerus", "EswNumerus")>
Public Class tEswNumerus
  Inherits XPObjectObneDor

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _Typus As tEswTypus
  ''' <summary>
  ''' This is the reference end of "Typus-Nume". Assigning Typus adds the row to that parent's
  ''' Numerus collection, and assigning Nothing removes it.
  ''' </summary>
  <Association("Typus-Nume")>
  Public Property Typus As tEswTypus
    Get
      Return _Typus
    End Get
    Set(ByVal value As tEswTypus)
      SetPropertyValue(NameOf(Typus), _Typus, value)
    End Set
  End Property

  Private _C_00 As Integer
  <DXDisplayName(GetType(tEswNumerus), "EcoSunDataRes", "C_00", "C_00")>
  Public Property C_00 As Integer
    Get
      Return _C_00
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(C_00), _C_00, value)
    End Set
  End Property

  Private _Datum As DateTime
  <DXDisplayName(GetType(tEswNumerus), "EcoSunDataRes", "Datum", "Dátum")>
  Public Property Datum As DateTime
    Get
      Return _Datum
    End Get
    Set(ByVal value As DateTime)
      SetPropertyValue(NameOf(Datum), _Datum, value)
    End Set
  End Property

  Private _TAH As String
  <Size(1)>
  <DXDisplayName(GetType(tEswNumerus), "EcoSunDataRes", "TAH", "TAH")>
  Public Property TAH As String
    Get
      Return _TAH
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(TAH), _TAH, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswNumerus), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return ""
    End Get
  End Property

End Class
''' <summary>
''' Validator for tEswMonitor records. It holds the application data and, during Init, registers one
''' rule keyed to the Typ property.
''' </summary>
Friend Class tEswMonitorValidator
  Inherits ValidatorBase
  Public Class ValidaciaTypOdpovede
    Inherits ValidacnePravidlo

    ''' <summary>
    ''' Resets the rule to a Warning with an empty message. Validacia calls this first so that a
    ''' User1 or User2 result left by an earlier call on the same rule instance does not carry over.
    ''' </summary>
    Public Overrides Sub NastavDefaultChybu()
      Sprava = ""
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
    End Sub

    Public Sub New()
      MyBase.New()

      ' Ties the rule to the Typ property, so its result is reported against that field.
      PropertyName = NameOf(tEswMonitor.Typ)

    End Sub
    ''' <summary>
    ''' Maps the record's Typ to an error kind and message. Aktualizacia (0) yields User1 with
    ''' message "Aktualizacia", and Chyba (1) yields User2 with "Chyba"; any other value keeps the
    ''' default empty Warning.
    ''' </summary>
    Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
      NastavDefaultChybu()

      ' The cast throws if the object passed in is not a tEswMonitor, so the rule is only meant
      ' for validators attached to monitor records.
      Dim Item As tEswMonitor = CType(BussinessObjekt, tEswMonitor)


      If Item.Typ = eTypZaznam.Aktualizacia Then
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User1
        Me.Sprava = eTypZaznam.Aktualizacia.ToString()
      ElseIf Item.Typ = eTypZaznam.Chyba Then
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User2
        Me.Sprava = eTypZaznam.Chyba.ToString()
      End If

      ' Every path returns False, so the only thing that differs between records is the TypChyby
      ' and Sprava set above.
      Return False
    End Function
  End Class

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)

    ' Stores the application data in the inherited oAplikaciaData field, which the constructor
    ' does nothing else with.
    oAplikaciaData = lAplikaciaData

  End Sub

  Public Overrides Sub Init()
    MyBase.Init()

    ' MyBase.Init runs first, and the rule is added to this validator afterwards.
    PridajPravidlo(New ValidaciaTypOdpovede(), Me)

  End Sub
End Class

''' <summary>
''' DeferredDeletion(False) makes XPO delete rows physically instead of marking them as deleted, so
''' a removed monitor record cannot be restored from the table.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.ecoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<DeferredDeletion(False)>
<NazovTabulkyAttribute("EswMonitor", "EswMonitor")>
Public Class tEswMonitor
  Inherits XPObjectObneDor

  <NonPersistent>
  Public Shared EditForm As Type
  <NonPersistent>
  Public Shared GridForm As Type
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)

    ' A new validator is created for each monitor instance from the session's application data,
    ' registered through ValidatorGlobal.PridajValidator, and the returned validator is attached
    ' with InitValidator. This has to happen after MyBase.New, which sets up the session.
    Dim VB As ValidatorBase = ValidatorGlobal.PridajValidator(New tEswMonitorValidator(session.AplikaciaData))
    InitValidator(VB)

  End Sub

  ''' <summary>
  ''' Indexed creates a database index on the column, which speeds up filtering and sorting by time;
  ''' IP, Verzia, Typ and AplikaciaTyp are indexed the same way.
  ''' </summary>
  Private _DatumCas As Date
  <DXDisplayName(GetType(tEswMonitor), "EcoSunDataRes", "DatumCas", "Dátum/čas")>
  <DevExpress.Xpo.Indexed()>
  Public Property DatumCas() As Date
    Get
      Return _DatumCas
    End Get
    Set(ByVal value As Date)
      SetPropertyValue(NameOf(DatumCas), _DatumCas, value)
    End Set
  End Property

  Private _IP As String
  <DXDisplayName(GetType(tEswMonitor), "EcoSunDataRes", "IP", "IP")>
  <DevExpress.Xpo.Indexed()>
  Public Property [IP]() As [String]
    Get
      Return _IP
    End Get
    Set(ByVal value As [String])
      SetPropertyValue(NameOf(IP), _IP, value)
    End Set
  End Property

  Private _verzia As String
  <DXDisplayName(GetType(tEswMonitor), "EcoSunDataRes", "Verzia", "Verzia")>
  <DevExpress.Xpo.Indexed()>
  Public Property Verzia() As [String]
    Get
      Return _verzia
    End Get
    Set(ByVal value As [String])
      SetPropertyValue(NameOf(Verzia), _verzia, value)
    End Set
  End Property

  ''' <summary>
  ''' Typ drives the validator rule. A new record's field defaults to 0, so it starts as
  ''' Aktualizacia until it is set.
  ''' </summary>
  Private _typ As eTypZaznam
  <DXDisplayName(GetType(tEswMonitor), "EcoSunDataRes", "Typ", "Typ")>
  <DevExpress.Xpo.Indexed()>
  Public Property Typ() As eTypZaznam
    Get
      Return _typ
    End Get
    Set(ByVal value As eTypZaznam)
      SetPropertyValue(NameOf(Typ), _typ, value)
    End Set
  End Property

  Private _chyba1 As String
  ''' <summary>
  ''' Unlimited size maps Chyba1 and Chyba2 to unbounded text columns, so long error texts are
  ''' stored without being cut off.
  ''' </summary>
  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tEswMonitor), "EcoSunDataRes", "Chyba1", "Chyba 1")>
  Public Property Chyba1() As [String]
    Get
      Return _chyba1
    End Get
    Set(ByVal value As [String])
      SetPropertyValue(NameOf(Chyba1), _chyba1, value)
    End Set
  End Property

  Private _chyba2 As String
  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tEswMonitor), "EcoSunDataRes", "Chyba2", "Chyba 2")>
  Public Property Chyba2() As [String]
    Get
      Return _chyba2
    End Get
    Set(ByVal value As [String])
      SetPropertyValue(NameOf(Chyba2), _chyba2, value)
    End Set
  End Property

  Private _aplikaciaTyp As eAplikaciaTyp
  <DXDisplayName(GetType(tEswMonitor), "EcoSunDataRes", "AplikaciaTyp", "Aplikácia typ")>
  <DevExpress.Xpo.Indexed()>
  Public Property AplikaciaTyp() As eAplikaciaTyp
    Get
      Return _aplikaciaTyp
    End Get
    Set(ByVal value As eAplikaciaTyp)
      SetPropertyValue(NameOf(AplikaciaTyp), _aplikaciaTyp, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return ""
    End Get
  End Property


End Class
''' <summary>
''' One row per entry in the EswWebLogDemo table, holding contact data, page, IP and application.
''' Only Datum carries a ShowInGrid attribute.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.ecoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulkyAttribute("EswWebLogDemo", "EswWebLogDemo")>
Public Class tEswWebLogDemo
  Inherits XPObjectObneDor

  <NonPersistent>
  Public Shared EditForm As Type
  <NonPersistent>
  Public Shared GridForm As Type
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _datum As DateTime
  ''' <summary>
  ''' Marks Datum as shown in the grid; the other properties here have no ShowInGrid attribute.
  ''' </summary>
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Datum", "Dátum")>
  <ShowInGrid(InGrid.Visible)>
  Public Property Datum() As DateTime
    Get
      Return _datum
    End Get
    Set(ByVal value As DateTime)
      SetPropertyValue(NameOf(Datum), _datum, value)
    End Set
  End Property

  ''' <summary>
  ''' String properties without a Size attribute get XPO's default column length, unlike the limited
  ''' or unlimited columns on the other classes.
  ''' </summary>
  Private _meno As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Meno", "Meno")>
  Public Property Meno() As String
    Get
      Return _meno
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Meno), _meno, value)
    End Set
  End Property

  Private _firma As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Firma", "Firma")>
  Public Property Firma() As String
    Get
      Return _firma
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Firma), _firma, value)
    End Set
  End Property

  Private _mesto As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Mesto", "Mesto")>
  Public Property Mesto() As String
    Get
      Return _mesto
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Mesto), _mesto, value)
    End Set
  End Property

  Private _mail As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Mail", "Mail")>
  Public Property Mail() As String
    Get
      Return _mail
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Mail), _mail, value)
    End Set
  End Property

  Private _telefon As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Telefon", "Telefón")>
  Public Property Telefon() As String
    Get
      Return _telefon
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Telefon), _telefon, value)
    End Set
  End Property

  Private _suhlas As Boolean
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Suhlas", "Súhlas")>
  Public Property Suhlas() As Boolean
    Get
      Return _suhlas
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue(NameOf(Suhlas), _suhlas, value)
    End Set
  End Property

  Private _sid As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Sid", "Sid")>
  Public Property Sid() As String
    Get
      Return _sid
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Sid), _sid, value)
    End Set
  End Property

  Private _stranka As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Stranka", "Stránka")>
  Public Property Stranka() As String
    Get
      Return _stranka
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Stranka), _stranka, value)
    End Set
  End Property

  Private _ip As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "IP", "IP")>
  Public Property IP() As String
    Get
      Return _ip
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(IP), _ip, value)
    End Set
  End Property

  Private _download As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Download", "Download")>
  Public Property Download() As String
    Get
      Return _download
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Download), _download, value)
    End Set
  End Property

  Private _aplikacia As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Aplikacia", "Aplikácia")>
  Public Property Aplikacia() As String
    Get
      Return _aplikacia
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Aplikacia), _aplikacia, value)
    End Set
  End Property

  Private _uid As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Uid", "Uid")>
  Public Property Uid() As String
    Get
      Return _uid
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Uid), _uid, value)
    End Set
  End Property

  Private _referer As String
  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "Referer", "Referer")>
  Public Property Referer() As String
    Get
      Return _referer
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Referer), _referer, value)
    End Set
  End Property

  <DXDisplayName(GetType(tEswWebLogDemo), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString As String
    Get
      ' LogString returns the Aplikacia value, and it is Nothing while that property is unset.
      Return Aplikacia
    End Get
  End Property
End Class
Public Class InicializaciaEsw

  ''' <summary>
  ''' Called with the application data and a yearly-conversion mode.
  ''' </summary>
  Public Shared Sub VytvorData(ByVal lAplikaciaData As AplikaciaData, ByVal lenRocne As eRocneKonverzie)

    ' Exits at once unless lenRocne is eRocneKonverzie.Nie, and the body has no statements after
    ' this guard.
    If lenRocne <> eRocneKonverzie.Nie Then
      Exit Sub
    End If

  End Sub

End Class

''' <summary>
''' Phase values are spaced by ten, and sub-states such as 1021 and 1051 sit between their
''' neighbours, so the phases sort in numeric order.
''' </summary>
Public Enum eLHostingDemoFaza
  Prijata = 1000
  OdosielaSaWebhook = 1010
  CakaNaParticipanta = 1020
  VyziadujeKontroluWebhooku = 1021
  VyziadanieAktivacie = 1030
  CakaNaAktivaciu = 1040
  VytvaranieKlienta = 1050
  VyziadujeOverenieKlienta = 1051
  ObnovaSecretu = 1060
  OvereniePovereni = 1090
  PripravenePoverenia = 1100
  Vybavena = 1150
  ' The same phases under the names the request panel (027 uPanelGridEFakturaDemoRegistracia) gives them; the
  ' number in each name is the phase's value.
  <Global.System.ComponentModel.Browsable(False)> ZistujeSaKlient_1000 = Prijata
  ''' <summary>
  ''' Every alias has the same value as its primary member, so comparisons treat the two names as
  ''' equal. Browsable(False) hides the aliases from designers and property grids, and ToString on
  ''' such a value is not guaranteed to return either particular name.
  ''' </summary>
  <Global.System.ComponentModel.Browsable(False)> KontaktCakanie_1020 = CakaNaParticipanta
  <Global.System.ComponentModel.Browsable(False)> KontaktBezAdresat_1021 = VyziadujeKontroluWebhooku
  <Global.System.ComponentModel.Browsable(False)> NaOpakovanie_1040 = CakaNaAktivaciu
  <Global.System.ComponentModel.Browsable(False)> ChybaWebhook_1051 = VyziadujeOverenieKlienta
  <Global.System.ComponentModel.Browsable(False)> PripravujeSaNotifikacia_1100 = PripravenePoverenia
  <Global.System.ComponentModel.Browsable(False)> PovolenieNastavene_1150 = Vybavena
End Enum

''' <summary>
''' Kind of a monitor record. The validator maps 0 to User1 and 1 to User2, and 0 is the default for
''' a new record.
''' </summary>
Public Enum eTypZaznam
  Aktualizacia = 0
  Chyba = 1
End Enum

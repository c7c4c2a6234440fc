' Persists one bank account through XPO, linked to an organization or to a person and pointing at
' a tBankovyUstav row for the bank. Most values are stored strings, while CelyUcet, CeleCisloUctu,
' BankaUcet, IBANNazov and NeplatnyUcet are computed from stored fields by XPO alias expressions.
' The IBAN drives several other fields: NaplnPoliaPodlaIBAN splits it into bank, prefix and
' number. On saving, FormatujIBAN strips its spaces and rebuilds IBANformat, and an empty bank
' code or SWIFT is copied from the bank. Setting the organization or person makes this account
' that owner's main account if it has none, and saving an account of the own organization triggers
' a reload of that organization.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Bankový účet", "Bankové účty")>
<Aplikacia(eAplikaciaTyp.Apl_EvidenciaBankoveUcty)>
<Aplikacia(eAplikaciaTyp.Apl_Obchodna)>
<Aplikacia(eAplikaciaTyp.Apl_EvidenciaPracovnikov)>
<ZachovatPriCisteni(eZachovat.ZachovatNavzdy)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.ObjednavkovyCiselnik)>
Public Class tBankovyUcet
    Inherits XpoEcoSun
#Region "Nested Fields class"
    ''' <summary>
    ''' Typed criteria paths: each property wraps a member name, passed through GetNestedName, in an
    ''' OperandProperty, so queries can name this class's members, also when reached through a
    ''' reference, without string literals.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Kontakt() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Kontakt"))
            End Get
        End Property
        Public ReadOnly Property Organizacia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Organizacia"))
            End Get
        End Property
        Public ReadOnly Property KodBanky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("KodBanky"))
            End Get
        End Property
        Public ReadOnly Property VfpIdUctu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VfpIdUctu"))
            End Get
        End Property
        Public ReadOnly Property PredCisloUctu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PredCisloUctu"))
            End Get
        End Property
        Public ReadOnly Property CisloUctu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("CisloUctu"))
            End Get
        End Property
        Public ReadOnly Property Popis() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Popis"))
            End Get
        End Property
        Public ReadOnly Property IBAN() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("IBAN"))
            End Get
        End Property
        Public ReadOnly Property BankUstav() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("BankUstav"))
            End Get
        End Property
        Public ReadOnly Property CelyUcet() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("CelyUcet"))
            End Get
        End Property
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class

#End Region

    ''' <summary>
    ''' Shared and not stored; nothing in this class assigns EditForm or GridForm, they only hold
    ''' form types for the class.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Each new instance registers a fresh tBankovyUcetValidator built from the session's
    ''' application data and binds it with InitValidator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tBankovyUcetValidator(session.AplikaciaData))
        InitValidator(lValidator)
    End Sub

    ''' <summary>
    ''' Filled from BankUstav.Kod by OnSaving only when empty, but overwritten unconditionally by
    ''' NaplnPoliaPodlaIBAN.
    ''' </summary>
    <Size(10)>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "Pro_tBankovyUcet_KodBanky_KodBanky_Caption", "Kód banky")>
    Public Property KodBanky As String
        Get
            Return _kodBanky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KodBanky", _kodBanky, value)
        End Set
    End Property

    <Size(5)>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "Pro_tBankovyUcet_KodPobocky_KodPobocky_Caption", "Kód pobočky")>
    Public Property KodPobocky As String
        Get
            Return _kodPobocky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KodPobocky", _kodPobocky, value)
        End Set
    End Property

    ''' <summary>
    ''' Same fill rules as KodBanky, but taken from BankUstav.SWIFT; eleven characters is the length
    ''' of a full BIC.
    ''' </summary>
    <Size(11)>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "SWIFT_BIC", "SWIFT kód BIC")>
    Public Property Swift As String
        Get
            Return _swift
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Swift", _swift, value)
        End Set
    End Property

    ''' <summary>
    ''' Account prefix; the aliases below show it only when it contains a digit 1 to 9, so an
    ''' all-zero prefix such as 000000 is dropped from the display.
    ''' </summary>
    <ShowInGrid(false)>
    <Size(6)>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "PredCisloUctu", "Predčíslie účetu")>
    Public Property PredCisloUctu As String
        Get
            Return _PredCisloUctu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PredCisloUctu", _PredCisloUctu, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed for lookups and returned as LogString; NaplnPoliaPodlaIBAN cuts it from fixed IBAN
    ''' positions.
    ''' </summary>
    <ShowInGrid(false)>
    <IndexedAttribute()>
    <Size(34)>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "CisloUctu", "Bankový účet")>
    Public Property CisloUctu As String
        Get
            Return _CisloUctu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloUctu", _CisloUctu, value)
        End Set
    End Property

    <Size(25)>
    <Obsolete>
    <ShowInGrid>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "Pro_tBankovyUcet_IbanCisloUctu_IBANCisloUctuNepouzivat_Caption", "IBAN číslo účtu - nepoužívať")>
    Public Property IbanCisloUctu As String
        Get
            Return _IbanCisloUctu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloUctu", _IbanCisloUctu, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed; after a save it holds no plain spaces, because OnSaving runs FormatujIBAN whenever
    ''' it is not empty.
    ''' </summary>
    <Size(39)>
    <ShowInGrid(false)>
    <IndexedAttribute()>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "IBAN", "IBAN")>
    Public Property IBAN As String
        Get
            Return _Iban
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("IBAN", _Iban, value)
        End Set
    End Property

    ''' <summary>
    ''' Display copy derived from IBAN by FormatujIBAN; a value typed here directly is replaced at
    ''' the next save when IBAN is not empty.
    ''' </summary>
    <ShowInGrid(false)>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "IBANformat", "IBAN formátovaný")>
    Public Property IBANformat As String
        Get
            Return _iBANformat
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("IBANformat", _iBANformat, value)
        End Set
    End Property

    <ShowInGrid(false)>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "Popis", "Popis účtu")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "NazovBankovehoUctu", "Názov bankového účtu")>
    <ShowInGrid(false)>
    <Size(100)>
    Public Property NazovBankovehoUctu As String
        Get
            Return _nazovBankovehoUctu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NazovBankovehoUctu", _nazovBankovehoUctu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "Neplatny", "Účet je neplatný")>
    <ShowInGrid(false)>
    Public Property Neplatny As Boolean
        Get
            Return _neplatny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Neplatny", _neplatny, value)
        End Set
    End Property

    ''' <summary>
    ''' Evaluates to ' N ' when Neplatny is true and to an empty string when it is false or null,
    ''' giving a short marker column for grids.
    ''' </summary>
    <PersistentAlias("iif(IsNull(Neplatny),'',iif(Neplatny=false,'',' N '))")>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "NeplatnyUcet", "Neplatný")>
    <ShowInGrid>
    Public ReadOnly Property NeplatnyUcet As String
        Get
            Return CStr(EvaluateAlias("NeplatnyUcet"))
        End Get
    End Property

    ''' <summary>
    ''' Joins prefix, number and bank code: prefix 19, number 123456 and bank code 1234 give '19 -
    ''' 123456 / 1234', while prefix 000000 gives '123456 / 1234'. Without a number the slash is
    ''' left out too, and a missing bank adds nothing.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(PredCisloUctu),'',iif(PredCisloUctu LIKE '%[1-9]%',Concat(trim(PredCisloUctu),' - '),'')),iif(IsNullOrEmpty(CisloUctu),'',trim(CisloUctu)),iif(IsNullOrEmpty(CisloUctu),'',' / '),iif(IsNullOrEmpty(BankUstav.Kod),'',trim(BankUstav.Kod))))")>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "CelyUcet", "Celý účet")>
    <ShowInGrid>
    Public ReadOnly Property CelyUcet As String
        Get
            Return CStr(EvaluateAlias("CelyUcet"))
        End Get
    End Property

    ''' <summary>
    ''' Same prefix rule as CelyUcet but without the bank code, and an empty number becomes '?':
    ''' prefix 19 with no number gives '19 - ?'.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(PredCisloUctu),'',iif(PredCisloUctu LIKE '%[1-9]%',Concat(trim(PredCisloUctu),' - '),'')),iif(IsNullOrEmpty(CisloUctu),'?',trim(CisloUctu))))")>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "CeleCisloUctu", "Cele číslo účtu")>
    <ShowInGrid>
    Public ReadOnly Property CeleCisloUctu As String
        Get
            Return CStr(EvaluateAlias("CeleCisloUctu"))
        End Get
    End Property

    ''' <summary>
    ''' Decimal id kept among the system fields; this class only stores it and uses it in no logic.
    ''' </summary>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "VfpIdUctu", "VfpIdUctu")>
    <GroupField("Systémové polia")>
    Public Property VfpIdUctu As Decimal
        Get
            Return _VfpIdUctu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VfpIdUctu", _VfpIdUctu, value)
        End Set
    End Property

    ''' <summary>
    ''' Bank name, ' - ' and the account number, with no trimming or empty checks of its own.
    ''' </summary>
    <PersistentAlias("Concat(BankUstav.Nazov,' - ',CisloUctu)")>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "BankaUcet", "Banka a účet")>
    <ShowInGrid>
    Public ReadOnly Property BankaUcet As String
        Get
            Return CStr(EvaluateAlias("BankaUcet"))
        End Get
    End Property

    ''' <summary>
    ''' IBANformat followed by the bank name in parentheses, or by a single space when there is no
    ''' bank or the bank has no name.
    ''' </summary>
    <PersistentAlias("Concat(IBANformat,iif(isnull(BankUstav.Nazov),' ',' ('+BankUstav.Nazov+')'))")>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "IBANNazov", "IBAN+Nazov")>
    <ShowInGrid>
    Public ReadOnly Property IBANNazov As String
        Get
            Return CStr(EvaluateAlias("IBANNazov"))
        End Get
    End Property

    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "BankUstav", "Bankový ústav")>
    <ShowInGrid(false)>
    Public Property BankUstav As tBankovyUstav
        Get
            Return _BankUstav
        End Get
        Set(ByVal value As tBankovyUstav)
            SetPropertyValue(Of tBankovyUstav)("BankUstav", _BankUstav, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "KontAdresa", "Kont.adresa")>
    <ShowInGrid(false)>
    Public Property KontAdresa As tInaAdresa
        Get
            Return _KontAdresa
        End Get
        Set(ByVal value As tInaAdresa)
            SetPropertyValue(Of tInaAdresa)("KontAdresa", _KontAdresa, value)
        End Set
    End Property
    ''' <summary>
    ''' Log entries show only the account number, without prefix or bank.
    ''' </summary>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return CisloUctu
        End Get
    End Property

    ''' <summary>
    ''' Each account belongs to at most one organization through this association; OnChanged reacts
    ''' when a new value is set here.
    ''' </summary>
    <Association("Organizacia-BankovyUcet")>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "Organizacia", "Organizacia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal Value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _Organizacia, Value)
        End Set
    End Property
    ''' <summary>
    ''' Makes this account the organization's main account only when it has none yet, so an existing
    ''' choice is never replaced; a Nothing owner is ignored.
    ''' </summary>
    Private Sub SetHlavnyUcet(ByVal lOrgPrev As tOrganizaciaBase)
        If lOrgPrev Is Nothing Then Return
        If lOrgPrev.HlavnyUcet Is Nothing Then
            lOrgPrev.HlavnyUcet = Me
        End If
    End Sub

    <Association("Kmen-BankovyUcet")>
    <DXDisplayName(GetType(tBankovyUcet), "EcoSunDataRes", "Pro_tBankovyUcet_Kmen_Osoba_Caption", "Osoba")>
    Public Property Kmen As tOsoba
        Get
            Return _Kmen
        End Get
        Set(ByVal Value As tOsoba)
            SetPropertyValue(Of tOsoba)("Kmen", _Kmen, Value)
        End Set
    End Property
    ''' <summary>
    ''' Same rule for the person side: the account becomes HlavnyUcet only if that slot is empty.
    ''' </summary>
    Private Sub SetHlavnyUcetKmen(ByVal ltKmen As tKmen)
        If ltKmen Is Nothing Then Return
        If ltKmen.HlavnyUcet Is Nothing Then
            ltKmen.HlavnyUcet = Me
        End If
    End Sub

    ''' <summary>
    ''' Created on first access and then returned to every later caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' With application logic switched off, only the base save runs. Otherwise the base runs first,
    ''' then a non-empty IBAN is normalized. If a bank is set, an empty KodBanky and Swift are taken
    ''' from it; values already entered are kept, and nothing is filled when IBAN is empty.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        MyBase.OnSaving()
        If Not String.IsNullOrEmpty(IBAN) Then
            FormatujIBAN()
            If BankUstav IsNot Nothing Then
                If String.IsNullOrEmpty(KodBanky) Then
                    KodBanky = BankUstav.Kod
                End If
                If String.IsNullOrEmpty(Swift) Then
                    Swift = BankUstav.SWIFT
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes every plain space from IBAN (tabs and other whitespace stay) and derives IBANformat
    ''' from that compact value through InsertSubstring with a space and 4; a Nothing IBAN leaves
    ''' both fields unchanged.
    ''' </summary>
    Public Sub FormatujIBAN()
        If IBAN Is Nothing Then Return
        IBAN = System.Text.RegularExpressions.Regex.Replace(IBAN, " ", String.Empty)
        IBANformat = ObneDor.Fw.Base.Retazce.InsertSubstring(IBAN, " ", 4, True)
    End Sub

    ''' <summary>
    ''' Runs after the base handler and does nothing for deleted objects or with application logic
    ''' off. It calls PrenacitajVlastnuOrganizaciu when the owning organization's Oid equals the
    ''' own-organization Oid. If the application data or its SpolocneAppBase is missing, the
    ''' null-conditional chain yields Nothing, which If treats as False.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If AplikacnaLogikaVypnuta Then Return
        If IsDeleted Then Return
        If Me.Organizacia IsNot Nothing Then
            If AplikaciaDataEcoSun?.SpolocneAppBase?.OidVlastnaOrganizacia.Equals(Me.Organizacia.Oid) Then
                AplikaciaDataEcoSun.Nastavenia.Global.PrenacitajVlastnuOrganizaciu()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the referencing object is a tOrganizacia, tPrevadzka, tOsoba or tKomunikacneCislo, the
    ''' member is cleared on it and its KontrolovatReferencie is turned off; the base handling then
    ''' runs for every type.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tOrganizacia OrElse TypeOf theObject Is tPrevadzka OrElse TypeOf theObject Is tOsoba OrElse TypeOf theObject Is tKomunikacneCislo Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' Fills bank, prefix, number and codes from IBAN by fixed positions counted from index 0, so
    ''' it expects the IBAN without spaces, as FormatujIBAN leaves it.
    ''' </summary>
    Public Sub NaplnPoliaPodlaIBAN()
        ' Any exception, such as Substring running past the end of a short or Nothing IBAN, is
        ' caught and ignored. Fields assigned before it, BankUstav first, keep their new values,
        ' and the rest stay unchanged.
        Try
            ' Characters 5 to 8 (index 4, length 4) are looked up as tBankovyUstav.Kod, and the
            ' result is assigned before any country check.
            BankUstav = DataSpolFun.GetObject(Of tBankovyUstav)("Kod", Me.IBAN.Substring(4, 4), Me.Uow, False)
            ' AT, DE and FR have no prefix, so PredCisloUctu is cleared; for AT, characters 10 to
            ' 20 become the number, so the IBAN needs at least 20 characters.
            If Me.IBAN.Substring(0, 2) = "AT" Then
                Me.PredCisloUctu = String.Empty
                CisloUctu = Me.IBAN.Substring(9, 11)
            ElseIf Me.IBAN.Substring(0, 2) = "DE" Then
                Me.PredCisloUctu = String.Empty
                CisloUctu = Me.IBAN.Substring(12, 10)
            ElseIf Me.IBAN.Substring(0, 2) = "FR" Then
                Me.PredCisloUctu = String.Empty
                CisloUctu = Me.IBAN.Substring(14, 11)
                KodPobocky = Me.IBAN.Substring(9, 5)
            Else
                ' Any other country: characters 9 to 14 are the prefix and 15 to 24 the number, so
                ' a 24-character IBAN is used up to its last character.
                Me.PredCisloUctu = Me.IBAN.Substring(8, 6)
                CisloUctu = Me.IBAN.Substring(14, 10)
            End If
            ' Unlike OnSaving, these overwrite KodBanky and Swift even when already filled, and
            ' set them to Nothing when BankUstav is Nothing.
            KodBanky = Me.BankUstav?.Kod
            Me.Swift = Me.BankUstav?.SWIFT
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' After the base notification, a new Organizacia or Kmen value is offered the main-account
    ''' slot, and EndEdit is called; the previous owner is not touched. Skipped entirely when
    ''' application logic is off.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then
            Return
        End If
        If propertyName = "Organizacia" Then
            SetHlavnyUcet(CType(newValue, tOrganizacia))
            EndEdit()
        End If
        If propertyName = "Kmen" Then
            SetHlavnyUcetKmen(CType(newValue, tKmen))
            EndEdit()
        End If
    End Sub
    Private _kodBanky As String
    Private _kodPobocky As String
    Private _swift As String
    Private _PredCisloUctu As String
    Private _CisloUctu As String
    Private _IbanCisloUctu As String
    Private _Iban As String
    Private _iBANformat As String
    Private _Popis As String
    Private _nazovBankovehoUctu As String
    Private _neplatny As Boolean
    Private _VfpIdUctu As Decimal
    Private _BankUstav As tBankovyUstav
    Private _KontAdresa As tInaAdresa
    Private _Organizacia As tOrganizacia
    Private _Kmen As tOsoba
    Private Shared _Fields As FieldsClass
End Class

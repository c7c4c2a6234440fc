' Holds one persistent XPO record that combines a description, an identifier, a bank, a currency
' and two groups of settings whose names start with xtatra and xslsp, and it defines a validator
' with seven rules for tBankovyUcet bank-account objects. The record's constructor registers a
' tHomeBankZahParamValidator through ValidatorGlobal. tBankovyUcetValidator adds its rules in
' Init. Each rule's Validacia first calls NastavDefaultChybu to reset Sprava and TypChyby, casts
' the business object to tBankovyUcet, and returns False after choosing a message and severity, or
' True. Several rules branch on the first two letters of the IBAN: SK and CZ get the bank,
' bank-code, checksum and code-match checks, while AT, DE, FR, LT and IT skip the account-number
' checks.
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations

''' <summary>
''' The class attributes tie the table to the EcoSun and Wms applications, mark it as a code list
''' (Ciselnik.Ano), name the table HomeBankZahParam, and pass eZachovat.cLokalne to the clean-up
''' handling.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), Aplikacia(eAplikaciaTyp.Wms), TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), ZachovatPriCisteni(eZachovat.cLokalne), NazovTabulky("HomeBankZahParam", "HomeBankZahParam")> _
Public Class tHomeBankZahParam
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type slots hold one value per AppDomain, not one per record, and NonPersistent keeps
    ''' XPO from mapping them to columns.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As Type
    <NonPersistent()> _
    Public Shared GridForm As Type

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun because its AplikaciaData is handed to the validator.
    ''' The validator is registered globally first, and whatever PridajValidator returns is then
    ''' bound to this object by InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tHomeBankZahParamValidator(session.AplikaciaData)))
    End Sub

    Private _popis As String
    <ShowInGrid(InGrid.Zobrazit), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "Popis", "Popis")> _
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            ' SetPropertyValue takes the property name as a string so that XPO change tracking and
            ' notifications fire under that name. The string must be edited along with the
            ' property if it is renamed, and the same applies to every setter below.
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property

    Private _IdHB As String
    ''' <summary>
    ''' Size(10) limits the IdHB column to 10 characters.
    ''' </summary>
    <Size(10), ShowInGrid(InGrid.Zobrazit), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "IdHB", "ID HB")> _
    Public Property IdHB As String
        Get
            Return _IdHB
        End Get
        Set(value As String)
            SetPropertyValue("IdHB", _IdHB, value)
        End Set
    End Property
    ''' <summary>
    ''' The alias left-pads IDs shorter than 5 characters with zeros so that string sorting matches
    ''' numeric order for short IDs. For example, "42" becomes "00042" and sorts before "123"
    ''' ("00123"), whereas raw "42" would sort after "123". IDs of 5 or more characters pass through
    ''' unchanged.
    ''' </summary>
    <ShowInGrid(), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "IdHBSort", "ID Sort"), PersistentAlias("Iif(Len(IdHB)<5, PadLeft(IdHB, 5, '0'), IdHB)")> _
    Public ReadOnly Property IdHBSort As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression above against this object, so the
            ' getter and database-side sorting use the same padding rule.
            Return CStr(EvaluateAlias("IdHBSort"))
        End Get
    End Property

    ''' <summary>
    ''' A reference to another persistent object. XPO stores it as a key to the tBankovyUstav table,
    ''' and SetPropertyValue tracks changes to the reference itself.
    ''' </summary>
    Private _BankUstav As tBankovyUstav
    <ShowInGrid(InGrid.Zobrazit), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "BankUstav", "Bankový ústav")> _
    Public Property BankUstav As tBankovyUstav
        Get
            Return _BankUstav
        End Get
        Set(value As tBankovyUstav)
            SetPropertyValue("BankUstav", _BankUstav, value)
        End Set
    End Property

    Private _Mena As tMena
    <ShowInGrid(InGrid.Zobrazit), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "Mena", "Mena")> _
    Public Property Mena As tMena
        Get
            Return _Mena
        End Get
        Set(value As tMena)
            SetPropertyValue("Mena", _Mena, value)
        End Set
    End Property


    'xtatra
    Private _xtatra_typ As String
    ''' <summary>
    ''' The xtatra string settings have size limits of 10, 10, 10 and 30 characters. Values longer
    ''' than these do not fit their columns.
    ''' </summary>
    <Size(10), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_typ", "xtatra_typ")> _
    Public Property xtatra_typ As String
        Get
            Return _xtatra_typ
        End Get
        Set(value As String)
            SetPropertyValue("xtatra_typ", _xtatra_typ, value)
        End Set
    End Property

    Private _xtatra_priorita As String
    <Size(10), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_priorita", "xtatra_priorita")> _
    Public Property xtatra_priorita As String
        Get
            Return _xtatra_priorita
        End Get
        Set(value As String)
            SetPropertyValue("xtatra_priorita", _xtatra_priorita, value)
        End Set
    End Property

    Private _xtatra_titul As String
    <Size(10), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_titul", "xtatra_titul")> _
    Public Property xtatra_titul As String
        Get
            Return _xtatra_titul
        End Get
        Set(value As String)
            SetPropertyValue("xtatra_titul", _xtatra_titul, value)
        End Set
    End Property

    Private _xtatra_sprava As String
    ''' <summary>
    ''' This is the longest xtatra text field, limited to 30 characters.
    ''' </summary>
    <Size(30), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_sprava", "xtatra_sprava")> _
    Public Property xtatra_sprava As String
        Get
            Return _xtatra_sprava
        End Get
        Set(value As String)
            SetPropertyValue("xtatra_sprava", _xtatra_sprava, value)
        End Set
    End Property


    ''' <summary>
    ''' xtatra_kluc1 through xtatra_kluc7 are seven independent Boolean flags, each stored in its
    ''' own column.
    ''' </summary>
    Private _xtatra_kluc1 As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_kluc1", "xtatra_kluc1")> _
    Public Property xtatra_kluc1 As Boolean
        Get
            Return _xtatra_kluc1
        End Get
        Set(value As Boolean)
            SetPropertyValue("xtatra_kluc1", _xtatra_kluc1, value)
        End Set
    End Property

    Private _xtatra_kluc2 As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_kluc2", "xtatra_kluc2")> _
    Public Property xtatra_kluc2 As Boolean
        Get
            Return _xtatra_kluc2
        End Get
        Set(value As Boolean)
            SetPropertyValue("xtatra_kluc2", _xtatra_kluc2, value)
        End Set
    End Property

    Private _xtatra_kluc3 As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_kluc3", "xtatra_kluc3")> _
    Public Property xtatra_kluc3 As Boolean
        Get
            Return _xtatra_kluc3
        End Get
        Set(value As Boolean)
            SetPropertyValue("xtatra_kluc3", _xtatra_kluc3, value)
        End Set
    End Property

    Private _xtatra_kluc4 As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_kluc4", "xtatra_kluc4")> _
    Public Property xtatra_kluc4 As Boolean
        Get
            Return _xtatra_kluc4
        End Get
        Set(value As Boolean)
            SetPropertyValue("xtatra_kluc4", _xtatra_kluc4, value)
        End Set
    End Property

    Private _xtatra_kluc5 As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_kluc5", "xtatra_kluc5")> _
    Public Property xtatra_kluc5 As Boolean
        Get
            Return _xtatra_kluc5
        End Get
        Set(value As Boolean)
            SetPropertyValue("xtatra_kluc5", _xtatra_kluc5, value)
        End Set
    End Property

    Private _xtatra_kluc6 As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_kluc6", "xtatra_kluc6")> _
    Public Property xtatra_kluc6 As Boolean
        Get
            Return _xtatra_kluc6
        End Get
        Set(value As Boolean)
            SetPropertyValue("xtatra_kluc6", _xtatra_kluc6, value)
        End Set
    End Property

    Private _xtatra_kluc7 As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_kluc7", "xtatra_kluc7")> _
    Public Property xtatra_kluc7 As Boolean
        Get
            Return _xtatra_kluc7
        End Get
        Set(value As Boolean)
            SetPropertyValue("xtatra_kluc7", _xtatra_kluc7, value)
        End Set
    End Property

    ''' <summary>
    ''' The persistent name given to SetPropertyValue is xtatra_tarcha, but the display-name
    ''' resource key is xtatra_kluc8. Changing this field's caption therefore means editing the
    ''' xtatra_kluc8 resource entry.
    ''' </summary>
    Private _xtatra_tarcha As Integer
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xtatra_kluc8", "xtatra_kluc8")> _
    Public Property xtatra_tarcha As Integer
        Get
            Return _xtatra_tarcha
        End Get
        Set(value As Integer)
            SetPropertyValue("xtatra_tarcha", _xtatra_tarcha, value)
        End Set
    End Property

    'xslsp

    Private _xslsp_meno As String
    ''' <summary>
    ''' The xslsp text settings are limited to 15, 5, 25, 15 and 15 characters, in declaration
    ''' order.
    ''' </summary>
    <Size(15), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xslsp_meno", "xslsp_meno")> _
    Public Property xslsp_meno As String
        Get
            Return _xslsp_meno
        End Get
        Set(value As String)
            SetPropertyValue("xslsp_meno", _xslsp_meno, value)
        End Set
    End Property

    Private _xslsp_stat As String
    <Size(5), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xslsp_stat", "xslsp_stat")> _
    Public Property xslsp_stat As String
        Get
            Return _xslsp_stat
        End Get
        Set(value As String)
            SetPropertyValue("xslsp_stat", _xslsp_stat, value)
        End Set
    End Property

    Private _xslsp_koosoba As String
    <Size(25), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xslsp_koosoba", "xslsp_koosoba")> _
    Public Property xslsp_koosoba As String
        Get
            Return _xslsp_koosoba
        End Get
        Set(value As String)
            SetPropertyValue("xslsp_koosoba", _xslsp_koosoba, value)
        End Set
    End Property

    Private _xslsp_telef As String
    <Size(15), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xslsp_telef", "xslsp_telef")> _
    Public Property xslsp_telef As String
        Get
            Return _xslsp_telef
        End Get
        Set(value As String)
            SetPropertyValue("xslsp_telef", _xslsp_telef, value)
        End Set
    End Property

    Private _xslsp_titul As String
    <Size(15), DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xslsp_titul", "xslsp_titul")> _
    Public Property xslsp_titul As String
        Get
            Return _xslsp_titul
        End Get
        Set(value As String)
            SetPropertyValue("xslsp_titul", _xslsp_titul, value)
        End Set
    End Property

    Private _xslsp_urgent As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xslsp_urgent", "xslsp_urgent")> _
    Public Property xslsp_urgent As Boolean
        Get
            Return _xslsp_urgent
        End Get
        Set(value As Boolean)
            SetPropertyValue("xslsp_urgent", _xslsp_urgent, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the only Integer in the xslsp group. The Boolean flags around it default to False on
    ''' a new record.
    ''' </summary>
    Private _xslsp_tarcha As Integer
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xslsp_tarcha", "xslsp_tarcha")> _
    Public Property xslsp_tarcha As Integer
        Get
            Return _xslsp_tarcha
        End Get
        Set(value As Integer)
            SetPropertyValue("xslsp_tarcha", _xslsp_tarcha, value)
        End Set
    End Property

    Private _xslsp_kurz As Boolean
    <DXDisplayName(GetType(tHomeBankZahParam), "EcoSunDataRes", "xslsp_kurz", "xslsp_kurz")> _
    Public Property xslsp_kurz As Boolean
        Get
            Return _xslsp_kurz
        End Get
        Set(value As Boolean)
            SetPropertyValue("xslsp_kurz", _xslsp_kurz, value)
        End Set
    End Property

    ''' <summary>
    ''' Every record returns an empty LogString, so anything that reads this property gets no text.
    ''' The caption is looked up under tCisHomeBank rather than this class.
    ''' </summary>
    <DXDisplayName(GetType(tCisHomeBank), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Collects the rules for tBankovyUcet objects. The constructor stores the application data, and
''' the rules are added only when Init runs.
''' </summary>
Public Class tBankovyUcetValidator
    Inherits ValidatorBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        ' oAplikaciaData is an inherited field. Init must run after this assignment for any rule
        ' that relies on the application data.
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        ' The base Init runs before the seven rules are added. Every rule is given this validator
        ' as its owner, and the order of the calls here is the order in which the rules are added.
        MyBase.Init()
        PridajPravidlo(New ValidaciaCisloUctu, Me)
        PridajPravidlo(New ValidaciaPredCisloUctu, Me)
        PridajPravidlo(New ValidaciaKodBanky, Me)
        PridajPravidlo(New ValidaciaBankUstav, Me)
        PridajPravidlo(New ValidaciaIban, Me)
        PridajPravidlo(New ValidaciaSwift, Me)
        PridajPravidlo(New ValidaciaNeplatny, Me)
    End Sub

    ''' <summary>
    ''' Warns when a Slovak or Czech IBAN is entered without a bank. The PropertyName "BankUstav!"
    ''' is kept exactly as written.
    ''' </summary>
    Public Class ValidaciaBankUstav
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "BankUstav!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_BankovyUstavByMalBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBankovyUcet As tBankovyUcet = DirectCast(BussinessObjekt, tBankovyUcet)

            Dim bSkIban As Boolean?
            ' With the null-conditional operator, IBAN = Nothing makes both StartsWith results
            ' Nothing, the Or yields Nothing, and If treats that as False. "SK12..." gives True,
            ' and "DE12..." gives False Or False = False. The comparison is case-sensitive, so
            ' "sk12..." is not matched.
            bSkIban = oBankovyUcet.IBAN?.StartsWith("SK") Or oBankovyUcet.IBAN?.StartsWith("CZ")
            If bSkIban Then
                If oBankovyUcet.BankUstav Is Nothing Then
                    Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_BankovyUstavByMalBytZadany
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Return False
                End If
            End If

            ' On success only the severity is cleared. Sprava still holds the default text set by
            ' NastavDefaultChybu, and TypChyby None is what marks the rule as passed.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Uses the same SK/CZ test as the bank rule, but here the bank code must be non-empty; null
    ''' and "" are treated the same.
    ''' </summary>
    Public Class ValidaciaKodBanky
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "KodBanky"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_KodBankovehoUstavuByMalBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBankovyUcet As tBankovyUcet = DirectCast(BussinessObjekt, tBankovyUcet)

            Dim bSkIban As Boolean?
            ' Follows the same nullable logic as the bank rule: a missing IBAN skips the check,
            ' and the rule then passes.
            bSkIban = oBankovyUcet.IBAN?.StartsWith("SK") Or oBankovyUcet.IBAN?.StartsWith("CZ")
            If bSkIban Then
                If String.IsNullOrEmpty(oBankovyUcet.KodBanky) Then
                    Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_KodBankovehoUstavuByMalBytZadany
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Return False
                End If
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Checks the order of account fields. If both the account number and the IBAN are empty, the
    ''' severity is Critical. Listed foreign IBAN prefixes are accepted outright. Otherwise the
    ''' Modulo11 result decides, and the duplicate check runs last.
    ''' </summary>
    Public Class ValidaciaCisloUctu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "CisloUctu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_BankovyUcetNesmieBytPrazdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBankovyUcet As tBankovyUcet = DirectCast(BussinessObjekt, tBankovyUcet)

            Dim oBankovyUcet2 As tBankovyUcet = DirectCast(BussinessObjekt, tBankovyUcet)

            ' The non-short-circuit And evaluates both sides, which is harmless here because
            ' String.IsNullOrEmpty accepts Nothing. The rule fails only when neither identifier is
            ' present.
            If String.IsNullOrEmpty(oBankovyUcet2.CisloUctu) And String.IsNullOrEmpty(oBankovyUcet2.IBAN) Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_BankovyUcetNesmieBytPrazdny
                Return False
            End If

            ' Left of Nothing returns "", so a record with no IBAN does not take this early exit
            ' and goes on to the Modulo11 check. An IBAN such as "DE.." returns True here, so
            ' checksum and duplicate checks are skipped.
            If Left(oBankovyUcet.IBAN, 2) = "AT" OrElse Left(oBankovyUcet.IBAN, 2) = "DE" OrElse Left(oBankovyUcet.IBAN, 2) = "FR" OrElse Left(oBankovyUcet.IBAN, 2) = "LT" OrElse Left(oBankovyUcet.IBAN, 2) = "IT" Then
                Return True
            End If

            ' Modulo11 returns a non-empty message when the number fails, and an empty or null
            ' string when it passes. The second argument is True here, while the prefix rule
            ' passes False.
            Dim sSprava = PomocneFunkcie.Modulo11(oBankovyUcet2.CisloUctu, True)
            If Not String.IsNullOrEmpty(sSprava) Then
                Sprava = sSprava
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            ' The duplicate search runs only for changed objects. A repeated CisloUctu alone is
            ' not reported. It is reported only when the Organizacia or Kmen duplicate check also
            ' fails, and the plain Or evaluates both of those checks. The severity stays at the
            ' Warning set by NastavDefaultChybu.
            If oBankovyUcet2.MaZmeny Then
                If Not BussinessObjekt.ValidaciaDuplicityStlpca("CisloUctu", Nothing, False, Nothing) Then
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca("Organizacia", Nothing, False, Nothing) _
                         Or Not BussinessObjekt.ValidaciaDuplicityStlpca("Kmen", Nothing, False, Nothing) Then
                        Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_DuplicitneCisloBankovehoUctu
                        Return False
                    End If
                End If
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

    ''' <summary>
    ''' An empty prefix passes at once, and an IT IBAN also passes. Otherwise Modulo11's message is
    ''' reported at the default Warning severity.
    ''' </summary>
    Private Class ValidaciaPredCisloUctu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PredCisloUctu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_NespravneCisloUctu
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBankovyUcet As tBankovyUcet = DirectCast(BussinessObjekt, tBankovyUcet)

            If String.IsNullOrEmpty(oBankovyUcet.PredCisloUctu) Then
                Return True
            End If

            If Left(oBankovyUcet.IBAN, 2) = "IT" Then
                Return True
            End If

            Dim sSprava = PomocneFunkcie.Modulo11(oBankovyUcet.PredCisloUctu, False)
            If Not String.IsNullOrEmpty(sSprava) Then
                Sprava = sSprava
                Return False
            End If

            Return True
        End Function

    End Class

    ''' <summary>
    ''' Runs four checks in order: both fields empty (Critical), the SK/CZ IBAN checksum through
    ''' IbanUctu.ValidIban (Critical), the SK/CZ IBAN bank code against the chosen bank (Critical),
    ''' and finally a duplicate IBAN (Warning).
    ''' </summary>
    Private Class ValidaciaIban
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "IBAN"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_DuplicitnyIBAN
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBankovyUcet As tBankovyUcet = DirectCast(BussinessObjekt, tBankovyUcet)

            If String.IsNullOrEmpty(oBankovyUcet.CisloUctu) And String.IsNullOrEmpty(oBankovyUcet.IBAN) Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_IBANNesmieBytPrazdny
                Return False
            End If

            ' Left avoids a null reference when IBAN is Nothing. Non-SK/CZ IBANs skip both this
            ' checksum test and the bank-code comparison that follows.
            If Left(oBankovyUcet.IBAN, 2) = "SK" Or Left(oBankovyUcet.IBAN, 2) = "CZ" Then
                If Not IbanUctu.ValidIban(oBankovyUcet.IBAN) Then
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_IBANJeNespravny
                    Return False
                End If
            End If

            If Left(oBankovyUcet.IBAN, 2) = "SK" Or Left(oBankovyUcet.IBAN, 2) = "CZ" Then
                ' Spaces are removed before positions are counted. "SK00 1234 5678 9012 3456 7890"
                ' becomes "SK0012345678901234567890", whose Substring(4, 4) is "1234". That value
                ' must equal BankUstav.Kod.
                Dim sCisloUctu As String = oBankovyUcet.IBAN.Replace(" ", String.Empty)
                ' The length of at least 20 guarantees that Substring(4, 4) is in range. If no
                ' bank is chosen, the comparison is skipped, and the bank rule warns about that
                ' separately.
                If oBankovyUcet.BankUstav IsNot Nothing And sCisloUctu.Length >= 20 Then
                    If sCisloUctu.Substring(4, 4) <> oBankovyUcet.BankUstav.Kod Then
                        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                        Sprava = String.Format(My.Resources.Resources.Pro_tBankovyUcetValidator_IBANNepatriBanke0, oBankovyUcet.BankUstav.CelyNazov)
                        Return False
                    End If
                End If
            End If

            ' The duplicate search runs only for changed objects and uses PropertyName, so the
            ' column searched is IBAN.
            If oBankovyUcet.MaZmeny Then
                If Not BussinessObjekt.ValidaciaDuplicityStlpca(PropertyName, Nothing, False, Nothing) Then
                    Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_DuplicitnyIBAN
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Return False
                End If
            End If

            Return True
        End Function

    End Class

    ''' <summary>
    ''' Checks the SWIFT code only while the account is in edit mode. Outside edit mode the rule
    ''' always passes.
    ''' </summary>
    Private Class ValidaciaSwift
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Swift"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_SWIFTKodByMalBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim oBankovyUcet As tBankovyUcet = DirectCast(BussinessObjekt, tBankovyUcet)

            If Not oBankovyUcet.EditMod Then Return True

            ' If MaHodnotu reports no value, the rule fails with the default SWIFT-missing message
            ' at Warning severity.
            If Not DataSpolFun.MaHodnotu(oBankovyUcet.Swift) Then
                Return False
            End If

            Return True
        End Function

    End Class

    ''' <summary>
    ''' Blocks marking an account as Neplatny while it is still its organization's main account. The
    ''' default severity here is Critical, unlike the other rules.
    ''' </summary>
    Private Class ValidaciaNeplatny
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Neplatny"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Pro_tBankovyUcetValidator_PozorIBANJePouzityVHlavnomUcteOrganizacie
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim oBankovyUcet As tBankovyUcet = DirectCast(BussinessObjekt, tBankovyUcet)

            Dim oOrganizacia As tOrganizacia
            oOrganizacia = oBankovyUcet.Organizacia

            ' AndAlso stops at the first missing link, so a null Organizacia or HlavnyUcet never
            ' reaches the Oid comparison. The rule fails only when the main account's Oid equals
            ' this account's Oid.
            If oBankovyUcet.Neplatny AndAlso
               oOrganizacia IsNot Nothing AndAlso oOrganizacia.HlavnyUcet IsNot Nothing AndAlso
               oOrganizacia.HlavnyUcet.Oid.Equals(oBankovyUcet.Oid) Then
                ' The message is formatted with the organization's Nazov, and the Critical
                ' severity from NastavDefaultChybu is kept.
                Sprava = String.Format(My.Resources.Resources.Pro_tBankovyUcetValidator_PozorIBANJePouzityVHlavnomUcteOrganizacie0Hlavny, oOrganizacia.Nazov)
                Return False
            End If

            Return True
        End Function

    End Class


End Class

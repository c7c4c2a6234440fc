' Persists an activation request through XPO and defines the validator attached to it. Each
' request's constructor registers a tAktivaciaZiadostValidator through ValidatorGlobal and
' attaches the validator that call returns. That validator's NovyZaznam fills IdZiadosti through
' GetMaxStringByPrefix, naming the zero-padded IdZiadostiSort alias, before the base handling
' runs. Its Init adds ValidaciaTypOdpovede, which turns TypOdpovede and Prevzal into a message and
' an ErrorType.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Uzivatelsky)>
<NazovTabulky("Žiadosť o aktiváciu", "Žiadosti o aktiváciu")>
Public Class tAktivaciaZiadost : Inherits XpoEcoSun
    Private fLicencia As tEswOrganizaciaLicencia
    Private fPrevzal As Boolean
    Private fTextOdpovede As String
    Private fTypOdpovede As eTypAktivaciaOdpoved
    Private fICO As String
    Private fStartDatum As Date
    Private fEmail As String
    Private fTelefon As String
    Private fDovod As String
    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, so a new request has a blank ID until NovyZaznam
    ''' assigns one.
    ''' </summary>
    Private fIdZiadosti As String = String.Empty
    Private fTextLic As String
    Private fAktivacnyKluc As String
    Private fDatumPotvdrenia As Date
    Private fDatumZapisu As Date

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator receives the session's AplikaciaData. The value returned by
        ' PridajValidator, not necessarily the local New instance, is what InitValidator attaches,
        ' and it must exist before InitValidator is called.
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tAktivaciaZiadostValidator(session.AplikaciaData))
        InitValidator(lValidator)
    End Sub

    <Indexed()>
    Public Property Licencia As tEswOrganizaciaLicencia
        Get
            Return fLicencia
        End Get
        Set(Value As tEswOrganizaciaLicencia)
            SetPropertyValue(NameOf(Licencia), fLicencia, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string for every request, so log text carries nothing from this
            ' record.
            Return String.Empty
        End Get
    End Property
    <ShowInGrid(InGrid.Vzdy), Size(12), DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "ICO", "IČO"), Indexed()>
    Public Property ICO As String
        Get
            Return fICO
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(ICO), fICO, Value)
        End Set
    End Property
    ''' <summary>
    ''' StartDatum, DatumPotvdrenia and DatumZapisu are plain Date values that stay at Date.MinValue
    ''' until set; nothing in this class fills them.
    ''' </summary>
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "StartDatum", "Štart.dátum")>
    Public Property StartDatum As Date
        Get
            Return fStartDatum
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(StartDatum), fStartDatum, Value)
        End Set
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "Email", "E-mail")>
    Public Property Email As String
        Get
            Return fEmail
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Email), fEmail, Value)
        End Set
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "Telefon", "Telefón")>
    Public Property Telefon As String
        Get
            Return fTelefon
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Telefon), fTelefon, Value)
        End Set
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "Dovod", "Dôvod")>
    Public Property Dovod As String
        Get
            Return fDovod
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Dovod), fDovod, Value)
        End Set
    End Property
    ''' <summary>
    ''' Indexed and limited to 20 characters; as text, "10" sorts before "9", which IdZiadostiSort
    ''' evens out.
    ''' </summary>
    <ShowInGrid, Size(20), Indexed(), DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "IdZiadosti", "ID žiadosti")>
    Public Property IdZiadosti As String
        Get
            Return fIdZiadosti
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(IdZiadosti), fIdZiadosti, Value)
        End Set
    End Property
    <ShowInGrid(InGrid.VsetkyGridy), DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "IdZiadostiSort", "ID Sort")>
    <PersistentAlias("Iif(Len(IdZiadosti)<10, PadLeft(IdZiadosti, 10, '0'), IdZiadosti)")>
    Public ReadOnly Property IdZiadostiSort As String
        Get
            ' EvaluateAlias finds the PersistentAlias by member name, so the string must match
            ' this property's name.
            Return CStr(EvaluateAlias("IdZiadostiSort"))
        End Get
    End Property
    ''' <summary>
    ''' Unlimited size maps the license text to a large-text column.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "TextLic", "Text licencie")>
    Public Property TextLic As String
        Get
            Return fTextLic
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(TextLic), fTextLic, Value)
        End Set
    End Property
    <Size(200), DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "AktivacnyKluc", "Aktivačný kľúč")>
    Public Property AktivacnyKluc As String
        Get
            Return fAktivacnyKluc
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(AktivacnyKluc), fAktivacnyKluc, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "DatumPotvdrenia", "Dátum potvrdenia")>
    Public Property DatumPotvdrenia As Date
        Get
            Return fDatumPotvdrenia
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(DatumPotvdrenia), fDatumPotvdrenia, Value)
        End Set
    End Property
    ''' <summary>
    ''' Prevzal affects validation only when TypOdpovede is also Prevzal.
    ''' </summary>
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "Prevzal", "Prevzal")>
    Public Property Prevzal As Boolean
        Get
            Return fPrevzal
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(Prevzal), fPrevzal, Value)
        End Set
    End Property
    ''' <summary>
    ''' Stored as the integer value of eTypAktivaciaOdpoved; ValidaciaTypOdpovede maps its members
    ''' to messages.
    ''' </summary>
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "TypOdpovede", "Typ odpovede")>
    Public Property TypOdpovede As eTypAktivaciaOdpoved
        Get
            Return fTypOdpovede
        End Get
        Set(Value As eTypAktivaciaOdpoved)
            SetPropertyValue(NameOf(TypOdpovede), fTypOdpovede, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "TextOdpovede", "Text odpovede")>
    Public Property TextOdpovede As String
        Get
            Return fTextOdpovede
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(TextOdpovede), fTextOdpovede, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", "DatumZapisu", "Dátum zápisu")>
    Public Property DatumZapisu As Date
        Get
            Return fDatumZapisu
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(DatumZapisu), fDatumZapisu, Value)
        End Set
    End Property
End Class

''' <summary>
''' Keeps the AplikaciaData it was built with and adds its rules in Init.
''' </summary>
Friend Class tAktivaciaZiadostValidator : Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        ' The rule is added once, so the same instance checks every request; its Validacia
        ' therefore resets its message first.
        PridajPravidlo(New ValidaciaTypOdpovede(), Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        ' The implicit conversion throws InvalidCastException for any object that is not a
        ' tAktivaciaZiadost.
        Dim lZiadosti As tAktivaciaZiadost = BussinessObjekt
        ' The ID is assigned before the base NovyZaznam runs, so the base handling already sees a
        ' filled IdZiadosti.
        lZiadosti.IdZiadosti = DataSpolFun.GetMaxStringByPrefix(GetType(tAktivaciaZiadost), "IdZiadosti", "IdZiadostiSort", String.Empty, BussinessObjekt.oAplikaciaData)
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(lAplikaciaData As AplikaciaData)
        ' Called from the tAktivaciaZiadost constructor with the session's AplikaciaData.
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Reports the response state without rejecting anything: it binds to TypOdpovede through
    ''' PropertyName and always returns False, so the outcome lives only in TypChyby and Sprava.
    ''' </summary>
    Public Class ValidaciaTypOdpovede : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tAktivaciaZiadost.TypOdpovede)
        End Sub

        ''' <summary>
        ''' The empty Warning is the result for any TypOdpovede value that the branches below do not
        ''' match.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = String.Empty
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting is needed because the shared rule instance still holds TypChyby and Sprava
            ' from the previous object it checked.
            NastavDefaultChybu()

            Dim lAktivaciaZiadost As tAktivaciaZiadost = DirectCast(BussinessObjekt, tAktivaciaZiadost)

            ' Žiadosť gives a Warning with the member name, Kľúč gives ErrorType.User1 with its
            ' member name, and Text gives User2 with a fixed text.
            If lAktivaciaZiadost.TypOdpovede = eTypAktivaciaOdpoved.Žiadosť Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Sprava = eTypAktivaciaOdpoved.Žiadosť.ToString()
            ElseIf lAktivaciaZiadost.TypOdpovede = eTypAktivaciaOdpoved.Kľúč Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User1
                Sprava = eTypAktivaciaOdpoved.Kľúč.ToString()
            ElseIf lAktivaciaZiadost.TypOdpovede = eTypAktivaciaOdpoved.Text Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.User2
                Sprava = "poslaný text"
            End If

            ' Checked after the chain, so it replaces whatever the chain set. TypOdpovede =
            ' Prevzal with Prevzal False leaves the empty Warning; with Prevzal True the result is
            ' None and "ok prevzal".
            If lAktivaciaZiadost.TypOdpovede = eTypAktivaciaOdpoved.Prevzal And lAktivaciaZiadost.Prevzal Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Sprava = "ok prevzal"
            End If

            Return False
        End Function
    End Class


    ''' <summary>
    ''' Reports an empty request ID as a Warning and a duplicate one as Critical.
    ''' </summary>
    Public Class ValidaciaIdZiadosti : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tAktivaciaZiadost.IdZiadosti)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Id žiadosti by malo byť vyplnené"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lAktivaciaZiadost As tAktivaciaZiadost = DirectCast(BussinessObjekt, tAktivaciaZiadost)
            ' A blank or Nothing ID fails with the default Warning; outside edit mode the
            ' duplicate check is skipped and True is returned.
            If String.IsNullOrEmpty(lAktivaciaZiadost.IdZiadosti) Then Return False
            If Not BussinessObjekt.EditMod Then Return True

            ' ValidaciaDuplicityStlpca is asked about the IdZiadosti column; a False answer
            ' becomes a Critical duplicate message, and a True answer clears the error to None.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tAktivaciaZiadost.IdZiadosti), Nothing, False, Nothing) Then
                Sprava = "Duplicitné ID žiadosti"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class
End Class

' A modal dialog that collects the date, document number, accounting document kind or cash-desk
' agenda, analytic account and exchange rate used to generate payments from an offset. On Load it
' builds the lookup collections in the caller's unit of work, switches the layout by license, and
' pre-fills the date and rate from the passed offset. Choosing a document kind proposes the next
' free number. Generate copies the editor values into the read-only properties, validates them and
' closes with OK, so the caller should read Datum, Cislo, Ucet, Druh, Agenda and Kurz only after
' an OK result.
Imports DxE = DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.ExtensionsEcoSun
Imports ObneDor.EcoSun.Data.DataSpolfunEcoSun
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.CriteriaOperatorHandler
Imports ObneDor.EcoSun.Win.SpolEcoSun
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Systemove
Imports ObneDor.Fw.Base.ExtensionsDate

Namespace EcoSun.Win.Fenrevel
Public Class ZapocetGenerovanieUhrad

#Region " Rozhranie "

    ''' <summary>
    ''' The license flag that decides whether the Druh lookup shows agendas instead of document
    ''' kinds, and whether the account and number editors are used.
    ''' </summary>
    Public ReadOnly Property IsJU As Boolean
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU
        End Get
    End Property

    Public ReadOnly Property IsPU As Boolean
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppPU
        End Get
    End Property

    ''' <summary>
    ''' When set, the agenda lookup is disabled in JU mode and Validacia stops requiring an agenda.
    ''' </summary>
    Public ReadOnly Property NezapisovatGenerovaneUhradyZoZapoctovDoPenazDennika As Boolean
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NezapisovatGenUhradyZoZapoctovDoPenDennika
        End Get
    End Property

#End Region

#Region " Premenne "

    ''' <summary>
    ''' Only chooses the window caption in InicializaciaDesing.
    ''' </summary>
    Private Typ As tZapocet.eZapocetTyp

    ''' <summary>
    ''' Supplied by the caller, so the lookup objects belong to the same session as Zapocet.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Private xpcUcty As XPCollectionSun(Of tUcetAnalytika)
    Private xpcDruhy As XPCollectionSun(Of tDruhUctDokladu)
    Private xpcAgenda As XPCollectionSun(Of tAgendaPenaznyDennik)

    Private Zapocet As tZapocet

#End Region

#Region " Vlastnosti "

    ''' <summary>
    ''' The backing fields are written only by the Generate click, before validation, so after a
    ''' rejected attempt they hold the rejected values.
    ''' </summary>
    Private _Datum As Date
    Friend ReadOnly Property Datum As Date
        Get
            Return _Datum
        End Get
    End Property

    Private _Cislo As Long
    Friend ReadOnly Property Cislo As Long
        Get
            Return _Cislo
        End Get
    End Property

    Private _Ucet As tUcetAnalytika
    Friend ReadOnly Property Ucet As tUcetAnalytika
        Get
            Return _Ucet
        End Get
    End Property

    Private _Druh As tDruhUctDokladu
    Friend ReadOnly Property Druh As tDruhUctDokladu
        Get
            Return _Druh
        End Get
    End Property

    Private _Agenda As tAgendaPenaznyDennik
    Friend ReadOnly Property Agenda As tAgendaPenaznyDennik
        Get
            Return _Agenda
        End Get
    End Property

    Private _Kurz As Decimal
    Friend ReadOnly Property Kurz As Decimal
        Get
            Return _Kurz
        End Get
    End Property

#End Region

#Region " Konstruktory "

    ''' <summary>
    ''' Used by the designer; Load returns early in design mode, so the unset fields are never
    ''' touched there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' pParentForm must not be Nothing because its icon is copied.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, pUow As UnitOfWorkEcoSun, pZapocet As tZapocet, pParentForm As Form, pTyp As tZapocet.eZapocetTyp)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Uow = pUow
        Zapocet = pZapocet
        Me.Icon = pParentForm.Icon
        Typ = pTyp
    End Sub

#End Region

#Region " Inicializacia "

    ''' <summary>
    ''' Builds the collections first because the lookups are bound to them. Agendas are restricted
    ''' to the cash-desk code, and accounts to the criteria from DajCriteriaAnalytUcet.
    ''' </summary>
    Private Sub InicializaciaData()
        xpcDruhy = New XPCollectionSun(Of tDruhUctDokladu)(Uow, CriteriaOperator.Parse("Neplatny=False"))
        xpcAgenda = New XPCollectionSun(Of tAgendaPenaznyDennik)(Uow, CriteriaOperator.Parse("Kod=?", eJUagenda.Pokladna))
        xpcUcty = New XPCollectionSun(Of tUcetAnalytika)(Uow, DajCriteriaAnalytUcet())

        ' In JU mode the Druh lookup is reused for agendas, the account is hidden, and the number
        ' cannot be typed; Validacia does not check Cislo in this mode.
        If IsJU Then
            LayoutControlItemDruh.Text = "Agenda"
            BindXpoLookup(BLookUpEditDruh, "CisloNazov", xpcAgenda, Nothing, New String() {"CisloNazov"}, Nothing, 0)

            If NezapisovatGenerovaneUhradyZoZapoctovDoPenazDennika Then
                BLookUpEditDruh.Enabled = False
            End If

            LayoutControlItemUcet.ContentVisible = False
            BTextEditCislo.Enabled = False
        Else
            LayoutControlItemDruh.Text = "Druh dokladu"
            BindXpoLookup(BLookUpEditDruh, "Druh", xpcDruhy, Nothing, New String() {"Druh", "Nazov"}, Nothing, 0)
        End If

        ' toto zavisi na zadani licencie
        If Not IsJU AndAlso Not IsPU Then
            LayoutControlItemUcet.ContentVisible = False
        End If

        BindXpoLookup(BLookUpEditUcet, "Ucet", xpcUcty, Nothing, New String() {"Ucet", "Nazov"}, Nothing, 0)

        BDateEditDatum.EditValue = Zapocet.Datum

        ' With no currency the rate editor stays disabled and keeps its initial value, which the
        ' Generate click still converts with CDec.
        If Zapocet.Mena Is Nothing Then
            ButtonEditKurz.Enabled = False
        Else
            ButtonEditKurz.EditValue = Zapocet.Kurz
            ' Links the rate editor to the offset's currency and to the date editor.
            ButtonEditKurz.Init(Zapocet.Mena, Nothing, Nothing, BDateEditDatum, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub InicializaciaDesing()
        Select Case Typ
            Case tZapocet.eZapocetTyp.Vzajomny
                Me.Text = "Vzájomný zápočet - generovanie úhrad"
            Case tZapocet.eZapocetTyp.Jednostranny
                Me.Text = "Jednostranný zápočet - generovanie úhrad"
        End Select
        HodnotyNacitajVsetky()
    End Sub

    ' pri zmene druhu sa nastavi cislo dokladu
    Private Sub AktualizujDruh()
        ' In JU mode the lookup holds an agenda, so TryCast gives Nothing and the number is left
        ' alone. Otherwise, if DajMaxCislo returns 41 for the kind and the offset's date, the
        ' proposal is 42; the edited date is not used.
        Dim druh As tDruhUctDokladu = TryCast(BLookUpEditDruh.EditValue, tDruhUctDokladu)
        If Not druh Is Nothing Then
            BTextEditCislo.EditValue = DajMaxCislo(druh, Zapocet.Datum, -1) + 1
        End If
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, and only the first failure is reported, with focus moved to
    ''' its editor.
    ''' </summary>
    Private Function Validacia() As Boolean

        If Not IsJU Then
            If Druh Is Nothing Then
                Info.Vystraha("Druh dokladu musí byť zadaný!")
                BLookUpEditDruh.Select()
                Return False
            End If
        End If

        Dim lNezapisovatGeneruhradyZoZapoctovDoPenazDennika As Boolean = Zapocet.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NezapisovatGenUhradyZoZapoctovDoPenDennika

        If IsJU AndAlso Agenda Is Nothing AndAlso Not lNezapisovatGeneruhradyZoZapoctovDoPenazDennika Then
            Info.Vystraha("Agenda musí byť zadaná!")
            BLookUpEditDruh.Select()
            Return False
        End If

        If Not IsJU AndAlso Cislo = 0 Then
            Info.Vystraha("Číslo musí byť zadané!")
            BTextEditCislo.Select()
            Return False
        End If

        ' Convert.ToDateTime turns an empty editor value into DateTime.MinValue before this check
        ' runs.
        If Datum.IsEmpty Then
            Info.Vystraha("Dátum musí byť zadaný!")
            BDateEditDatum.Select()
            Return False
        End If

        If Not IsJU AndAlso IsPU Then
            If Ucet Is Nothing Then
                Info.Vystraha("Účet musí byť zadaný!")
                BLookUpEditUcet.Select()
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Data must be initialized before the design step, because the lookups and editors are filled
    ''' there. Design mode skips both, since Uow and Zapocet are unset.
    ''' </summary>
    Private Sub ZapocetGenerovanieUhrad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If IsDesignMode Then Return
        InicializaciaData()
        InicializaciaDesing()
    End Sub

#End Region

#Region " Udalosti "

    Private Sub BLookUpEditDruh_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDruh.EditValueChanged
        ' BeginInvoke defers the number update until the lookup has finished its own change
        ' handling.
        Me.BeginInvoke(New InvokeDelegateDruh(AddressOf AktualizujDruh))
    End Sub

    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click

        _Datum = Convert.ToDateTime(BDateEditDatum.EditValue)
        ' An empty number converts to 0, which Validacia rejects outside JU mode.
        _Cislo = Convert.ToInt64(BTextEditCislo.EditValue)
        _Ucet = TryCast(BLookUpEditUcet.EditValue, tUcetAnalytika)

        ' Only one of _Agenda and _Druh is refreshed, so the other keeps its earlier value.
        If IsJU Then
            _Agenda = TryCast(BLookUpEditDruh.EditValue, tAgendaPenaznyDennik)
        Else
            _Druh = TryCast(BLookUpEditDruh.EditValue, tDruhUctDokladu)
        End If

        _Kurz = CDec(ButtonEditKurz.EditValue)

        If Not Validacia() Then
            Return
        End If

        ' Setting DialogResult before Close is what tells the caller that the properties were
        ' accepted.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

#End Region

#Region " Delegaty "

    ' Delegat pre Druh - priradenie cisla zapocteniu
    Public Delegate Sub InvokeDelegateDruh()

#End Region

End Class
End Namespace

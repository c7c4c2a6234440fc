' Dialog that collects the settings for generating payments and hands them back to the caller
' through read-only properties. On load it runs InicializaciaData and then InicializaciaDesing.
' The Generate button copies editor values into private fields, runs Validacia, and closes with
' DialogResult OK only if every check passes. The caller should read Datum, Ucet, Druh, Agenda and
' FormaUhrady after an OK result. The licence flag IsJU decides whether the shared lookup
' BLookUpEditDruh is read as an agenda or as a document kind.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Public Class GenerovanieUhrad

    Delegate Sub InvokeDelegateDruh()

    Private Uow As UnitOfWorkEcoSun
    Private xpcUcty As XPCollectionSun(Of tUcetAnalytika)
    Private xpcDruhy As XPCollectionSun(Of tDruhUctDokladu)
    Private xpcAgenda As XPCollectionSun(Of tAgendaPenaznyDennik)
    ''' <summary>
    ''' Read from the application licence on every access. AplikaciaData must be an
    ''' AplikaciaDataEcosun, or the DirectCast throws InvalidCastException.
    ''' </summary>
    Public ReadOnly Property IsJU As Boolean
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU
        End Get
    End Property
    Public ReadOnly Property IsPU As Boolean
        Get
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun).Licencie.AppPU
        End Get
    End Property


    ''' <summary>
    ''' These backing fields are assigned only in the Generate click handler, so the properties hold
    ''' defaults until that handler has run.
    ''' </summary>
    Dim _Datum As Date
    Friend ReadOnly Property Datum As Date
        Get
            Return _Datum
        End Get
    End Property
    Dim _Cislo As Long
    Friend ReadOnly Property Cislo As Long
        Get
            Return _Cislo
        End Get
    End Property

    Dim _Ucet As tUcetAnalytika
    Friend ReadOnly Property Ucet As tUcetAnalytika
        Get
            Return _Ucet
        End Get
    End Property
    Dim _Druh As tDruhUctDokladu
    Friend ReadOnly Property Druh As tDruhUctDokladu
        Get
            Return _Druh
        End Get
    End Property

    Dim _Agenda As tAgendaPenaznyDennik
    Friend ReadOnly Property Agenda As tAgendaPenaznyDennik
        Get
            Return _Agenda
        End Get
    End Property

    Dim _FormaUhrady As eFormaUhrady
    Friend ReadOnly Property FormaUhrady As eFormaUhrady
        Get
            Return _FormaUhrady
        End Get
    End Property

    Dim _Kurz As Decimal
    Friend ReadOnly Property Kurz As Decimal
        Get
            Return _Kurz
        End Get
    End Property

    Public Sub New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridať všetky inicializácie po volaní InitializeComponent().

    End Sub
    ''' <summary>
    ''' Stores the unit of work and reuses the parent form's icon, so pParentForm must not be
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal pUow As UnitOfWorkEcoSun, ByVal pParentForm As Form)

        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridať všetky inicializácie po volaní InitializeComponent().
        Uow = pUow
        Icon = pParentForm.Icon
    End Sub
    ''' <summary>
    ''' Values are loaded first, and then the two range editors are enabled only when BCheckEdit1 is
    ''' checked, using the same rule as its CheckedChanged handler.
    ''' </summary>
    Private Sub InicializaciaDesing()

        HodnotyNacitajVsetky()
        If BCheckEdit1.Checked = True Then
            BCalcEditRozdielDo.Enabled = True
            BCalcEditRozdielOd.Enabled = True
        Else
            BCalcEditRozdielDo.Enabled = False
            BCalcEditRozdielOd.Enabled = False
        End If
    End Sub
    Private Sub AktualizujDruh()

        Dim l As tDruhUctDokladu = TryCast(BLookUpEditDruh.EditValue, tDruhUctDokladu)
        If l IsNot Nothing Then

        End If

    End Sub
    ''' <summary>
    ''' Checks run in order, and the first failure warns the user, focuses the editor concerned and
    ''' returns False. JU requires Agenda, any other licence requires Druh, and the account is
    ''' required only without JU but with PU.
    ''' </summary>
    Private Function Validacia() As Boolean

        If IsJU = False Then
            If Druh Is Nothing Then
                Info.Vystraha("Druh dokladu musí byť zadaný!")
                BLookUpEditDruh.Select()
                Return False
            End If
        Else
            If Agenda Is Nothing Then
                Info.Vystraha("Agenda musí byť zadaná!")
                ' Focuses the kind lookup because it is the same editor that holds the agenda
                ' under JU.
                BLookUpEditDruh.Select()
                Return False
            End If
        End If

        If Datum.IsEmpty Then
            Info.Vystraha("Dátum musí byť zadaný!")
            BDateEditDatum.Select()
            Return False
        End If

        If IsJU = False AndAlso IsPU = True Then
            If Ucet Is Nothing Then
                Info.Vystraha("Účet musí byť zadaný!")
                BLookUpEditUcet.Select()
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub ZapocetGenerovanieUhrad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In the designer no data is loaded.
        If Systemove.IsDesignMode = True Then Exit Sub
        InicializaciaData()
        InicializaciaDesing()

    End Sub
    Private Sub BLookUpEditDruh_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDruh.EditValueChanged

        ' BeginInvoke queues AktualizujDruh so it runs after this event handler has returned.
        BeginInvoke(New InvokeDelegateDruh(AddressOf AktualizujDruh))

    End Sub
    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click

        ' Convert.ToDateTime turns a Nothing edit value into Date.MinValue.
        _Datum = Convert.ToDateTime(BDateEditDatum.EditValue)
        _Ucet = TryCast(BLookUpEditUcet.EditValue, tUcetAnalytika)
        ' With no selection, _FormaUhrady keeps its previous value, which is the enum's default on
        ' the first click.
        If BImageComboBoxEditFormaUhrady.EditValue IsNot Nothing Then
            _FormaUhrady = CType(BImageComboBoxEditFormaUhrady.EditValue, eFormaUhrady)
        End If
        ' TryCast yields Nothing when the lookup holds the other type, and Validacia then rejects
        ' it.
        If IsJU = True Then
            _Agenda = TryCast(BLookUpEditDruh.EditValue, tAgendaPenaznyDennik)
        Else
            _Druh = TryCast(BLookUpEditDruh.EditValue, tDruhUctDokladu)
        End If
        ' On failure the form stays open, but the fields keep the values just read.
        If Validacia() = False Then Exit Sub

        DialogResult = DialogResult.OK
        Close()

    End Sub

    ''' <summary>
    ''' Closes without setting OK, so a modal caller receives Cancel.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

        Close()

    End Sub

    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit1.CheckedChanged
        If BCheckEdit1.Checked = True Then
            BCalcEditRozdielDo.Enabled = True
            BCalcEditRozdielOd.Enabled = True
        Else
            BCalcEditRozdielDo.Enabled = False
            BCalcEditRozdielOd.Enabled = False
        End If
    End Sub
End Class

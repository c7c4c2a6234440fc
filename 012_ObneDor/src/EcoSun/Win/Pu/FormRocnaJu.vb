' A Windows form that specializes a yearly-run base form for the JU module. It reads the JU
' initialization and closed flags from the source and target year records. It builds a
' RocnaUzavierkaJu from the chosen options and writes an audit entry before the base runs its SQL.
' After the base recalculations it updates agendas unless only logging is requested. On Load the
' options are either locked unchecked (run not permitted or no access) or locked checked (first
' initialization of the year).
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class FormRocnaJu
    Inherits FormRocna

    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = eAplikaciaTyp.JU

    ''' <summary>
    ''' DirectCast throws InvalidCastException if oRocna holds another type.
    ''' </summary>
    Private ReadOnly Property lRocnaJU As RocnaUzavierkaJu
        Get
            Return DirectCast(oRocna, RocnaUzavierkaJu)
        End Get
    End Property

    Protected Overrides ReadOnly Property Inicializovat As ObneDor.Fw.Base.eInicializaciaRoka
        Get
            ' With no target year record the run counts as a full initialization, so Load then
            ' forces every option checked and read-only.
            If AppRokDo Is Nothing Then Return eInicializaciaRoka.Inicializacia
            Return AppRokDo.InicializaciaJU
        End Get
    End Property


    Protected Overrides ReadOnly Property UzavretyRokDo As Boolean
        Get
            ' A missing year record counts as not closed.
            If AppRokDo Is Nothing Then Return False
            Return AppRokDo.UzavretyJU
        End Get
    End Property

    Protected Overrides ReadOnly Property UzavretyRokZ As Boolean
        Get
            If AppRokZ Is Nothing Then Return False
            Return AppRokZ.UzavretyJU
        End Get
    End Property

    Protected Overrides ReadOnly Property OpravenieAktualizaciaRoka As Fw.Data.ePristup
        Get
            ' An access level of Ziaden makes Load uncheck and lock every option.
            Return AplikaciaData.AktualnyUzivatel.Pristup("JU_AktualizaciaRoka")
        End Get
    End Property


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lRocnaSposob As eRocnaSposob)
        MyBase.New(lAplikaciaWin, lRocnaSposob)
        'This call is required by the designer.
        InitializeComponent()
        ' Only this constructor calls InitProperties. The parameterless and single-argument
        ' constructors leave the captions unprefixed and the base control properties unassigned.
        InitProperties()
    End Sub

    Public Sub New()
        'This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        'This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Overrides Sub InitProperties()

        ' The designer controls are handed to the base properties before MyBase.InitProperties
        ' runs, so the base implementation finds them already set.
        pBCheckEditClose = BCheckEditClose
        pBSimpleButtonZrus = BSimpleButton1
        pBSimpleButtonOK = BSimpleButton2
        pBMemoEditImport = BMemoEditImport
        pBSimpleButton4 = BSimpleButton4

        pBLabelControl1 = BLabelControl1
        MyBase.InitProperties()

        Dim lPrefix As String = "Aktualizácia "
        ' Inicializacia gives, for example, "Inicializácia " plus the caption. Every other value,
        ' Nepovolene included, gives "Aktualizácia ". The prefix is added on each call, so a
        ' second call doubles it.
        If Inicializovat = ObneDor.Fw.Base.eInicializaciaRoka.Inicializacia Then lPrefix = "Inicializácia "
        BCheckEditKarty.Text = lPrefix & BCheckEditKarty.Text
        BCheckEditGenerDavky.Text = lPrefix & BCheckEditGenerDavky.Text
        BCheckEditF1.Text = lPrefix & BCheckEditF1.Text
        BCheckEditF2.Text = lPrefix & BCheckEditF2.Text

        ' These items are hidden, yet Load still sets the checked state of the F1 and F2
        ' checkboxes behind them.
        BLayoutControlItemF1.ContentVisible = False
        BLayoutControlItemF2.ContentVisible = False
        layUzatvaraciaDavka.ContentVisible = False
        layPrepocet.ContentVisible = False

    End Sub

    Protected Overrides Function CreateRocnaObjekt(ByVal lAplikaciaDataDo As Fw.Data.AplikaciaData, ByVal lAplikaciaDataZ As Fw.Data.AplikaciaData) As RocnaUzavierkaBase

        Dim lCls As RocnaUzavierkaJu = New RocnaUzavierkaJu(lAplikaciaDataDo, lAplikaciaDataZ, RokZ, RokDo)

        ' The options are copied when the object is created, so later checkbox changes do not
        ' reach it.
        lCls.GenerovatDavky = BCheckEditGenerDavky.Checked
        lCls.InicializaciaRoka = Inicializovat

        Return lCls

    End Function

    Public Overrides Sub PripravSqlInsert()
        MyBase.PripravSqlInsert()
    End Sub
    Public Overrides Sub PripravSqlUpdate()
        MyBase.PripravSqlUpdate()
    End Sub

    Public Overrides Sub SpustiSql(lenLog As Boolean)
        ' The audit entry is written before the base SQL, so it is recorded even when lenLog is
        ' True or the SQL fails.
        ZapisDoAuditLog()
        MyBase.SpustiSql(lenLog)
    End Sub
    Private Sub ZapisDoAuditLog()
        'ZapisDoAuditLog
        Dim lPopis As String = ""

        ' The description is built from three checkboxes only; F1 and F2 are not included.
        DoplnZoznamZmien(lPopis, BCheckEditKarty)
        DoplnZoznamZmien(lPopis, BCheckEditGenerDavky)
        DoplnZoznamZmien(lPopis, BCheckEditPrepocet)

        DataSpolFun.ZapisLog(AplikaciaData, "Funkcia", "Ročná JU", $"Spustená aktualizácia roka JU z {RokZ} do {RokDo}", lPopis, Nothing)

    End Sub

    Public Overrides Sub SpustiDalsiePrepocty(lenLog As Boolean)

        MyBase.SpustiDalsiePrepocty(lenLog)

        ' When only logging, the work stops after the base recalculations.
        If lenLog Then Return

        lRocnaJU.AktualizujAgendy()

        If BCheckEditF1.Checked Then

        End If

        If BCheckEditF2.Checked Then

        End If

    End Sub

    Public Overrides Sub PrepoctyPo(lenLog As Boolean, lAplikaciaDataDo As AplikaciaDataEcosun)
        MyBase.PrepoctyPo(lenLog, lAplikaciaDataDo)
    End Sub

    Protected Overrides Sub AktualizujUctRok(ByVal UctRokHladaj As ObneDor.EcoSun.Data.tUctovnyRok)

        ' Only the Inicializacia state is moved to Aktualizacia, and it is committed at once
        ' through the record's own unit of work. On the next run the form therefore uses the
        ' "Aktualizácia " prefix and leaves the options editable.
        If UctRokHladaj.InicializaciaJU = eInicializaciaRoka.Inicializacia Then
            UctRokHladaj.InicializaciaJU = eInicializaciaRoka.Aktualizacia
            UctRokHladaj.Uow.CommitChanges()
        End If

    End Sub

    Private Sub FormRocnaOasis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The designer has no application data, so the data-dependent setup is skipped there.
        If DesignMode Then Exit Sub

        ' Or evaluates both sides, so the access right is queried even when the first test is
        ' already true. The Aktualizacia state with access falls through both branches and keeps
        ' the designer's editable defaults.
        If Me.Inicializovat = ObneDor.Fw.Base.eInicializaciaRoka.Nepovolene Or OpravenieAktualizaciaRoka = ePristup.Ziaden Then
            BCheckEditKarty.ReadOnly = True
            BCheckEditKarty.Checked = False
            BCheckEditGenerDavky.ReadOnly = True
            BCheckEditGenerDavky.Checked = False
            BCheckEditPrepocet.ReadOnly = True
            BCheckEditPrepocet.Checked = False
            BCheckEditF1.ReadOnly = True
            BCheckEditF1.Checked = False
            BCheckEditF2.ReadOnly = True
            BCheckEditF2.Checked = False


        ElseIf Me.Inicializovat = ObneDor.Fw.Base.eInicializaciaRoka.Inicializacia Then
            BCheckEditKarty.ReadOnly = True
            BCheckEditKarty.Checked = True
            BCheckEditGenerDavky.ReadOnly = True
            BCheckEditGenerDavky.Checked = True
            BCheckEditPrepocet.ReadOnly = True
            BCheckEditPrepocet.Checked = True
            BCheckEditF1.ReadOnly = True
            BCheckEditF1.Checked = True
            BCheckEditF2.ReadOnly = True
            BCheckEditF2.Checked = True

        End If


    End Sub
    Private Function NastGlobal() As tNastaveniaEcoSunGlobal
        Return DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
    End Function

    Protected Overrides Function VyhovujeAppDataCielovehoRokuReverznejUzavierke(ByVal ADE As AplikaciaDataEcosun) As (Boolean, String)
        Dim result As (Boolean, String) = MyBase.VyhovujeAppDataCielovehoRokuReverznejUzavierke(ADE)

        Return (result.Item1, result.Item2)
    End Function

End Class
End Namespace

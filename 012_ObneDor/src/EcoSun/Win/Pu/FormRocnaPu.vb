' Specializes the shared yearly-closing form for the PU module by wiring its own controls into the
' base form and deriving initialization or update mode from the target-year record. It builds a
' RocnaUzavierkaPu from the checkbox options. It hooks into the base run phases: SpustiSql writes
' an audit entry first, SpustiDalsiePrepocty calls the object's AktualizujPokladne and
' AktualizujBanky, and PrepoctyPo can run GenerujHK. All result-changing steps are skipped when
' lenLog is True.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class FormRocnaPu
    Inherits Win.FormRocna

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.PU
    ''' <summary>
    ''' Casts the base oRocna to the PU type, which matches what CreateRocnaObjekt builds; CType
    ''' throws if oRocna holds another type and yields Nothing when oRocna is Nothing.
    ''' </summary>
    Private ReadOnly Property lRocnaPU() As RocnaUzavierkaPu
        Get
            Return CType(oRocna, RocnaUzavierkaPu)
        End Get
    End Property

    ''' <summary>
    ''' With no target-year record the form falls back to full initialization; otherwise the mode
    ''' stored in that year's InicializaciaPU is used.
    ''' </summary>
    Protected Overrides ReadOnly Property Inicializovat() As Fw.Base.eInicializaciaRoka
        Get
            If AppRokDo Is Nothing Then Return Fw.Base.eInicializaciaRoka.Inicializacia
            Return AppRokDo.InicializaciaPU
        End Get
    End Property
    ''' <summary>
    ''' A missing year counts as not closed, and the same holds for UzavretyRokZ below.
    ''' </summary>
    Protected Overrides ReadOnly Property UzavretyRokDo() As Boolean
        Get
            If AppRokDo Is Nothing Then Return False
            Return AppRokDo.UzavretyPU
        End Get
    End Property
    Protected Overrides ReadOnly Property UzavretyRokZ() As Boolean
        Get
            If AppRokZ Is Nothing Then Return False
            Return AppRokZ.UzavretyPU
        End Get
    End Property
    Protected Overrides ReadOnly Property OpravenieAktualizaciaRoka() As Fw.Data.ePristup
        Get
            Return AplikaciaData.AktualnyUzivatel.Pristup("PU_AktualizaciaRoka")
        End Get
    End Property

    ''' <summary>
    ''' Only this runtime constructor calls InitProperties; the other two constructors just build
    ''' the controls.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lRocnaSposob As Fw.Win.eRocnaSposob)
        MyBase.New(lAplikaciaWin, lRocnaSposob)
        InitializeComponent()
        InitProperties()
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The p-fields must be assigned before MyBase.InitProperties, so the base logic works with
    ''' this form's controls.
    ''' </summary>
    Public Overrides Sub InitProperties()
        pBCheckEditClose = BCheckEditClose
        pBSimpleButtonZrus = BSimpleButton1
        pBSimpleButtonOK = BSimpleButton2
        pBMemoEditImport = BMemoEditImport
        pBSimpleButton4 = BSimpleButton4
        pBLabelControl1 = BLabelControl1
        MyBase.InitProperties()

        ' For example, in Inicializacia mode a checkbox captioned "Karty" becomes "Inicializácia
        ' Karty", and in any other mode it becomes "Aktualizácia Karty".
        Dim lPrefixText As String = "Aktualizácia "
        If Inicializovat = Fw.Base.eInicializaciaRoka.Inicializacia Then lPrefixText = "Inicializácia "
        BCheckEditKarty.Text = lPrefixText & BCheckEditKarty.Text
        BCheckEditGenerDavky.Text = lPrefixText & BCheckEditGenerDavky.Text
        BCheckEditF1.Text = lPrefixText & BCheckEditF1.Text
        BCheckEditF2.Text = lPrefixText & BCheckEditF2.Text

        ' The F1 and F2 layout items stay hidden, though their checkboxes are still set by the
        ' Load handler.
        BLayoutControlItemF1.ContentVisible = False
        BLayoutControlItemF2.ContentVisible = False
    End Sub

    Protected Overrides Function CreateRocnaObjekt(lAplikaciaDataDo As AplikaciaData, lAplikaciaDataZ As AplikaciaData) As RocnaUzavierkaBase
        ' Option values are copied when the object is created, so toggling the checkboxes
        ' afterwards does not change this instance.
        Dim lRocnaPU As New RocnaUzavierkaPu(lAplikaciaDataDo, lAplikaciaDataZ, RokZ, RokDo)
        lRocnaPU.GenerovatDavky = BCheckEditGenerDavky.Checked
        lRocnaPU.InicializaciaRoka = Inicializovat
        Return lRocnaPU
    End Function

    Public Overrides Sub PripravSqlInsert()
        MyBase.PripravSqlInsert()
    End Sub

    Public Overrides Sub PripravSqlUpdate()
        MyBase.PripravSqlUpdate()
    End Sub
    Public Overrides Sub SpustiSql(lenLog As Boolean)
        ' The audit entry is written before the base SQL runs, including when lenLog is True.
        ZapisDoAuditLog()

        MyBase.SpustiSql(lenLog)
    End Sub

    Private Sub ZapisDoAuditLog()
        ' Only the Karty, GenerDavky and Prepocet checkboxes feed the change list written to the
        ' log.
        Dim ZoznamZmien As String = ""
        DoplnZoznamZmien(ZoznamZmien, BCheckEditKarty)
        DoplnZoznamZmien(ZoznamZmien, BCheckEditGenerDavky)
        DoplnZoznamZmien(ZoznamZmien, BCheckEditPrepocet)

        DataSpolFun.ZapisLog(AplikaciaData, "Funkcia", "Ročná PU", $"Spustená aktualizácia roka PU z {RokZ} do {RokDo}", ZoznamZmien, Guid.Empty)
    End Sub

    Public Overrides Sub SpustiDalsiePrepocty(lenLog As Boolean)
        MyBase.SpustiDalsiePrepocty(lenLog)
        ' In log-only mode, only the base recalculations run.
        If lenLog Then Exit Sub

        lRocnaPU.AktualizujPokladne()
        lRocnaPU.AktualizujBanky()

        If BCheckEditF1.Checked Then
            ' nič
        End If
        If BCheckEditF2.Checked Then
            ' nič
        End If
    End Sub

    Public Overrides Sub PrepoctyPo(lenLog As Boolean, lAplikaciaDataDo As Data.AplikaciaDataEcosun)
        MyBase.PrepoctyPo(lenLog, lAplikaciaDataDo)
        ' As in SpustiDalsiePrepocty, log-only mode stops after the base step.
        If lenLog Then Exit Sub

        If BCheckEditPrepocet.Checked Then
            ' V prvom kroku sa vygeneruje hk
            ' prepocty pre hk voci PU sa potom vygeneruju interne v nom
            MostikWinPuDll.GenerujHK(lAplikaciaDataDo, Date.MinValue, Date.MinValue, False)
        End If
    End Sub

    Protected Overrides Sub AktualizujUctRok(UctRokHladaj As tUctovnyRok)
        ' Only Inicializacia is switched to Aktualizacia and committed through the record's own
        ' unit of work, so later reads of this flag see update mode; other values stay unchanged.
        If UctRokHladaj.InicializaciaPU = Fw.Base.eInicializaciaRoka.Inicializacia Then
            UctRokHladaj.InicializaciaPU = Fw.Base.eInicializaciaRoka.Aktualizacia
            UctRokHladaj.Uow.CommitChanges()
        End If
    End Sub

    Private Sub FormRocnaOasis_Load(sender As Object, e As EventArgs) Handles Me.Load
        If DesignMode Then Exit Sub

        ' Stop mode or a zero access value locks every option off, while Inicializacia locks every
        ' option on. Aktualizacia leaves the checkboxes editable with their designer values.
        If Inicializovat = Fw.Base.eInicializaciaRoka.Stop Or OpravenieAktualizaciaRoka = 0 Then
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
        ElseIf Inicializovat = Fw.Base.eInicializaciaRoka.Inicializacia Then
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
        Return CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
    End Function

    ''' <summary>
    ''' The result is True together with a message when the target year already holds any row of the
    ''' four checked types. For example, if only tBanka rows exist, the array is {True, False,
    ''' False, False}, and Where(...).Any gives True.
    ''' </summary>
    Protected Overrides Function VyhovujeAppDataCielovehoRokuReverznejUzavierke(ADE As AplikaciaDataEcosun) As (Boolean, String)
        Dim lRet = MyBase.VyhovujeAppDataCielovehoRokuReverznejUzavierke(ADE)

        ' The unit of work is bound to the target year's data (ADE), and Using disposes it once
        ' the tuple is built.
        Using uow As New UnitOfWorkEcoSun(ADE)
            Dim lAneCiBanka = (From vzajomny In New XPQuery(Of tBanka)(uow)
                               Select vzajomny).Any
            Dim lAneCiDennik = (From vzajomny In New XPQuery(Of tDennikSablona)(uow)
                                Select vzajomny).Any
            Dim lAneCiDokladSablona = (From vzajomny In New XPQuery(Of tDennikDokladSablona)(uow)
                                       Select vzajomny).Any
            Dim lAneCiPredkontacia = (From vzajomny In New XPQuery(Of tPredkontaciaPU)(uow)
                                      Select vzajomny).Any

            Return ({
                lAneCiBanka,
                lAneCiDennik,
                lAneCiDokladSablona,
                lAneCiPredkontacia
                }.Where(Function(f) f).Any, $"V roku {ADE.Rok} už existujú záznamy.")
        End Using
    End Function
End Class
End Namespace

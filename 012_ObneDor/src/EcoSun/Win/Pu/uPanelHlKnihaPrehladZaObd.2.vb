' A panel for choosing an account, a tHS record, a period range and a year, and for showing
' results in GridView1. The constructor stores its arguments and, outside design mode, creates a
' UnitOfWorkEcoSun and calls PoInite to set up the editors. initAsData must be called afterwards
' to bind GridControl1 to TableStavy and run NapocitajUdaje. The grid summary shows CelkStav
' rather than a value the grid computes.
Imports DevExpress.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class uPanelHlKnihaPrehladZaObd
    Inherits ObneDor.Fw.Win.uPanelEmpty

    Private dtHelper As New Data.DataTableHelper()

    ''' <summary>
    ''' Columns are added only on the first read because of the Count check, so later reads return
    ''' the same DataSource with its six string columns and no duplicates.
    ''' </summary>
    Private ReadOnly Property TableStavy As DataTable
        Get
            If dtHelper.Columns.Count = 0 Then
                dtHelper.AddColumn(COLUMN_0_NAME, Data.eDataType.String)
                dtHelper.AddColumn(COLUMN_1_NAME, Data.eDataType.String)
                dtHelper.AddColumn(COLUMN_2_NAME, Data.eDataType.String)
                dtHelper.AddColumn(COLUMN_3_NAME, Data.eDataType.String)
                dtHelper.AddColumn(COLUMN_4_NAME, Data.eDataType.String)
                dtHelper.AddColumn(COLUMN_5_NAME, Data.eDataType.String)
            End If
            Return dtHelper.DataSource
        End Get
    End Property


    ''' <summary>
    ''' This total is what GridView1_CustomSummaryCalculate reports.
    ''' </summary>
    Private CelkStav As Decimal = 0D
    Private OrginalRowHeigh As Integer = 20
    Private MenimObdobia As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lParamObjekt As Fw.Data.ParametreObdobiaPreUow, lUcet As String, lHS As Data.tHS, lTypPrehladuHK As eTypPrehladuHK, lparentform As Fw.Win.bXtraForm, lnadpis As String)
        MyBase.New(lparentform)
        'nutno volat z dovodu pouzivania designera
        InitializeComponent()
        Me.Nadpis = lnadpis
        Me.CisloUctu = lUcet
        Me.oHS = lHS
        Me.TypPrehladuHK = lTypPrehladuHK
        ' A new period object is built from the caller's bounds, so this panel does not share the
        ' caller's instance.
        Me.oParamObjekt = New Fw.Data.ParametreObdobiaPreUow(lParamObjekt.ObdobieOd, lParamObjekt.ObdobieDo)
        Me.AplikaciaWin = lAplikaciaWin

        ' In the designer there is no live application data, so no unit of work is created and the
        ' editors stay unset.
        If Not Systemove.IsDesignMode Then
            Uow = New Data.UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
            PoInite()
        End If
    End Sub

    Private Sub uPanelKartaPrehladPohyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
        End If
    End Sub

    Private Sub PoInite()
        If CisloUctu IsNot Nothing Then
            ' For a specific account, the account, tHS and checkbox editors are locked, and the
            ' checkbox is ticked only when no tHS was passed.
            If TypPrehladuHK = eTypPrehladuHK.KonkrétnyÚčet Then
                BButtonEditEx1.EditValue = CisloUctu
                BButtonEditEx1.Enabled = False
                BLookUpEditXpcHS.Enabled = False
                If oHS IsNot Nothing Then
                    BLookUpEditXpcHS.EditValue = oHS.Oid
                    BCheckEditBezHS.Checked = False
                Else
                    BLookUpEditXpcHS.EditValue = Nothing
                    BCheckEditBezHS.Checked = True
                End If
                BCheckEditBezHS.Enabled = False
            Else
                BButtonEditEx1.EditValue = CisloUctu
                ' Otherwise the account stays editable, and its picker is limited to
                ' tUcetAnalytika rows that match the analytic-account criteria.
                BButtonEditEx1.SetParams(GetType(Data.tUcetAnalytika), NameOf(Data.tUcetAnalytika.Ucet), Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet())
            End If
        End If
        UrobZmenuUctu()
        ZmenCheckHS()

        ' For a non-calendar year, AppRok is passed on so the period lists are built for that
        ' year.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(dtObd, BComboBoxEditObdoOd, oParamObjekt.ObdobieOd, True)
            SpolFun.NastavObdobia(dtObd, BComboBoxEditObdoDO, oParamObjekt.ObdobieDo, True)
        Else
            SpolFun.NastavObdobia(dtObd, BComboBoxEditObdoOd, oParamObjekt.ObdobieOd, True, Uow.AplikaciaData.ROT.AppRok)
            SpolFun.NastavObdobia(dtObd, BComboBoxEditObdoDO, oParamObjekt.ObdobieDo, True, Uow.AplikaciaData.ROT.AppRok)
        End If
        BComboBoxEditObdoOd.EditValue = oParamObjekt.ObdobieOd
        BComboBoxEditObdoDO.EditValue = oParamObjekt.ObdobieDo
        BTextEditRokObdo.EditValue = AplikaciaWin.AplikaciaData.ROT.AppRok.Rok


        SpolFun.BindXpoLookupView(BLookUpEditXpcHS, "Cislo", DataSpolFun.GetView(Of Data.tHS)(Uow, Nothing, Nothing), String.Empty, {NameOf(Data.tHS.Cislo), NameOf(Data.tHS.Nazov)}, Nothing, 0, -1, "EditValueObject")

        SpolFun.NastavRoky(dt, BLookUpEditObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok)

    End Sub

    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate
        If e.FieldValue IsNot Nothing Then
            ' The total is replaced only when the field value is not Nothing.
            e.TotalValue = CelkStav
        End If
    End Sub

    Public Sub initAsData()
        Me.loaded = True
        ' The grid is forced to initialize before its DataSource is assigned and NapocitajUdaje
        ' runs.
        GridControl1.ForceInitialize()
        GridControl1.DataSource = TableStavy
        NapocitajUdaje()
    End Sub

End Class
End Namespace

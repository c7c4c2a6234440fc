' Binds this parameter page's lookup editors and check boxes to settings when it loads, but only
' outside the designer. All six account lookups read one view of analytic accounts filtered by
' DajCriteriaAnalytUcet. Both document-type lookups share a single unfiltered view. Both views
' come from the unit of work on NastaveniaOasisGlobal cast to XpoEcoSun. Validator accepts any
' input, and a check-change handler flags the parent form.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parPU
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so this page never rejects its values.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parPU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipping this in design mode keeps the designer from casting NastaveniaOasisGlobal and
        ' building data views.
        If Not Systemove.IsDesignMode Then
            Dim fUow As UnitOfWorkEcoSun = CType(NastaveniaOasisGlobal, XpoEcoSun).Uow
            Dim lcolUcetNazov As String() = New String() {"Ucet", "Nazov"}
            Dim lcolDruhNazov As String() = New String() {"Druh", "Nazov"}
            ' One view is reused by every account lookup, so each lists the same filtered accounts
            ' with Ucet and Nazov columns.
            Dim fViewUcetAnalytika As XpViewSun = DataSpolFun.GetView(Of tUcetAnalytika)(fUow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing)
            Dim fViewDruh As XpViewSun = DataSpolFun.GetView(Of tDruhUctDokladu)(fUow, Nothing, Nothing)

            SpolFun.BindXpoLookupView(BLookUpEditUcetHV, "Ucet", fViewUcetAnalytika, _frmEditDetail.BindProperty("UcetHV"), lcolUcetNazov, NastaveniaPuGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetPZ, "Ucet", fViewUcetAnalytika, _frmEditDetail.BindProperty("UcetPriebeznejZavierky"), lcolUcetNazov, NastaveniaPuGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetHVS, "Ucet", fViewUcetAnalytika, _frmEditDetail.BindProperty("UcetSchvalovanieHV"), lcolUcetNazov, NastaveniaPuGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetZS, "Ucet", fViewUcetAnalytika, _frmEditDetail.BindProperty("UcetSuvahovyZaciatocny"), lcolUcetNazov, NastaveniaPuGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetKS, "Ucet", fViewUcetAnalytika, _frmEditDetail.BindProperty("UcetSuvahovyKonecny"), lcolUcetNazov, NastaveniaPuGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetZPE, "Ucet", fViewUcetAnalytika, _frmEditDetail.BindProperty("UcetPodsuvahovaEvidencia"), lcolUcetNazov, NastaveniaPuGlobal, 0, -1, "EditValueObject")
            ' Document-type lookups key on Druh and share fViewDruh, which has no criteria.
            SpolFun.BindXpoLookupView(BLookUpEditDruhDokUD, "Druh", fViewDruh, _frmEditDetail.BindProperty("DruhDokladuUzatvDavka"), lcolDruhNazov, NastaveniaPuGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditDruhDokOD, "Druh", fViewDruh, _frmEditDetail.BindProperty("DruhDokladuOtvDavka"), lcolDruhNazov, NastaveniaPuGlobal, 0, -1, "EditValueObject")

            ' Formatting is enabled so the binding can convert between the editor's EditValue and
            ' the type of the settings property.
            BCheckEditGenDavNaUzivatela.DataBindings.Add(New Binding("EditValue", NastaveniaPuGlobal, "GenDavNaUzivatela", True))
            BCheckEditGenDavNezlucovatPolozky.DataBindings.Add(New Binding("EditValue", NastaveniaPuGlobal, "GenDavNezlucovatPolozkyPok", True))
            BCheckEditGenerovatPriamoDoDennika.DataBindings.Add(New Binding("EditValue", NastaveniaPuGlobal, "GenDavPriamoDoDennika", True))
            BCheckEditHkPoHs.DataBindings.Add(New Binding("EditValue", NastaveniaPuGlobal, "SledovatHkPoHs", True))
            BCheckEditVyzadovatHS.DataBindings.Add(New Binding("EditValue", NastaveniaPuGlobal, "VyzadovatHS", True))

            ' Runs after every control on the page has been bound.
            OznacGlobalnePrvky(BLayoutControl1)
        End If
    End Sub

    Private Sub BCheckEditMajetok_CheckedChanged(sender As Object, e As EventArgs)
        ' Sets ZmenaModulov on the parent parameter form whenever the check state changes.
        parentParamForm.ZmenaModulov = True
    End Sub
End Class

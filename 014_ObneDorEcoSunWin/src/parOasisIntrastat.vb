' Intrastat settings panel: outside the designer, it binds its lookup and value editors to the
' global settings object and lets the user pick a folder. There are two parallel control sets,
' plain and PE-suffixed, and each is bound to the settings property with the matching suffix.
' Every lookup list is read from the unit of work of the global settings, so list items and the
' edited settings share one session. Validation always passes.
#Region "Imports"
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
#End Region

Public Class parOasisIntrastat
    Inherits _parEcoSun

    ''' <summary>
    ''' The base class receives the parameter object before InitializeComponent creates the
    ''' controls.
    ''' </summary>
    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' No field on this panel is ever reported as invalid.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parOasisPrijem_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' All binding is skipped in design mode; only the marking of global elements at the end of
        ' the handler runs there.
        If Not Systemove.IsDesignMode Then
            ' CType throws if the global settings object is not an XpoEcoSun, so this panel
            ' depends on that concrete type.
            Dim lUow As UnitOfWorkEcoSun = CType(NastaveniaOasisGlobal, XpoEcoSun).Uow

            ' In service mode the flag is set False on all eight lookups, otherwise True, so the
            ' plain and PE sets always match.
            If Systemove.ServisnyMod Then
                BLookUpEditDopravaIntrastat.VypniTriBodkyTlacitka = False
                BLookUpEditXpcDodacie.VypniTriBodkyTlacitka = False
                BLookUpEditXpcDruhObchodu.VypniTriBodkyTlacitka = False
                BLookUpEditXpcRegion.VypniTriBodkyTlacitka = False

                BLookUpEditDopravaIntrastatPE.VypniTriBodkyTlacitka = False
                BLookUpEditXpcDodaciePE.VypniTriBodkyTlacitka = False
                BLookUpEditXpcDruhObchoduPE.VypniTriBodkyTlacitka = False
                BLookUpEditXpcRegionPE.VypniTriBodkyTlacitka = False
            Else
                BLookUpEditDopravaIntrastat.VypniTriBodkyTlacitka = True
                BLookUpEditXpcDodacie.VypniTriBodkyTlacitka = True
                BLookUpEditXpcDruhObchodu.VypniTriBodkyTlacitka = True
                BLookUpEditXpcRegion.VypniTriBodkyTlacitka = True

                BLookUpEditDopravaIntrastatPE.VypniTriBodkyTlacitka = True
                BLookUpEditXpcDodaciePE.VypniTriBodkyTlacitka = True
                BLookUpEditXpcDruhObchoduPE.VypniTriBodkyTlacitka = True
                BLookUpEditXpcRegionPE.VypniTriBodkyTlacitka = True
            End If

            ' Both filter arguments are Nothing, so each lookup lists every row of its type; the
            ' string array gives the columns shown in the dropdown.
            SpolFun.BindXpoLookupView(BLookUpEditDopravaIntrastat, "Nazov", DataSpolFun.GetView(Of tDopravaIntrastat)(lUow, Nothing, Nothing), _frmEditDetail.BindProperty("DopravaIntrastat"), {"Kod", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcDodacie, "Nazov", DataSpolFun.GetView(Of tIntrastatDodaciePodmienky)(lUow, Nothing, Nothing), _frmEditDetail.BindProperty("IntrastatDodaciePodmienky"), {"Kod", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            ' Trade-type lookups also show PlatnostOd, because rows may differ only by validity
            ' start.
            SpolFun.BindXpoLookupView(BLookUpEditXpcDruhObchodu, "Nazov", DataSpolFun.GetView(Of tIntrastatDruhObchodu)(lUow, Nothing, Nothing), _frmEditDetail.BindProperty("IntrastatDruhObchodu"), {"Kod", "PlatnostOd", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            ' The region lookup uses tKraj and displays Kraj rather than Nazov.
            SpolFun.BindXpoLookupView(BLookUpEditXpcRegion, "Kraj", DataSpolFun.GetView(Of tKraj)(lUow, Nothing, Nothing), _frmEditDetail.BindProperty("IntrastatRegion"), {"KrajKod", "Kraj"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")

            ' These lines mirror the four above, binding the same views to the PE-suffixed
            ' properties.
            SpolFun.BindXpoLookupView(BLookUpEditDopravaIntrastatPE, "Nazov", DataSpolFun.GetView(Of tDopravaIntrastat)(lUow, Nothing, Nothing), _frmEditDetail.BindProperty("DopravaIntrastatPE"), {"Kod", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcDodaciePE, "Nazov", DataSpolFun.GetView(Of tIntrastatDodaciePodmienky)(lUow, Nothing, Nothing), _frmEditDetail.BindProperty("IntrastatDodaciePodmienkyPE"), {"Kod", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcDruhObchoduPE, "Nazov", DataSpolFun.GetView(Of tIntrastatDruhObchodu)(lUow, Nothing, Nothing), _frmEditDetail.BindProperty("IntrastatDruhObchoduPE"), {"Kod", "PlatnostOd", "Nazov"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditXpcRegionPE, "Kraj", DataSpolFun.GetView(Of tKraj)(lUow, Nothing, Nothing), _frmEditDetail.BindProperty("IntrastatRegionPE"), {"KrajKod", "Kraj"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")

            ' These editors bind EditValue straight to the settings properties with formatting
            ' enabled.
            BButtonEditIntrastatAdresar.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "IntrastatAdresar", True))
            BCalcEditPrahTransakcie.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "IntrastatPrahTransakcie", True))
            SpolFun.BindXpoTextEdit(BTextEditKodPrahu, "IntrastatKodPrahuTransakcie", NastaveniaOasisGlobal, NastaveniaOasisGlobal, False)

            ' PE threshold and code follow the same pattern as the plain pair.
            BCalcEditPrahTransakciePE.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "IntrastatPrahTransakciePE", True))
            SpolFun.BindXpoTextEdit(BTextEditKodPrahuPE, "IntrastatKodPrahuTransakciePE", NastaveniaOasisGlobal, NastaveniaOasisGlobal, False)
        End If
        ' Runs in design mode too, after any bindings exist.
        Me.OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Sub BButtonEditIntrastatAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditIntrastatAdresar.ButtonClick
        ' The dialog starts at My Computer with the current text preselected; the text is only
        ' replaced when the user confirms with OK.
        Dim fbd As New System.Windows.Forms.FolderBrowserDialog()
        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        fbd.SelectedPath = BButtonEditIntrastatAdresar.Text

        Dim result As DialogResult = fbd.ShowDialog()

        If result = DialogResult.OK Then
            BButtonEditIntrastatAdresar.Text = fbd.SelectedPath
        End If
    End Sub

End Class

' Edit form for one work-function record that binds its editors to the edited object's properties,
' including the code, name, category, bonus fields and a lookup of payroll item definitions. The
' parameterised constructor calls InitProperties, which binds the editors and then sets which
' layout items are visible. Visibility depends on the global attendance-system setting and on
' whether a file exists.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.Systemove

Namespace EcoSun.Win.Pam
Public Class EditPracovnaFunkcia
    Inherits _frmEditDetail

    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            ' DirectCast throws InvalidCastException if AplikaciaData is not an
            ' AplikaciaDataEcosun.
            Return DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' In the designer, binding and settings lookups are skipped because there is no edit data
        ' to bind to.
        If IsDesignMode Then Return
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditKodFunkcie, "Kod")
        BindXpoTextEdit(BTextEditNazovFunkcie, "Nazov")
        BEnumGridLookUpEditKetegoria.SetParams(Me, "Kategoria", GetType(enumKategoriaCinnostPam), False)
        BindXpoCheckEdit(BCheckEditSobota, "NeimportovatSobota")
        BindXpoCheckEdit(BCheckEditNedela, "NeimportovatNedela")
        BindXpoCheckEdit(BCheckEditNadcas, "NeimportovatNadcas")
        BindXpoTextEdit(BCalcEditCiastkaPremie, "CiastkaNaPremiu")
        BindXpoCheckEdit(BCheckEditPocitatPremiu, "GenerovatDochPremiu")
        ' The ? placeholder takes Parametrizovany, so the lookup offers only payroll item
        ' definitions whose Viditelnost has that value.
        Dim FilterBPolozkaViditelnostMZ = CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Viditelnost)}=?", enumViditelnostMzdovychPoloziek.Parametrizovany)
        ' The lookup's collection uses the form's EditUnitOfWork with an empty sort array, so no
        ' explicit ordering is applied.
        BindXpoLookup(BLookUpEditXpcOdchylka, "CelyNazov", New XPCollectionSun(EditUnitOfWork, GetType(tDefiniciaMzdovaPolozka), FilterBPolozkaViditelnostMZ, New SortProperty() {}), $"{NameOf(tCisPracFunkciaPam.OdchylkaPrePremiu)}!", NameOf(tDefiniciaMzdovaPolozka.CelyNazov))

        ' The three weekend and overtime checkbox rows are shown only for DligerElektronicky and
        ' hidden for every other attendance system.
        If PamNastaveniaGlobal.DochadzkovySystem = enumDochadzkovySystem.DligerElektronicky Then
            Me.LCNadcas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LCNedela.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LCSobota.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.LCNadcas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LCNedela.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LCSobota.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The relative path resolves against the process's current directory and is checked only
        ' once, when the form is built.
        If File.Exists("nem_elk.dat") Then
            BLCGroupPritomnostnaPremia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLCGroupPritomnostnaPremia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace

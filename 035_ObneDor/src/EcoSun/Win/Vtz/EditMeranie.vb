' Edit form for one tMeranie record, opened with EditDetailParametre and bound to the record's
' fields through the base class's XPO binding helpers. Lookup lists for measurement kinds and
' units are XPCollectionSun collections created on the form's EditUnitOfWork, so chosen references
' come from the same unit of work as the edited object. When a new record loads, the
' copy-to-inspections check is switched on. Changing the device kind or the electrical device type
' calls shared helpers on EditZariadenieVtz that adjust the type editor, its layout item and the
' filter on the measurement-kind lookup.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
    Public Class EditMeranie
        Inherits _frmEditDetail

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Binding runs only outside the designer and only after InitializeComponent has created
        ''' the editors; the parameterless constructor binds nothing.
        ''' </summary>
        Public Sub New(EDP As EditDetailParametre)
            MyBase.New(EDP)
            InitializeComponent()
            If Not Systemove.IsDesignMode Then
                InitProperties()
            End If
            ' The edited object is kept typed as tMeranie; CType throws if EditObject holds
            ' another type.
            oPomocnyObjekt = CType(EditObject, tMeranie)
        End Sub

        Private Sub InitProperties()
            BEnumGridLookUpEditDruhZariadenia.SetParams(Me, tMeranie.Fields.DruhVtz.PropertyName, GetType(EnumDruhVTZ))
            BindXpoLookup(BLookUpEditXnoDruhMerania, tDruhMerania.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tDruhMerania)), tMeranie.Fields.DruhMerania.PropertyName & "!", New String() {tDruhMerania.Fields.Nazov.PropertyName})
            BEnumGridLookUpEditTypElektrickehoZariadenia.SetParams(Me, tMeranie.Fields.TypZariadeniaElektricke.PropertyName, GetType(EnumTypCiselnika))
            BindXpoTextEdit(BTextEditSkratka, tMeranie.Fields.Skratka.PropertyName)
            BindXpoTextEdit(BTextEditNazov, tMeranie.Fields.Nazov.PropertyName)
            BindXpoTextEdit(BCalcEditMinHodnota, tMeranie.Fields.MinHodnota.PropertyName)
            BindXpoTextEdit(BCalcEditMaxHodnota, tMeranie.Fields.MaxHodnota.PropertyName)
            BindXpoTextEdit(BCalcEditHodnota, tMeranie.Fields.Hodnota.PropertyName)
            ' Units are listed with both their Kod and Nazov columns.
            BindXpoLookup(BLookUpEditXnoMernaJednotka, tMernaJednotka.Fields.Kod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tMernaJednotka)), tMeranie.Fields.MernaJednotka.PropertyName & "!", New String() {tMernaJednotka.Fields.Kod.PropertyName, tMernaJednotka.Fields.Nazov.PropertyName})

            BindXpoTextEdit(BMemoEditPopis, tMeranie.Fields.Popis.PropertyName)
            BindXpoCheckEdit(BCheckEditKopirovatNaPrehliadky, tMeranie.Fields.KopirovatNaPrehliadky.PropertyName)
        End Sub

        Public Sub LoadInitControls()
            If BCheckEditKopirovatNaPrehliadky.EditValue = False Then
                BCheckEditKopirovatNaPrehliadky.EditValue = True
            End If
        End Sub

        Private Sub EditMeranie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' Only new records get the NovyKopia flag on the button bar and the default check
            ' value; existing records keep their stored value.
            If EditMod = EditMod.Novy Then
                Me.UcStyriEditTlacitka1.NovyKopia = True
                LoadInitControls()
            End If
        End Sub

        Private Sub BEnumGridLookUpEditDruhZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhZariadenia.EditValueChanged
            ' The electrical type editor is set up first, and then the measurement-kind filter is
            ' applied from the device kind.
            EditZariadenieVtz.NastavTEZPodlaDruhuVtz(BEnumGridLookUpEditTypElektrickehoZariadenia, BEnumGridLookUpEditDruhZariadenia, LayoutControlItemTEZ)
            EditZariadenieVtz.NastavFilterPodlaDruhuVtz(BLookUpEditXnoDruhMerania, BEnumGridLookUpEditDruhZariadenia)
        End Sub

        Private Sub BEnumGridLookUpEditTypElektrickehoZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditTypElektrickehoZariadenia.EditValueChanged
            EditZariadenieVtz.NastavFilterPodlaTEZ(BLookUpEditXnoDruhMerania, BEnumGridLookUpEditTypElektrickehoZariadenia)
        End Sub
    End Class
End Namespace

' Edit form for one record that binds its text, lookup and enum combo editors to the edited
' object's properties through the base form's binding helpers. Bindings are set up only by the
' parameterized constructor. Two combo boxes drive the parameter-kind lookup: a change in the
' first one reconfigures the second combo and its layout item and filters the lookup, while a
' change in the second one refilters the lookup, both through shared routines on
' EditZariadenieVtz.
Imports DevExpress.Utils.Menu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class EditCisTechnickyParameter
    Inherits _frmEditDetail

    ''' <summary>
    ''' Builds the controls only, with no bindings and no edit parameters.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' The bindings build XPCollectionSun instances over EditUnitOfWork, so they run only
        ' outside the designer.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
        oPomocnyObjekt = EditObject
    End Sub

    Private Sub InitProperties()
        BImageComboBoxEditDruhZariadenia.SetParams(Me, "DruhVtz", GetType(EnumDruhVTZ), False)
        BindXpoLookup(BLookUpEditXnoDruhTechnickehoParametra, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhTechnickehoParametra)), "DruhTechnickehoParametra!", "Nazov")
        BImageComboBoxEditTypElektrickehoZariadenia.SetParams(Me, "TypZariadeniaElektricke", GetType(EnumTypCiselnika), False)

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditHodnota, "Hodnota")
        BindXpoLookup(BLookUpEditXnoMernaJednotka, tMernaJednotka.Fields.Kod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tMernaJednotka)), "MernaJednotka!", "Kod", "Nazov")
    End Sub

    Private Sub EditCisTechnickyParameter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' For a new record, the edit-button control is switched to its NovyKopia mode.
        If EditMod = EditMod.emNova Then UcStyriEditTlacitka1.NovyKopia = True
    End Sub

    Private Sub BImageComboBoxEditDruhZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditDruhZariadenia.EditValueChanged
        ' The second combo and its layout item are adjusted before the lookup filter, and both
        ' calls read the current value of the first combo.
        EditZariadenieVtz.NastavTEZPodlaDruhuVtz(BImageComboBoxEditTypElektrickehoZariadenia, BImageComboBoxEditDruhZariadenia, BLayoutControlItemTEZ)
        EditZariadenieVtz.NastavFilterPodlaDruhuVtz(BLookUpEditXnoDruhTechnickehoParametra, BImageComboBoxEditDruhZariadenia)
    End Sub

    Private Sub BImageComboBoxEditTypElektrickehoZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypElektrickehoZariadenia.EditValueChanged
        ' Only the lookup filter is refreshed here, based on the second combo's value.
        EditZariadenieVtz.NastavFilterPodlaTEZ(BLookUpEditXnoDruhTechnickehoParametra, BImageComboBoxEditTypElektrickehoZariadenia)
    End Sub
End Class
End Namespace

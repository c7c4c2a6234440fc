' Edit form for a tDelenie record. Both constructors run InitializeComponent before InitControls,
' so the designer controls exist before they are bound. The selected card's catalog values and the
' planned and actual split and remaining quantities appear in display editors, which are refilled
' whenever the card changes. A child grid edits the record's Polozky collection. A new record
' whose date is before today gets the current date when the form is shown.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditDelenie
    Public ReadOnly Property Delenie As tDelenie
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        ' Initialize the components
        InitializeComponent()

        InitControls()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Initialize the components
        InitializeComponent()

        InitControls()
    End Sub

    Private Sub InitControls()
        ' When this application flag is set, only the caption of the card layout item changes; the
        ' binding stays the same.
        If AplikaciaData.SpolocneAppData.LorreRex Then
            layKarta.Text = "Zvitok"
        End If

        ' The lookup lists only cards whose catalog variant type is VývrobaKonečný and whose Stav
        ' is above zero, and shows warehouse number plus four catalog columns.
        BindSearchLookUpEditLinq(BSearchLookUpEditKarta, GetType(tKarta), "KatalogCisloNazov",
                                 New QueryHelper(New DevExpress.Xpo.XPQuery(Of tKarta)(EditUnitOfWork),
                                                 DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.VariantTyp=? and Stav>0", New Object() {tKatalog.eVariantTyp.VývrobaKonečný}),
                                                 "New(Oid)", "", ""),
                                 "SkladKarta!",
                                 New String() {String.Format("{0}.{1}", "Sklad", "Cislo"),
                                               String.Format("{0}.{1}", "Katalog", "VariantKod"),
                                               String.Format("{0}.{1}", "Katalog", "Nazov"),
                                               String.Format("{0}.{1}", "Katalog", "Rozmer"),
                                               String.Format("{0}.{1}", "Katalog", "Akost")},
                                 800, 0)

        BSearchLookUpEditKarta.ViacslovneVyhladavanie = True

        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BTextEditPoznamka, "Poznamka")

        BindImageComboBoxEditEnum(BImageComboBoxEditStav, GetType(eDelenieStav), "Stav", False)
        BindXpoTextEdit(BTextEditCisloRH, "CisloRH")

        NaplnSkupiny()

        UPanelGridVysledky.InitAsChildEdit(EditObject, "Polozky", GetType(EditDeleniePol), AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' The null-conditional reads leave the catalog editors empty when no card is selected. The
    ''' four quantity editors are read from the record either way.
    ''' </summary>
    Friend Sub NaplnSkupiny()
        BTextEditCislo.EditValue = Delenie.SkladKarta?.Katalog.Cislo
        BTextEditRozmer.EditValue = Delenie.SkladKarta?.Katalog.Rozmer
        BTextEditAtest.EditValue = Delenie.SkladKarta?.Katalog.Atest
        BTextEditTavba.EditValue = Delenie.SkladKarta?.Katalog.Dopln_No1
        BCalcEditHmotnost.EditValue = Delenie.SkladKarta?.Katalog.Hmotnost
        BCalcEditPlanRozdelHmotnost.EditValue = Delenie.RozdelenePlanovaneMnozstvo
        BCalcEditPlanZostatok.EditValue = Delenie.ZostatokPlanovaneMnozstvo
        BCalcEditSkutRozdelHmotnost.EditValue = Delenie.RozdeleneSkutocneMnozstvo
        BCalcEditSkutZostatok.EditValue = Delenie.ZostatokSkutocneMnozstvo
    End Sub

    Private Sub BSearchLookUpEditKarta_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditKarta.EditValueChanged
        NaplnSkupiny()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' When a layout saved as version "1" has the note item hidden, the note is restored below
        ' the card item, or into the root group if the card item is also hidden.
        If e.PreviousVersion = "1" Then
            If Me.layPoznamka.IsHidden Then
                If Me.layKarta.IsHidden Then
                    Me.layPoznamka.RestoreFromCustomization(Me.LayoutControlGroup1)
                Else
                    Me.layPoznamka.RestoreFromCustomization(Me.layKarta, DevExpress.XtraLayout.Utils.InsertType.Bottom)
                End If
            End If
        End If
    End Sub


    Private Sub EditDelenie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Only the date part is compared, so a new record dated earlier today keeps its value. One
        ' dated yesterday is set to the current date and time.
        If EditMod = EditMod.Novy AndAlso Delenie.Datum.Date < Today Then
            BDateEditDatum.EditValue = Date.Now
        End If
    End Sub
End Class
End Namespace

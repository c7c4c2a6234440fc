' Edit-detail form, built on _frmEditDetail, whose controls are bound to the edited record. Each
' constructor runs InitializeComponent and then InitControls, except in design mode, so the
' bindings exist before the form is used. InitControls always binds Nazov. Only when
' SpolocneAppData.Zalletec is set does it also bind three packaging lookups, two document-type
' lookups and a printer combo; otherwise it hides five layout items.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditDotykProfil
    Inherits Fw.Win._frmEditDetail

    Public Sub New()
        If Not Fw.Base.Systemove.IsDesignMode Then
            Me.InitializeComponent()
            InitControls()
        End If
    End Sub

    ''' <summary>
    ''' Passes the parameters to the base form before the controls are created and bound.
    ''' </summary>
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        If Not Fw.Base.Systemove.IsDesignMode Then         '36417
            Me.InitializeComponent()
            InitControls()
        End If
    End Sub

    Private Sub InitControls()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        ' When this flag is false, none of the lookups or the printer combo below are bound.
        If AplikaciaData.SpolocneAppData.Zalletec Then
            BLookUpEditXpcObal1.VypniTriBodkyTlacitka = True
            BLookUpEditXpcObal2.VypniTriBodkyTlacitka = True
            BLookUpEditXpcObal3.VypniTriBodkyTlacitka = True
            BLookUpEditXpcDokladTypRozrabka.VypniTriBodkyTlacitka = True
            BLookUpEditXpcDokladTypExpedicia.VypniTriBodkyTlacitka = True

            ' Each packaging lookup displays Katalog.Nazov, lists Sklad.Cislo and Katalog.Nazov,
            ' and stores a Guid in Obal1, Obal2 or Obal3 from an unfiltered tKartaObal view.
            BindXpoLookupViewGuid(BLookUpEditXpcObal1, "Katalog.Nazov",
            GetView(Of tKartaObal)(Nothing, Nothing),
            "Obal1",
            {"Sklad.Cislo", "Katalog.Nazov"}, 0)
            BindXpoLookupViewGuid(BLookUpEditXpcObal2, "Katalog.Nazov",
            GetView(Of tKartaObal)(Nothing, Nothing),
            "Obal2",
            {"Sklad.Cislo", "Katalog.Nazov"}, 0)
            BindXpoLookupViewGuid(BLookUpEditXpcObal3, "Katalog.Nazov",
            GetView(Of tKartaObal)(Nothing, Nothing),
            "Obal3",
            {"Sklad.Cislo", "Katalog.Nazov"}, 0)

            ' Both document-type lookups use the same pattern but filter tDokladTyp on
            ' TypPohybu.Tpoh, with 150 here and 200 for the next one.
            BindXpoLookupViewGuid(BLookUpEditXpcDokladTypRozrabka, "Kod",
                    GetView(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Tpoh=?", 150), Nothing),
                    "DokladTypRozrabka",
                    {"Kod", "Nazov"}, 0)
            BindXpoLookupViewGuid(BLookUpEditXpcDokladTypExpedicia, "Kod",
                    GetView(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Tpoh=?", 200), Nothing),
                    "DokladTypExpedicia",
                    {"Kod", "Nazov"}, 0)

            ' Printer names are loaded once, when the form initializes. With the text editor
            ' disabled, only a listed installed printer can be chosen.
            BComboBoxEditTlaciaren.DataBindings.Add(New Binding("EditValue", Me.EditCollection, "Tlaciaren", True))
            BComboBoxEditTlaciaren.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            BComboBoxEditTlaciaren.Properties.Items.AddRange(System.Drawing.Printing.PrinterSettings.InstalledPrinters)
        Else
            ' These items are hidden only when the flag is false.
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Layout upgrades are left to the inherited LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace

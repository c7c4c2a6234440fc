' Provides an edit form for an inventory document on top of EditDoklad. The parameterised
' constructor hands its parameters to the base, then InitProperties assigns designer controls to
' base-class fields and binds fields before InitBaseControls runs. Each tab's content is created
' only when that page is first initialised, and each is bound to the edited object. On load, the
' title gains the warehouse and focus depends on edit mode.
Namespace EcoSun.Win.Fenrevel
Public Class EditInventura
    Inherits EditDoklad

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        ' This must follow InitializeComponent, because it references the controls that call
        ' creates.
        InitProperties()
        InitBaseControls()

    End Sub

    Private Sub InitProperties()

        pbLookUpTypDokladu = BLookUpTypDokladu
        BindXpoTextEdit(BTextEditPopis, "Popis")

        pBDateEditDatum = BDateEditDatInv
        BindXpoTextEdit(BTextEditCisloInv, "Cislo")

        pXtraTabControl = XtraTabControl1
        pTabPagePolozky = TabPagePolozky
        ' The lookup lists tKartaSkupina records from the form's EditUnitOfWork and shows the
        ' Skupina and Nazov columns.
        BindXpoLookup(BLookUpEditXpcTovSkupina, "Skupina", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tKartaSkupina)), "KartaSkupina!", {"Skupina", "Nazov"})

        pbLookUpEditZodpovedny = BLookUpEditZodpovedny

        pCheckNezobrazitSkener = BCheckEditNezobrazitSkener

        InitPanels()

    End Sub

    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit

        If page Is TabPagePolozky Then

            ' This is a field, not a local, because the load handler and the row-count handlers
            ' use it later.
            puPanelGridPol = New uPanelGridPol
            With puPanelGridPol
                .DC_Postfix = "PI"
            End With

            InitpuPanelGridPol()

            page.AddPanel(puPanelGridPol, LayNew)

            ' Items come from the edited object's "PolozkyInv" collection and open in EditPolInv.
            puPanelGridPol.InitAsChildEdit(EditObject, "PolozkyInv", GetType(EditPolInv), AplikaciaWin, True, Nothing, True)

        ElseIf page Is TabPagePrilohy Then

            Dim lPanelPrilohy As New uPanelGridFileEcoSun
            page.AddPanel(lPanelPrilohy, LayNew)
            lPanelPrilohy.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is TabPagePoznamka Then

            Dim lRTFpanel As New Fw.Win.RTFpanel
            page.AddUserControl(lRTFpanel, Nothing)

            BindXpoRtfPanel(lRTFpanel, "Poznamka")

        ElseIf page Is TabPageTexty Then

            Dim lPanelVrchSpod As New uPanelDvaTexty
            page.AddUserControl(lPanelVrchSpod, Nothing)

            BindXpoRtfPanel(lPanelVrchSpod.RtFpanelVrchny, "TextVrchny")
            BindXpoRtfPanel(lPanelVrchSpod.RtFpanelSpodny, "TextSpodny")

        End If

    End Sub

    Private Sub EditInventura_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Not Fw.Base.Systemove.IsDesignMode Then

            ' When Sklad is Nothing, ?. yields Nothing, so the title ends with " - ".
            Me.Text = Me.Text & " - " & DirectCast(EditObject, EcoSun.Data.tDokladInventura).Sklad?.CisloNazov

            If EditMod = Fw.Win.EditMod.emNovyZaznam Then
                BTextEditCisloInv.Select()
            Else
                puPanelGridPol.GridControl.Select()
            End If

        End If

    End Sub

    Private Sub UPanelGridPol_RefreshChildData()
        ' The group stays editable only while there are no items: 0 rows enables it, and 1 or more
        ' disables it.
        BLookUpEditXpcTovSkupina.Enabled = (puPanelGridPol.GridView.RowCount < 1)
    End Sub

    Private Sub UPanelGridPol_GridRowChanged()
        BLookUpEditXpcTovSkupina.Enabled = (puPanelGridPol.GridView.RowCount < 1)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace

' Builds a grid form whose master panel lists tVtzPoziarnaNadrz records and opens
' EditPoziarnaNadrzV3 for editing, with detail panels that follow the selected master row. The
' global SposobEvidencie setting picks the master panel's name in the constructor and its
' DC_Postfix on load. Only the values 1 and 3 are mapped, so any other value keeps the designer's
' name and postfix. A layout version of "1" makes the layout control raise LayoutUpgrade for saved
' layouts with a different version.
Namespace EcoSun.Win.Vtz
Public Class GridPoziarnaNadrzV3
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        'workaround na zobrazovanie textov namiesto obrázkov 
        'Pozor pri zmene layoutu sa musi menit tato verzie
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        BLayoutControl1.LayoutVersion = "1"
        ' Renaming here, before Load, means the master panel already carries its mode-specific
        ' name when it is initialized.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridPoziarneUzavery1.Name = "UPanelGridPoziarneNadrze_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridPoziarneUzavery1.Name = "UPanelGridPoziarneNadrze_Zakladne"
        End If
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so all designer and mode setup runs before the grid
    ''' parameters and form mode are stored.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' Runs when a stored layout's version differs from "1". For a layout stored with no version, a
    ''' hidden technical-parameters item is moved back into its group and shown; any other stored
    ''' version is left unchanged.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim layoutItem = Me.LayoutControlItemTechParamPoziarnyUzaverV3
        If String.IsNullOrEmpty(e.PreviousVersion) AndAlso layoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
            layoutItem.RestoreFromCustomization(Me.LayoutControlGroupTechnickeParametre)
            layoutItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub GridOrganizacia_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' One unit of work backs the server-mode collection source that feeds the master grid.
        Dim oUOW As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        UPanelGridPoziarneUzavery1.oAplikaciaData = Me.AplikaciaData

        ' Uses the same 1/3 mapping as the constructor and must be set before InitAsParent.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridPoziarneUzavery1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridPoziarneUzavery1.DC_Postfix = "Zakladne"
        End If

        Dim oDSearch As New Fw.Data.XPServerCollectionSourceSun(oUOW, GetType(Data.tVtzPoziarnaNadrz))
        UPanelGridPoziarneUzavery1.InitAsParent(oDSearch, GetType(EditPoziarnaNadrzV3), AplikaciaWin, False, False)

        ' The master must be initialized first, because every detail panel below binds to it.
        TechParamPoziarnaNadrzV31.InitAsGridChild(UPanelGridPoziarneUzavery1)
        UPanelGridNedostatky.InitAsGridChild(UPanelGridPoziarneUzavery1, Me.AplikaciaWin)

        PanelObrazky.InitAsGridChild(UPanelGridPoziarneUzavery1)

        UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        ' Each child panel binds to a collection property of the selected master row by name.
        ' Passing Nothing gives it no edit form type.
        UPanelGridPrehliadky1.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnaNadrz.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridPorucha.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnaNadrz.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, False, False)

        ' Only this child panel gets an edit form. Two of its bar buttons are hidden after
        ' initialization.
        UPanelGridDefiniciaPrehliadok.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnaNadrz.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, False, False)
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnaNadrz.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridPolozkyZariadenia.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnaNadrz.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridZoznamDokumetnacie1.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnaNadrz.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, False, False)

    End Sub

End Class
End Namespace

' Sets up a grid form where one parent grid of tVtzPoziarnyUzaver records drives several child
' panels. The constructor names the parent panel from the SposobEvidencie setting, and the Load
' handler sets a matching DC_Postfix. Load then binds the parent panel to a server collection
' source and attaches every child panel to it. The parent must be initialized before the children,
' because each child is registered against it.
Namespace EcoSun.Win.Vtz
Public Class GridPoziarnyUzaverV3
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Tento hovor je požadovaný dizajnérom.
        InitializeComponent()

        ' Only the values 1 and 3 rename the panel; any other value keeps the name from
        ' InitializeComponent.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridPoziarneUzavery1.Name = "UPanelGridPoziarneUzavery_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridPoziarneUzavery1.Name = "UPanelGridPoziarneUzavery_Zakladne"
        End If

    End Sub

    ''' <summary>
    ''' Chains to the first constructor, so designer setup and panel naming run before the form
    ''' parameters and mode are copied.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridOrganizacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim od As New Data.UnitOfWorkEcoSun(AplikaciaData)

        UPanelGridPoziarneUzavery1.oAplikaciaData = AplikaciaData

        ' Uses the same two-value choice as the constructor; for any other value, DC_Postfix is
        ' not set here.
        If CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridPoziarneUzavery1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridPoziarneUzavery1.DC_Postfix = "Zakladne"
        End If

        Dim ods As New Fw.Data.XPServerCollectionSourceSun(od, GetType(Data.tVtzPoziarnyUzaver))

        ' oAplikaciaData and DC_Postfix are already set when InitAsParent runs;
        ' EditPoziarnyUzaverV3 is passed as the edit form type.
        UPanelGridPoziarneUzavery1.InitAsParent(ods, GetType(EditPoziarnyUzaverV3), AplikaciaWin, False, False)
        TechParamPoziarnyUzaverV31.InitAsGridChild(UPanelGridPoziarneUzavery1)
        UPanelGridNedostatky.InitAsGridChild(UPanelGridPoziarneUzavery1, AplikaciaWin)
        PanelObrazky.InitAsGridChild(UPanelGridPoziarneUzavery1)

        UPanelGridPrehliadky1.DC_Postfix = "Polozky"
        ' Each InitAsChildPanel takes its property name from tVtzPoziarnyUzaver.Fields instead of
        ' a literal string.
        UPanelGridPrehliadky1.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnyUzaver.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridPorucha.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnyUzaver.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, False, False)

        ' This is the only child panel given an edit form type; the others pass Nothing.
        UPanelGridDefiniciaPrehliadok.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnyUzaver.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, False, False)
        ' The two buttons are hidden after InitAsChildPanel has run.
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnyUzaver.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridPolozkyZariadenia.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnyUzaver.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, False, False)

        UPanelGridZoznamDokumetnacie1.InitAsChildPanel(UPanelGridPoziarneUzavery1, Data.tVtzPoziarnyUzaver.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, False, False)
    End Sub
End Class
End Namespace

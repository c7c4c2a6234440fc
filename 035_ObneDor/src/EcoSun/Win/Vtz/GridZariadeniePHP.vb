' Sets up a Windows form that shows tVtzZariadeniePHP records in a parent grid panel and fills
' several child panels from collection properties of the selected record. The global
' SposobEvidencie setting, read in both the constructor and Load, chooses the parent panel's Name
' and DC_Postfix for values 1 and 3; any other value keeps the designer defaults. Load creates one
' UnitOfWorkEcoSun and a server collection source over it. It then initializes the parent panel
' with EditPHP as its edit form and attaches each child panel to that parent by a property name.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
Public Class GridZariadeniePHP

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            Me.UPanelGridZariadeniePHP1.Name = "UPanelGridZariadeniePHP_PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            Me.UPanelGridZariadeniePHP1.Name = "UPanelGridZariadeniePHP_Zakladne"
        End If
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
                   lGridFormParametre As GridFormParametre)
        ' Chains to the first constructor so the panel name is already set before GridFormParam
        ' and RezimFormu are copied from the passed parameters.
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPHP_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim oUow As New UnitOfWorkEcoSun(AplikaciaData)
        UPanelGridZariadeniePHP1.oAplikaciaData = AplikaciaData
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 1 Then
            UPanelGridZariadeniePHP1.DC_Postfix = "PodlaPrevadzky"
        ElseIf CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SposobEvidencie = 3 Then
            UPanelGridZariadeniePHP1.DC_Postfix = "Zakladne"
        End If

        Dim oZariadeniePHP_Src As XPServerCollectionSourceSun
        ' This source is later also handed to RtFpanelPoznamky, so the grid and the notes panel
        ' work over the same oUow.
        oZariadeniePHP_Src = New XPServerCollectionSourceSun(oUow, GetType(Data.tVtzZariadeniePHP))
        UPanelGridZariadeniePHP1.InitAsParent(oZariadeniePHP_Src, GetType(EditPHP), AplikaciaWin, False, False)

        UPanelGridPrehliadky.DC_Postfix = "Polozky"
        ' Each child panel gets the parent panel and one collection property name. Nothing as the
        ' edit type passes no edit form, unlike EditDefiniciaPrehliadky below.
        UPanelGridPrehliadky.InitAsChildPanel(UPanelGridZariadeniePHP1, Data.tVtzZariadeniePHP.Fields.Prehliadky.PropertyName, Nothing, AplikaciaWin, False, False)


        UPanelGridPorucha.InitAsChildPanel(UPanelGridZariadeniePHP1, Data.tVtzZariadeniePHP.Fields.Poruchy.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridDefiniciaPrehliadok.InitAsChildPanel(UPanelGridZariadeniePHP1, Data.tVtzZariadeniePHP.Fields.DefiniciePrehliadok.PropertyName, GetType(EditDefiniciaPrehliadky), AplikaciaWin, False, False)
        ' Only this child panel hides these two bar buttons, using BarItemVisibility.Never.
        UPanelGridDefiniciaPrehliadok.BarButtonReviznaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDefiniciaPrehliadok.BarButtonItemUnlock.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridFilePrilohy.InitAsChildPanel(UPanelGridZariadeniePHP1, Data.tVtzZariadeniePHP.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridFileFoto.InitAsChildPanel(UPanelGridZariadeniePHP1, Data.tVtzZariadeniePHP.Fields.Obrazky.PropertyName, Nothing, AplikaciaWin, False, False)

        ' The notes panel binds to the single Poznamka property of the parent's source rather than
        ' to a collection.
        Me.RtFpanelPoznamky.InitAsGridChild(Me.UPanelGridZariadeniePHP1, oZariadeniePHP_Src, Data.tVtzZariadeniePHP.Fields.Poznamka.PropertyName, Me.AplikaciaWin)

        UPanelGridPolozkyZariadenia.InitAsChildPanel(UPanelGridZariadeniePHP1, Data.tVtzZariadeniePHP.Fields.Polozky.PropertyName, Nothing, AplikaciaWin, False, False)
        UPanelGridZoznamDokumetnacie1.InitAsChildPanel(UPanelGridZariadeniePHP1, Data.tVtzZariadeniePHP.Fields.ZoznamDokumentacie.PropertyName, Nothing, AplikaciaWin, False, False)

    End Sub

End Class
End Namespace

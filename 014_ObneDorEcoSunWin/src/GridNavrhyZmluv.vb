''' <summary>
''' Shows contract proposal records (Data.tZmluvaNavrh) in a master grid panel and builds detail
''' tabs tied to that master. On Load it opens a unit of work over AplikaciaData, wraps it in a
''' server collection source kept in MainCollection, and initializes the master panel with
''' EditNavrhZmluvy as its edit form. Each tab's content is created only when PageInit fires for
''' that page, and every branch attaches its control to UPanelGridNavrhyZmluv. The two rich-text
''' tabs also receive MainCollection, so they need Load to have run first.
''' </summary>
Public Class GridNavrhyZmluv
    Inherits Fw.Win.bXtraForm

#Region "KonstruktoryKlasy"
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub
#End Region

#Region "Členské premenné"
    Private MainCollection As Fw.Data.XPServerCollectionSourceSun
#End Region

#Region "Funkcie Formu"
    Private Sub GridProjekt_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Skips data setup in the designer, leaving MainCollection as Nothing there.
        If Fw.Base.Systemove.IsDesignMode Then Return
        Dim lUow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        MainCollection = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(Data.tZmluvaNavrh))
        UPanelGridNavrhyZmluv.InitAsParent(MainCollection, GetType(EditNavrhZmluvy), AplikaciaWin, False, False)
    End Sub

    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is tabPredmety Then
            'Pre evidencie
            Dim lPredmety = New uPanelGridNavrhyZmluvPredmety
            page.AddPanel(lPredmety, LayNew)
            lPredmety.InitAsChildPanel(UPanelGridNavrhyZmluv, "Predmety", GetType(EditZmluvaPredmet), AplikaciaWin, False, False)
        ElseIf page Is tabPolozky Then
            'Pre evidencie
            Dim lPredmety = New uPanelGridNavrhyZmluvPolozky
            page.AddPanel(lPredmety, LayNew)
            ' Only the items tab sets DC_Postfix, and it does so before InitAsChildPanel.
            lPredmety.DC_Postfix = "Navrh"
            lPredmety.InitAsChildPanel(UPanelGridNavrhyZmluv, "Polozky", GetType(EditNavrhZmluvyPolozka), AplikaciaWin, False, False)
        ElseIf page Is tabPrilohy Then
            Dim lUpanelGridFiles = New uPanelGridFileEcoSun
            page.AddPanel(lUpanelGridFiles, LayNew)
            ' Attachments pass Nothing as the edit form type, unlike the other grid tabs.
            lUpanelGridFiles.InitAsChildPanel(UPanelGridNavrhyZmluv, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPoznamka Then
            Dim Poznamka = New Fw.Win.RTFpanel
            page.AddUserControl(Poznamka, Nothing)
            Poznamka.InitAsGridChild(UPanelGridNavrhyZmluv, MainCollection, "Poznamka", AplikaciaWin)
        ElseIf page Is BXtraTabPageKontakty Then
            Dim Kontakty = New Fw.Win.RTFpanel
            page.AddUserControl(Kontakty, Nothing)
            Kontakty.InitAsGridChild(UPanelGridNavrhyZmluv, MainCollection, "Kontakty", AplikaciaWin)
        End If
    End Sub
#End Region
End Class

' Shows supplier contract records in a grid and builds the content of its tab pages only when each
' page is first initialised. Load creates a unit of work and a server collection source for
' tZmluvaDodavatel, then gives it to the main grid panel with EditZmluvaDodavatel as the edit
' form. The note tab reuses MainCollection, so it relies on Load having run first.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridZmluvyDodavatel
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Assigned in Load and passed again to the note panel in PageInit.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované Windows Form návrhárom.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' Toto volanie je vyžadované Windows Form návrhárom.
        InitializeComponent()

    End Sub

    Private Sub GridProjekt_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Skips creating data objects while the form is open in the designer.
        If Systemove.IsDesignMode Then Return

        Dim oUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        MainCollection = New XPServerCollectionSourceSun(oUow, GetType(ObneDor.EcoSun.Data.tZmluvaDodavatel))
        UPanelGridZmluvyDodavatel.InitAsParent(MainCollection, GetType(ObneDor.EcoSun.Win.EditZmluvaDodavatel), Me.AplikaciaWin, False, False)

    End Sub

    ''' <summary>
    ''' Child panels are attached to the main grid panel: attachments use the "Prilohy" member, and
    ''' the note uses "Poznamka" from MainCollection.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is tabPrilohy Then
            Dim upgPrilohy As New uPanelGridFileEcoSun
            page.AddPanel(upgPrilohy, LayNew)
            upgPrilohy.InitAsChildPanel(UPanelGridZmluvyDodavatel, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is tabPoznamka Then
            Dim strPoznamka As New RTFpanel
            page.AddUserControl(strPoznamka, Nothing)
            strPoznamka.InitAsGridChild(UPanelGridZmluvyDodavatel, MainCollection, "Poznamka", AplikaciaWin)
        End If
    End Sub

End Class

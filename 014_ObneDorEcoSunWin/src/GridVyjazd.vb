' Shows a grid of tPraca records with a tab of attachments for them. The constructors set the
' title and panel name from the RALRAREX flag, and the second constructor also applies grid
' parameters. Load sets the panel's DC_Postfix from the same flag and picks which records the user
' may see. It then binds the main panel with EditPracaN as its editor. When the attachments page
' raises PageInit, a file panel is added there as a child of the main grid panel. Option Compare
' Text makes the string comparisons in this file case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Public Class GridVyjazd
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
            Me.Text = "Report správcu"
            Me.UPanelGridVyjazd.Name = "UPanelGridVyjazd_RALRAREX"
        Else
            Me.UPanelGridVyjazd.Name = "UPanelGridVyjazd_Zakladne"
        End If
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then
            Exit Sub
        End If
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
            Me.UPanelGridVyjazd.DC_Postfix = "RALRAREX"
        Else
            Me.UPanelGridVyjazd.DC_Postfix = "Zakladne"
        End If


        Dim unit As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim user As tUzivatel = unit.AplikaciaData.AktualnyUzivatelFromUnit(unit)

        ' The Administrátor login and members of the two administrator groups see every record,
        ' whatever the mode.
        If user.LoginMeno = "Administrátor" Or user.Skupina.LoginMeno = "Administrátori" Or user.Skupina.LoginMeno = "EkonómoviaAkoAdministrátori" Then
            Me.MainCollection = New XPServerCollectionSourceSun(unit, GetType(tPraca))
        ElseIf CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
            Dim vlastnikZaznamu As CriteriaOperator
            ' In RALRAREX mode, users with executor permission on the tPraca agenda see all
            ' records. Other users see only records whose VlastnikZaznamu is themselves.
            Select Case unit.DajOpravnenieAgenda(Nothing, GetType(tPraca), Nothing, Nothing, Nothing)
                Case eOpravnenieAgendaUzivatel.OpravnenieVykonavatel
                    Me.MainCollection = New XPServerCollectionSourceSun(unit, GetType(tPraca))
                Case Else
                    vlastnikZaznamu = CriteriaOperator.Parse("VlastnikZaznamu = ?", user)
                    Me.MainCollection = New XPServerCollectionSourceSun(unit, GetType(tPraca), vlastnikZaznamu, False)
            End Select
        Else
            Me.MainCollection = New XPServerCollectionSourceSun(unit, GetType(tPraca))
        End If

        Me.UPanelGridVyjazd.InitAsParent(Me.MainCollection, GetType(EditPracaN), Me.AplikaciaWin, False, False)
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case Me.BXtraTabPagePrilohy.Name
                Dim panel As New uPanelGridFileEcoSun
                page.AddPanel(panel, Me.LayNew)
                ' The file panel is bound to the main grid panel, so it follows that panel's
                ' records.
                panel.InitAsChildPanel(Me.UPanelGridVyjazd, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
        End Select
    End Sub

    ''' <summary>
    ''' Set in Load and passed to the main grid panel.
    ''' </summary>
    Private MainCollection As XPServerCollectionSourceSun
End Class

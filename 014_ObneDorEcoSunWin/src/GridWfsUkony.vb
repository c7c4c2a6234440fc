' Lists workflow actions (tWfsUkon) in a grid and lets the user approve, reject or hold the
' focused one with a comment, while a PDF panel shows the attachments of that action's workflow.
' On load, a new unit of work and server-side collection are bound to the grid panel. The grid
' panel's RefreshChildData event reloads the PDF panel and recomputes the buttons through
' NastavEditPrvky. A button click writes the comment and reaction onto the focused action, then
' validates and commits the grid panel's unit of work before refreshing the buttons and the grid.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridWfsUkony

#Region "Properties"

       ''' <summary>
       ''' Reads the grid's focused object on each access, so it follows the current row and is
       ''' Nothing when no row is focused.
       ''' </summary>
       Public ReadOnly Property Ukon As Data.tWfsUkon
           Get
               Return UPanelGridWfsUkony.FocusedObject
           End Get
       End Property
#End Region


#Region "Konstruktor"
	Sub New(ByVal lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)

		' Toto volanie sa požaduje k Windows Form Designer.
		InitializeComponent()

	End Sub

	Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
		Me.New(lAplikaciaWin)
		' lGridFormParametre must not be Nothing, because its RezimFormu is read on the next line.
		GridFormParam = lGridFormParametre
		RezimFormu = GridFormParam.RezimFormu
	End Sub
#End Region

#Region " Inicializacia "
       Private Sub GridHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
           If DesignMode Then Exit Sub


           Dim lUow = New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
           Ukony = New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(Data.tWfsUkon))


           ' EditWfsUkony is passed as the edit form type for rows of this collection.
           UPanelGridWfsUkony.InitAsParent(Ukony, GetType(EditWfsUkony), Me.AplikaciaWin, False, False)

           UPanelGridWfsUkony.jePrezeraciMod = True
           UPanelGridWfsUkony.BarHlavny.Visible = True


           btnZamietnut.PaintDisabledAsEnabled = True

           ' Runs once before any focus event so the buttons start in the right state, hidden when
           ' nothing is focused.
           NastavEditPrvky()

           UPanelPdf1.BarButtonItemOtvorDokument.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
           UPanelPdf1.BarButtonItemOtvorDokument.Enabled = False

       End Sub

       ''' <summary>
       ''' Without a focused action, all three buttons are hidden and the comment is locked. For an
       ''' open action, hold is offered only when its step has exactly one action, and an already
       ''' held action shows a cancel-hold caption instead. For a finished action, only the reject
       ''' button stays visible, disabled and captioned with the outcome.
       ''' </summary>
       Protected Sub NastavEditPrvky()

           If Ukon Is Nothing Then
               laySchvalit.ContentVisible = False
               layZamietnut.ContentVisible = False
               layPozdrzat.ContentVisible = False
               BMemoEditKomentar.ReadOnly = True
               Return
           End If

           BMemoEditKomentar.Text = Ukon.Komentar
           BMemoEditKomentar.ReadOnly = Ukon.Ukonceny

           laySchvalit.ContentVisible = True
           layZamietnut.ContentVisible = True
           layPozdrzat.ContentVisible = True

           btnZamietnut.Enabled = True
           btnZamietnut.ImageOptions.Image = My.Resources.Action_Deny
           btnZamietnut.Text = My.Resources.Pro_uPanelWfsSchvalovanieTlacidla_Zamietnut
           btnPozdrzat.Text = My.Resources.Pro_uPanelWfsSchvalovanieTlacidla_Pozdrzat
           btnPozdrzat.ImageOptions.Image = My.Resources.pause

           If Ukon.Ukonceny = False Then
               ' For example, a step with two actions gives Count = 2, so the hold button is
               ' hidden.
               If Ukon.WfsKrok.Ukony.Count = 1 Then
                   layPozdrzat.ContentVisible = True
               Else
                   layPozdrzat.ContentVisible = False
               End If

               If Ukon.Stav = Data.eWfsStav.Pozdržané Then
                   btnPozdrzat.Text = My.Resources.Pro_uPanelWfsSchvalovanieTlacidla_ZrusitPozdrzanie
                   btnPozdrzat.ImageOptions.Image = My.Resources.pause
               End If
           Else
               laySchvalit.ContentVisible = False
               layPozdrzat.ContentVisible = False
               btnZamietnut.Enabled = False
               If Ukon.Reakcia = Data.eWfsReakcia.Schválil Then
                   btnZamietnut.Text = My.Resources.Pro_uPanelGridSchvalovanie_Schvalene
                   btnZamietnut.ImageOptions.Image = My.Resources.Action_Grant
               ElseIf Ukon.Reakcia = Data.eWfsReakcia.Zamietol Then
                   btnZamietnut.Text = My.Resources.Pro_uPanelWfsSchvalovanieTlacidla_Zamietnute
               End If
           End If


       End Sub

#End Region

#Region " Events  "
       Private Sub btnSchvalit_Click(sender As System.Object, e As System.EventArgs) Handles btnSchvalit.Click
           Me.ValidaciaCommit(Data.eWfsReakcia.Schválil)
       End Sub
       Private Sub btnZamietnut_Click(sender As System.Object, e As System.EventArgs) Handles btnZamietnut.Click
           Me.ValidaciaCommit(Data.eWfsReakcia.Zamietol)
       End Sub
       Private Sub btnPozdrzat_Click(sender As System.Object, e As System.EventArgs) Handles btnPozdrzat.Click
           Me.ValidaciaCommit(Data.eWfsReakcia.Pozdržal)
       End Sub

#End Region

       ''' <summary>
       ''' Relies on Ukon being set, which NastavEditPrvky ensures by hiding every button when
       ''' nothing is focused.
       ''' </summary>
       Private Function ValidaciaCommit(ByVal reakcia As Data.eWfsReakcia) As Boolean
           Dim lUow = UPanelGridWfsUkony.Uow
           Ukon.Komentar = BMemoEditKomentar.Text


           'Ak je už raz stíšené a teraz znovu chcem pozastaviť tak prerobím to
           If Ukon.Stav = Data.eWfsStav.Pozdržané And reakcia = Data.eWfsReakcia.Pozdržal Then
               Ukon.Reakcia = Data.eWfsReakcia.Nereagoval
               Ukon.Stav = Data.eWfsStav.Prebieha
           Else
               Ukon.Reakcia = reakcia
           End If


           If lUow.Validacia(eUowValidacia.PriCommit, Nothing, False) = False Then

               ' When validation fails, the message is shown and the comment and reaction set
               ' above are discarded.
               ObneDor.Fw.Win.Info.Zakaz(lUow.ValidacnaSprava())
               lUow.DropChanges()
               Return False
           End If

           lUow.CommitChanges()

           ' Rebuilds the buttons because the commit may have changed Ukonceny, Stav or Reakcia.
           NastavEditPrvky()
           UPanelGridWfsUkony.RefreshGrid()
           Return True
       End Function

       Protected Ukony As Fw.Data.XPServerCollectionSourceSun

       Friend Sub obnovpanel()
           UPanelGridWfsUkony.RefreshGrid()
       End Sub

       ''' <summary>
       ''' The PDF panel is reloaded only when a row is focused, but the buttons are always
       ''' recomputed so they hide when focus is lost.
       ''' </summary>
       Private Sub UPanelGridWfs_RefreshChildData() Handles UPanelGridWfsUkony.RefreshChildData
           If UPanelGridWfsUkony.FocusedObject IsNot Nothing Then
               UPanelPdf1.ZapniPreNoveSchvalovanie(Ukon?.WfsKrok?.Wfs?.Prilohy, Nothing)
           End If
           NastavEditPrvky()
       End Sub


   End Class

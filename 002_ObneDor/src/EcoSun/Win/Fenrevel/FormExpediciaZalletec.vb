' Drives a touch-screen expedition workstation that fills a delivery document from attached orders
' and scale weights. A scanned code of three colon-separated parts (warehouse, card, batch) finds
' an existing document item. The current scale or manual weight is then added to that item, to a
' batch row under it and to a running total, and the packaging counters add their catalog weights
' to the same total. Everything lives in one unit of work: saving first turns the packaging
' counters into items, then commits, and NovyDoklad rolls back whatever is left before starting
' the next document. On load the order is data, then design, then scales, because the later steps
' read the profile loaded first. Option Compare Text makes the string equality tests in the item
' and batch lambdas case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormExpediciaZalletec
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Touch-screen profile from the user settings, loaded into this form's unit of work; it
    ''' supplies the document type, the packaging Oids and the window title.
    ''' </summary>
    Private Profil As tDotykProfil
    ''' <summary>
    ''' Document being built; NovyDoklad replaces it after every save or cancel.
    ''' </summary>
    Private EditDoklad As tDokladVE
    ''' <summary>
    ''' Single unit of work for the form's lifetime; all items, batches and deletions stay pending
    ''' in it until SaveAndCommit or the rollback in NovyDoklad.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Packaging slot 1 from the profile; when it is Nothing, its layout items are hidden and its
    ''' buttons do nothing.
    ''' </summary>
    Private EditObal1 As tKartaObal
    Private EditObal2 As tKartaObal
    Private EditObal3 As tKartaObal
    ''' <summary>
    ''' Scale driver created by VahyInicializacia, polled by BTimerVaha and disposed when the form
    ''' closes.
    ''' </summary>
    Private WithEvents Vaha As Vahy
    Private Property EditPolozka As tPolFS
        Get
            Return _EditPolozka
        End Get
        Set(value As tPolFS)
            _EditPolozka = value
            ' Selection is cleared first, so setting Nothing leaves no row selected and both card
            ' fields empty.
            UPanelGridPolozky.GridView.ClearSelection()
            BTextEditKartaCislo.EditValue = String.Empty
            BTextEditKartaNazov.EditValue = String.Empty
            If EditPolozka IsNot Nothing Then
                BTextEditKartaCislo.EditValue = If(EditPolozka.SkladKarta?.Katalog?.Cislo, String.Empty)
                BTextEditKartaNazov.EditValue = If(EditPolozka.SkladKarta?.Katalog?.Nazov, String.Empty)
                ' LocateByValue gives a data-source index, which GetRowHandle turns into the
                ' visible row handle; if the item is not found, only the two text fields change.
                Dim pRow = UPanelGridPolozky.GridView.LocateByValue("Oid", EditPolozka.Oid)
                If pRow >= 0 Then
                    Dim pFocusedRowHandle = UPanelGridPolozky.GridView.GetRowHandle(pRow)
                    UPanelGridPolozky.GridView.FocusedRowHandle = pFocusedRowHandle
                    UPanelGridPolozky.GridView.SelectRow(pFocusedRowHandle)
                    UPanelGridPolozky.GridView.MakeRowVisible(pFocusedRowHandle)
                End If
            End If
        End Set
    End Property
    Private _EditPolozka As tPolFS

    ''' <summary>Aktuálna váha</summary>
    Private Property VahaAktualna(Optional pAjGUI As Boolean = True) As Decimal
        Get
            Return _VahaAktualna
        End Get
        Set(value As Decimal)
            _VahaAktualna = value
            If pAjGUI Then
                BButtonEditPrepinacReadOnlyVahaAktualna.Text = String.Format("{0:f2}", VahaAktualna())
            End If
        End Set
    End Property
    Private _VahaAktualna As Decimal
    ''' <summary>
    ''' Total of all weights added by scans, manual edits and packaging buttons; it is only shown,
    ''' never stored, and NovyDoklad resets it to 0.
    ''' </summary>
    Private Property VahaCelkom As Decimal
        Get
            Return _VahaCelkom
        End Get
        Set(value As Decimal)
            _VahaCelkom = value
            BLabelControlVahaCelkom.Text = String.Format("{0:f2}", VahaCelkom)
            BLabelControlVahaCelkom.ZmenNaMaximalnyFontPodlaVelkosti()
        End Set
    End Property
    Private _VahaCelkom As Decimal
    ''' <summary>
    ''' Resolved lazily and cached for the form's lifetime: first the type whose Oid is the profile
    ''' field DokladTypExpedicia, otherwise the first type whose movement code is 200. Every new
    ''' document reuses the cached value.
    ''' </summary>
    Private ReadOnly Property TypDokladu As tDokladTyp
        Get
            If _TypDokladu Is Nothing Then
                _TypDokladu = (From x As tDokladTyp In New XPQuery(Of tDokladTyp)(Uow)
                               Where x.Oid = VratProfilPoleGuid("DokladTypExpedicia")).FirstOrDefault
                If _TypDokladu Is Nothing Then
                    _TypDokladu = (From x As tDokladTyp In New XPQuery(Of tDokladTyp)(Uow)
                                   Where x.TypPohybu.Kod = 200).FirstOrDefault
                End If
            End If
            Return _TypDokladu
        End Get
    End Property
    Private _TypDokladu As tDokladTyp
    ''' <summary>Vráti hodnotu pola profilu ako GUID.</summary>
    Private Function VratProfilPoleGuid(pPole As String) As Guid
        ' With no profile the function falls through and returns the default Guid; a value that
        ' cannot be cast to Guid is caught and gives Guid.Empty.
        If Profil IsNot Nothing Then
            Try
                Return CType(Profil.GetMemberValue(pPole), Guid)
            Catch ex As Exception
                Return Guid.Empty
            End Try
        End If
    End Function

    Sub New(pAppWin As AplikaciaWin)
        MyBase.New(pAppWin)
        InitializeComponent()
        ' Only the unit of work is created here; loading data waits for the Load event so the
        ' designer never touches the database.
        Uow = New UnitOfWorkEcoSun(pAppWin.AplikaciaData)
        bLayoutControlHlavne.NemenitBielePozadieDevExpressStyle = True
    End Sub
    Private Sub InicializaciaData()
        ' Without a configured profile the method stops here, so no document is created and the
        ' grid is not bound.
        If AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.DotykProfil Is Nothing Then
            Info.Zakaz("V nastaveniach nie je zvolený profil pre dotykovú obrazovku!")
            Return
        End If
        ' The profile is fetched again into this form's unit of work so that the objects read from
        ' it belong to the same session as the document.
        Profil = Uow.FindObjectByOid(Of tDotykProfil)(AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.DotykProfil.Oid, False)
        ' Must run after Profil is set, since each packaging slot reads its Oid through
        ' VratProfilPoleGuid.
        InicializaciaObaly()
        EditDoklad = New tDokladVE(Uow)
        EditDoklad.Typ = TypDokladu
        EditDoklad.DL = True
        EditDoklad.FA = False
        ' The grid is read-only; quantities change only through scans, the weight dialog and the
        ' delete button.
        UPanelGridPolozky.ZakazEdit = True
        UPanelGridPolozky.DC_Postfix = "SkuExp"
        UPanelGridPolozky.TpohPanelu = eTpoh.VE
        UPanelGridPolozky.InitAsChildEdit(EditDoklad, "Polozky", GetType(EditPolPI), AplikaciaWin, True, Nothing, True)
        UPanelGridPolozky.SchovajToolbar(False)
        UPanelGridPolozky.BarVyber.Visible = False
    End Sub
    Private Sub InicializaciaDesign()
        LayNew.Nacitaj(False)
        ' Bold size-10 font and 50-pixel rows make the grid usable on a touch screen.
        UPanelGridPolozky.GridView.Appearance.Row.Font = New Font(UPanelGridPolozky.GridView.Appearance.Row.Font.FontFamily, 10, FontStyle.Bold)
        UPanelGridPolozky.GridView.RowHeight = 50
        If Profil Is Nothing Then
            Return
        End If
        Text = $"Expedícia - {Profil.Nazov}"
    End Sub
    Private Sub InicializaciaObaly()
        ' The three slots repeat the same pattern: find the card by the profile's Obal field and
        ' show its catalog name, or hide all four layout items of that slot.
        EditObal1 = Uow.FindObjectByOid(Of tKartaObal)(VratProfilPoleGuid("Obal1"), False)
        If EditObal1 IsNot Nothing Then
            BLabel1.Text = EditObal1.Katalog.Nazov
        Else
            BLayoutControlItemObal1_1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal1_2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal1_3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal1_4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        EditObal2 = Uow.FindObjectByOid(Of tKartaObal)(VratProfilPoleGuid("Obal2"), False)
        If EditObal2 IsNot Nothing Then
            BLabel2.Text = EditObal2.Katalog.Nazov
        Else
            BLayoutControlItemObal2_1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal2_2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal2_3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal2_4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        EditObal3 = Uow.FindObjectByOid(Of tKartaObal)(VratProfilPoleGuid("Obal3"), False)
        If EditObal3 IsNot Nothing Then
            BLabel3.Text = EditObal3.Katalog.Nazov
        Else
            BLayoutControlItemObal3_1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal3_2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal3_3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemObal3_4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub FormExpediciaZalletec_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In the designer nothing is loaded and no handler is attached.
        If Systemove.IsDesignMode Then Return
        InicializaciaData()
        InicializaciaDesign()
        VahyInicializacia()
        ' Attached after the grid is bound and removed again in FormClosed.
        AddHandler UPanelGridPolozky.GridView.CustomDrawCell, AddressOf GridView_CustomDrawCell
    End Sub

    Private Sub FormRozrabkaZalletec_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Vaha?.Dispose()
        RemoveHandler UPanelGridPolozky.GridView.CustomDrawCell, AddressOf GridView_CustomDrawCell
    End Sub

    Private Sub FormExpediciaZalletec_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Items that are still uncommitted are lost on close, so closing with any items needs a
        ' confirmation; answering No cancels the close.
        If EditDoklad.Polozky.Count > 0 Then
            If Not Info.Yn("Doklad expedície nie je uložený! Zatvoriť toto okno?") Then e.Cancel = True
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        'ošetrenie vstupov z klávesnice
        Dim pVyprazdnitBuffer As Boolean = False
        ' Enter is caught here, before the focused control sees it, so a barcode scanner ending
        ' its input with Enter is handled in one place.
        Select Case keyData
            Case Keys.Enter
                BoloStlaceneEnter(pVyprazdnitBuffer)
        End Select
        ' When the key was consumed, the base receives an empty message, so the control does not
        ' also act on this Enter.
        If pVyprazdnitBuffer Then msg = New Message
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>Procedúra aktivuje reakciu na stlačenie klávesy enter, a =ďalej je to jediná procedúra kde sa stlačenie kláves vykonáva.</summary>
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        'z nasledujúcich kontrol je VyprazdnitBuffer = True
        VyprazdnitBuffer = False
        ' Enter in the search box treats its text as a scan and clears the box; an empty box still
        ' consumes the key.
        If BTextEditVyhladat.IsEditorActive Then
            If DataSpolFun.MaHodnotu(BTextEditVyhladat.EditValue) Then
                PolozkaVyhladat(BTextEditVyhladat.EditValue.ToString)
                BTextEditVyhladat.EditValue = String.Empty
            End If
            VyprazdnitBuffer = True
        End If
        ' Enter in the weight editor only sends focus back to the search box so the next scan
        ' lands there.
        If BButtonEditPrepinacReadOnlyVahaAktualna.IsEditorActive Then
            BTextEditVyhladat.Select()
            VyprazdnitBuffer = True
        End If
    End Sub
    ''' <summary>Validuje, či je položka pripravená na pridanie do dokladu.</summary>
    Private Function ValidaciaPolozka() As Boolean
        ' Scanning never creates items; it only matches existing ones, which come from an attached
        ' order, so a document without items cannot accept a scan.
        If EditDoklad.Polozky.Count = 0 Then
            Info.Vystraha("Doklad nemá žiadne položky!")
            Return False
        End If
        If VahaAktualna() = 0 Then
            Info.Vystraha("Pred pridaním položky je potrebné ju zvážiť!")
            Return False
        End If
        Return True
    End Function
    Private Sub PolozkaVyhladat(pHladanie As String)
        ' A scan without items or with zero weight is rejected before the code is split, so the
        ' current selection stays as it was.
        If Not ValidaciaPolozka() Then Return
        Dim pSklad = Retazce.SubstringOddelovace(pHladanie, ":"c, ":"c, 0)
        Dim pKarta = Retazce.SubstringOddelovace(pHladanie, ":"c, ":"c, 1)
        Dim pSarza = Retazce.SubstringOddelovace(pHladanie, ":"c, ":"c, 2)
        ' If any of the three parts is missing, the selection is cleared and nothing is added.
        If pSklad.IsEmpty OrElse pKarta.IsEmpty OrElse pSarza.IsEmpty Then
            EditPolozka = Nothing
            Return
        End If
        ' The first item whose card has both a warehouse and a catalog and whose warehouse number
        ' and catalog number equal the scanned parts; the batch does not take part in the match.
        EditPolozka = EditDoklad.Polozky.OfType(Of tPolFS).Where(Function(x) x.SkladKarta?.Sklad IsNot Nothing AndAlso
                           x.SkladKarta?.Katalog IsNot Nothing AndAlso
                           x.SkladKarta.Sklad.Cislo = pSklad AndAlso
                           x.SkladKarta.Katalog.Cislo = pKarta).FirstOrDefault
        'Pokialek Gui je možnost zadávania položky len cez pistoľ, tak stačí nám správny EAN
        If EditPolozka Is Nothing Then Return
        If VahaAktualna() = 0 Then Return
        'Pridať položku
        EditPolozka.Vydaj_mj += VahaAktualna()
        EditPolozka.Vydaj = EditPolozka.Vydaj_mj
        ' The same weight goes to the batch row and the running total, so repeated scans keep
        ' item, batches and total in step.
        VytvorSarzu(EditPolozka, pSarza, VahaAktualna())
        VahaCelkom += VahaAktualna()
        ' Relocking lets the timer overwrite the current weight from the scale again after a
        ' manual entry.
        BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute = True
    End Sub
    Private Sub VytvorSarzu(pPolozka As tPolFS, pSarza As String, pVydaj As Decimal)
        Dim pPolozkaSarza As tPolFsSarza
        ' An existing batch row with the same batch text is reused, so repeated scans of one batch
        ' add into one row.
        pPolozkaSarza = pPolozka.Sarze.OfType(Of tPolFsSarza).Where(Function(s) s.Sarza = pSarza).FirstOrDefault
        If pPolozkaSarza Is Nothing Then
            pPolozkaSarza = New tPolFsSarza(Uow)
            pPolozka.Sarze.Add(pPolozkaSarza)
        End If
        pPolozkaSarza.Sarza = pSarza
        pPolozkaSarza.Vydaj_mj += pVydaj
        ' The production date is set to today on every addition, also on reused rows.
        pPolozkaSarza.DatumVyroby = Date.Today
    End Sub
    Private Sub BSimpleButtonVymazatPolozku_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVymazatPolozku.Click
        ' With no items there is nothing to delete; only the search box gets focus back.
        If EditDoklad.Polozky.Count = 0 Then
            PrepocitajVsetko()
            Return
        End If
        If Info.Yn("Naozaj vymazať položku?") Then
            Dim pVybranaPolozka = CType(UPanelGridPolozky.GridView.GetFocusedRow, tPolFS)
            If pVybranaPolozka IsNot Nothing Then
                ' The total drops by the item's whole accumulated quantity before the item is
                ' deleted from the unit of work.
                VahaCelkom -= pVybranaPolozka.Vydaj_mj
                Uow.Delete(pVybranaPolozka)
                UPanelGridPolozky.GridView.MoveLast()
            End If
            BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute = True
        End If
        PrepocitajVsetko()
    End Sub

    Private Sub VahyInicializacia()
        Dim pOdpoved = String.Empty
        ' The TScale driver needs both the switch and a non-zero COM port.
        If AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleZapnuty AndAlso AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleComPort <> 0 Then
            Vaha = New VahyTScale(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleComPort, AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleSimulacia)
        End If
        ' Checked second, so when both scales are enabled the DIGI DSP800 driver is the one kept.
        If AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Zapnuty Then
            Vaha = New VahyDigiDSP800(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Server, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Databaza, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Uzivatel, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Heslo, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800MachineNumber)
        End If
        If Vaha Is Nothing Then Return
        ' If the driver fails to start, the timer is never started and the weight can only be
        ' entered by hand.
        If Not Vaha.Inicializacia(pOdpoved) Then
            Info.Zakaz("Chyba inicializácie váh!", pOdpoved)
            Return
        End If
        BTimerVaha.Start()
    End Sub

    Private Sub BSimpleButtonNotSelectableVazenie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNotSelectableVazenie.Click
        PrepocitajVsetko()
    End Sub
    Private Sub BTimerVaha_Tick(sender As Object, e As EventArgs) Handles BTimerVaha.Tick
        ' Stopping during the read and restarting afterwards measures each interval from the end
        ' of the previous read.
        BTimerVaha.Stop()
        If Vaha Is Nothing Then Return
        ' While the editor is unlocked the scale is ignored, so a typed weight is not overwritten.
        If BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute Then
            VahaAktualna = Vaha.Hmotnost
        End If
        BTimerVaha.Start()
    End Sub

    Private Sub BButtonEditPrepinacReadOnlyVahaAktualna_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditPrepinacReadOnlyVahaAktualna.EditValueChanged
        ' Only typed input counts; changes made by the timer while locked are skipped here.
        If BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute Then Return
        VahaAktualna(False) = BButtonEditPrepinacReadOnlyVahaAktualna.Text.ToDecimal
    End Sub
    Private Sub BSimpleButtonObal1Plus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal1Plus.Click
        'pridať obal 1
        If EditObal1?.Katalog Is Nothing Then Return
        ' The catalog weight of one package goes to the total and the counter moves by one; there
        ' is no lower limit, so Minus at 0 gives -1 and lowers the total by one package weight.
        VahaCelkom += EditObal1.Katalog.Hmotnost
        UpravPocetObal(BLabelObal1, 1)
        PrepocitajVsetko()
    End Sub
    Private Sub BSimpleButtonObal1Minus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal1Minus.Click
        'Uberať obal 1
        If EditObal1?.Katalog Is Nothing Then Return
        VahaCelkom -= EditObal1.Katalog.Hmotnost
        UpravPocetObal(BLabelObal1, -1)
        PrepocitajVsetko()
    End Sub
    Private Sub BSimpleButtonObal2Plus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal2Plus.Click
        'pridať obal 2
        If EditObal2?.Katalog Is Nothing Then Return
        VahaCelkom += EditObal2.Katalog.Hmotnost
        UpravPocetObal(BLabelObal2, 1)
        PrepocitajVsetko()
    End Sub
    Private Sub BSimpleButtonObal2Minus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal2Minus.Click
        'uberať obal 2
        If EditObal2?.Katalog Is Nothing Then Return
        VahaCelkom -= EditObal2.Katalog.Hmotnost
        UpravPocetObal(BLabelObal2, -1)
        PrepocitajVsetko()
    End Sub
    Private Sub BSimpleButtonObal3Plus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal3Plus.Click
        'pridať obal 3
        If EditObal3?.Katalog Is Nothing Then Return
        VahaCelkom += EditObal3.Katalog.Hmotnost
        UpravPocetObal(BLabelObal3, 1)
        PrepocitajVsetko()
    End Sub
    Private Sub BSimpleButtonObal3Minus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal3Minus.Click
        'uberať obal 3
        If EditObal3?.Katalog Is Nothing Then Return
        VahaCelkom -= EditObal3.Katalog.Hmotnost
        UpravPocetObal(BLabelObal3, -1)
        PrepocitajVsetko()
    End Sub
    Private Sub UpravPocetObal(pLabel As bLabel, pDelta As Integer)
        ' The label text is the only store of the package count; CInt parses it back on each
        ' change.
        pLabel.Text = (CInt(pLabel.Text) + pDelta).ToString
    End Sub
    Private Sub NahrajObaly()
        ' Counters become document items only here, just before committing, so packaging never
        ' shows in the grid and a count of 0 adds no item.
        Dim pPocet1 = CInt(BLabelObal1.Text)
        Dim pPocet2 = CInt(BLabelObal2.Text)
        Dim pPocet3 = CInt(BLabelObal3.Text)
        If EditObal1 IsNot Nothing AndAlso pPocet1 <> 0 Then EditDoklad.Polozky.Add(VytvorObalPolozku(EditObal1, pPocet1))
        If EditObal2 IsNot Nothing AndAlso pPocet2 <> 0 Then EditDoklad.Polozky.Add(VytvorObalPolozku(EditObal2, pPocet2))
        If EditObal3 IsNot Nothing AndAlso pPocet3 <> 0 Then EditDoklad.Polozky.Add(VytvorObalPolozku(EditObal3, pPocet3))
    End Sub
    Private Function VytvorObalPolozku(obal As tKartaObal, pocet As Integer) As tPolFS
        ' The count goes to both Vydaj and Vydaj_mj, the price comes from CenaBezDph1 and the unit
        ' from the catalog.
        Dim pNovaPolozka = New tPolFS(Uow) With {
            .SkladKarta = obal,
            .CenaBezDph = obal.CenaBezDph1,
            .Nazov = obal.Katalog.Nazov,
            .Vydaj = pocet,
            .Vydaj_mj = pocet,
            .MJ = obal.Katalog.MJ
        }
        Return pNovaPolozka
    End Function
    Private Sub BSimpleButtonZrusitDoklad_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusitDoklad.Click
        ' An empty document is left alone without asking.
        If EditDoklad.Polozky.Count = 0 Then Exit Sub 'Pokiaľ doklad neobsahuje žiadnu položku, neprebieha chyba korekciía a nezobrazí sa správa pri výmaze položiek.
        If Not Info.Yn("Zrušiť aktuálny doklad?") Then Exit Sub
        NovyDoklad()
        PrepocitajVsetko()
        BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute = True
    End Sub
    Private Sub BSimpleButtonUlozDoklad_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozitDoklad.Click
        ' Order matters: validate, add the packaging items, commit, then start a clean document.
        If Not ValidaciaDoklad() Then
            PrepocitajVsetko()
            Return
        End If
        NahrajObaly()
        ' Only after the commit does NovyDoklad's rollback have nothing left to discard.
        EditDoklad.SaveAndCommit()
        NovyDoklad()
        PrepocitajVsetko()
        BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute = True
    End Sub
    Private Function ValidaciaDoklad() As Boolean
        If EditDoklad?.Typ Is Nothing Then
            Info.Vystraha("Doklad neexistuje, alebo nemá správny typ!")
            Return False
        End If
        If EditDoklad.Polozky.Count = 0 Then
            Info.Vystraha("Doklad nemá žiadne položky!")
            Return False
        End If
        If Not ValidaciaDoklad_Hmotnost() Then
            Return False
        End If
        Return True
    End Function
    Private Function ValidaciaDoklad_Hmotnost() As Boolean
        ' Each item's VahaRozdielPerc is read by name; values that do not parse are skipped, and
        ' the first one beyond 5 in absolute value stops the loop.
        Dim pVysledokLenUlozitZabudol = True
        Dim pVysledokVahaRozdielChybnaJestvuje As Boolean
        For Each pPolozka As tPolFS In EditDoklad.Polozky
            Dim pVahaRozdielPercStr = pPolozka.GetMemberValue("VahaRozdielPerc")?.ToString
            Dim pVahaRozdielPerc As Decimal
            If Decimal.TryParse(pVahaRozdielPercStr, pVahaRozdielPerc) Then
                ' The threshold matches the grid colouring: 5.00 passes, while -5.01 or 5.01 asks
                ' the user whether to save anyway.
                If Math.Abs(pVahaRozdielPerc) > 5 Then
                    pVysledokVahaRozdielChybnaJestvuje = True
                    Exit For
                End If
            End If
        Next
        If pVysledokVahaRozdielChybnaJestvuje Then
            If Not Info.Yn("Na doklade expedície sa nachádza položka s nesprávnou hmotnosťou! Chcete doklad aj napriek tomu uložiť?") Then
                pVysledokLenUlozitZabudol = False
            End If
        End If
        Return pVysledokLenUlozitZabudol
    End Function

    Private Sub NovyDoklad()
        ' The rollback discards everything uncommitted in the unit of work, including scanned
        ' batches, deletions and attached order data.
        Uow.RollbackTransaction()
        EditDoklad = New tDokladVE(Uow)
        EditDoklad.Typ = TypDokladu
        EditDoklad.DL = True
        EditDoklad.FA = False
        UPanelGridPolozky.InitAsChildEdit(EditDoklad, "Polozky", GetType(EditPolVE), AplikaciaWin, True, Nothing, True)
        UPanelGridPolozky.SchovajToolbar(False)
        UPanelGridPolozky.BarVyber.Visible = False
        BTextEditKartaCislo.EditValue = String.Empty
        BTextEditKartaNazov.EditValue = String.Empty
        ' Total and packaging counters restart from zero; the current weight keeps its last value.
        VahaCelkom = 0
        BLabelObal1.Text = 0.ToString
        BLabelObal2.Text = 0.ToString
        BLabelObal3.Text = 0.ToString
    End Sub
    Private Sub BSimpleButtonVyberObjednavku_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVybratObjednavku.Click
        Dim pSkupinaObjednavok = VyberObjednavku()
        ' A cancelled selection only returns focus to the search box.
        If pSkupinaObjednavok Is Nothing Then
            PrepocitajVsetko()
            Return
        End If
        NapojObjednavku(pSkupinaObjednavok)
        PrepocitajVsetko()
    End Sub

    Private Function VyberObjednavku() As tDokladODPFV
        Dim pVyberObjednavku As tDokladODPFV = Nothing
        ' Lists orders whose Vybavena is empty, a space or a dash.
        Dim filterMinules As CriteriaOperator = CriteriaOperator.Parse("(IsNull(Vybavena)) Or (Vybavena = ?) Or (Vybavena = ?)", " ", "-")
        ' When the document already has an organization, the list is further limited to that
        ' organization's orders.
        Dim filterExtra As CriteriaOperator = If(DirectCast(EditDoklad, tDokladFenrevelShop).Organizacia IsNot Nothing, CriteriaOperator.Parse($"{NameOf(tDoklad.Organizacia)} = ?", DirectCast(EditDoklad, tDokladFenrevelShop).Organizacia.Oid), Nothing)
        Using pVyberGrid As New GridVyberObjednavokZalletec(AplikaciaWin, EditDoklad, filterMinules And filterExtra)
            If pVyberGrid.ShowDialog() = DialogResult.OK Then
                If pVyberGrid.UPanelGridVE?.VybranyObject IsNot Nothing Then
                    If TypeOf pVyberGrid.UPanelGridVE.VybranyObject Is tDokladODPFV Then
                        ' The picked order is fetched again by Oid into this form's unit of work,
                        ' so it can be linked to EditDoklad in the same session, and then fully
                        ' reloaded.
                        pVyberObjednavku = Uow.FindObjectByOid(Of tDokladODPFV)(DirectCast(pVyberGrid.UPanelGridVE.VybranyObject, tDokladODPFV).Oid, False)
                        pVyberObjednavku.DeepReload(False)
                    End If
                End If
            End If
        End Using
        ' Nothing when the dialog is cancelled or the selection is not an order of this type.
        Return pVyberObjednavku
    End Function
    Private Sub NapojObjednavku(pObjednavka As tDokladODPFV)
        'Pokiaľ je už objednávka načítaná, vyjdúknu z metódy.
        If EditDoklad.ObjUzVybrana(pObjednavka) Then
            Info.Vystraha("Zvolená objednávka je už načítaná!")
            Return
        End If
        EditDoklad.PriradObjednavku(pObjednavka, Nothing, True, True, eSposobNapojeniaObj.Pripojit, eSposobOceneniaPoloziekObj.PodlaFA, eSposobUplateniaZliav.PodlaFA, Nothing, False, Nothing, False, False)
        'Ak by bol Cieľový doklad VS alebo oneskorovacie faktúry, tak sa nuluju len dáte položky, ostatné zostáva, takže sa mu prebalí doklad a on to nemusí robiť ručne, takže musí byť Prirataj.  Pri Expedícii je to nemysliteľné aby to tak bolo.  Takže nuluju ručne. 
        EditDoklad.VybavovalObj = True
        'Takto pozbavím položky odkazov na objednávky a môžem položky vydať.  Resp. preberáme tovar z predajny, takže to nie je vybavovanie«
        For Each pPolozka As tPolFS In EditDoklad.Polozky
            pPolozka.Vydaj = 0
            pPolozka.Vydaj_mj = 0
        Next
    End Sub

    Private Sub PrepocitajVsetko()
        ' Only moves focus to the search box so the next scan or Enter lands there.
        BTextEditVyhladat.Select()
    End Sub

    Private Sub GridView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        ' Kontrola, či ide o správny GridView a bunka patrí do konkrétneho stĺpca
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Only data rows (non-negative handles) of the VahaRozdielPerc column are painted.
        If e.RowHandle >= 0 AndAlso e.Column.FieldName = "VahaRozdielPerc" Then
            ' Získanie hodnoty VahaRozdielPerc pre danú bunku
            Dim vahaRozdielPercCell = view.GetRowCellValue(e.RowHandle, view.Columns("VahaRozdielPerc"))

            ' Kontrola, či bunka obsahuje hodnotu
            If vahaRozdielPercCell IsNot Nothing Then
                Dim vahaRozdielPerc As Decimal = Convert.ToDecimal(vahaRozdielPercCell)

                ' Podmienené formátovanie na základe hodnoty VahaRozdielPerc
                Select Case vahaRozdielPerc
                    Case < -5
                        e.Appearance.BackColor = Color.FromArgb(252, 129, 115)
                    Case -5 To 5
                        e.Appearance.BackColor = Color.FromArgb(108, 192, 81)
                    Case > 5
                        e.Appearance.BackColor = Color.FromArgb(127, 154, 235)
                End Select
            End If
        End If
    End Sub

    Private Sub BSimpleButtonZadatHmotnost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZadatHmotnost.Click
        ' Získaj fokusovaný riadok
        Dim SelectedPolozka = TryCast(UPanelGridPolozky.GridView.GetFocusedRow, tPolFS)

        ' Kontrola, či je riadok vybraný
        If SelectedPolozka Is Nothing Then
            Info.Vystraha("Nie je vybratá žiadna položka!")
            Return
        End If

        ' Zobrazenie aktuálnej hmotnosti
        Dim currentHmotnost As Decimal = SelectedPolozka.Vydaj_mj

        ' Pripravíme editor
        Dim spinEdit As New DevExpress.XtraEditors.TextEdit

        spinEdit.Properties.Appearance.Font = New Font(spinEdit.Font.FontFamily, 16, FontStyle.Bold)
        spinEdit.Properties.Appearance.Options.UseFont = True

        ' Zobrazí dialogové okno pre zadanie novej hmotnosti
        Dim hmotnostInput = DevExpress.XtraEditors.XtraInputBox.Show(
            New DevExpress.XtraEditors.XtraInputBoxArgs() With {
                .Caption = "Zadať hmotnosť",
                .Prompt = "Zadajte hmotnosť položky:",
                .DefaultResponse = currentHmotnost.ToString("f2"),
                .Editor = spinEdit
        })

        ' Kontrola, či bolo vstupné pole vyplnené
        If hmotnostInput Is Nothing Then Return
        Dim novaHmotnostText = hmotnostInput.ToString
        If Not DataSpolFun.MaHodnotu(novaHmotnostText) Then Return

        ' Konverzia na Decimal a validácia
        Dim novaHmotnost As Decimal
        If Not Decimal.TryParse(novaHmotnostText, novaHmotnost) Then
            Info.Vystraha("Zadaná hmotnosť nie je platné číslo!")
            Return
        End If
        If novaHmotnost < 0 Then
            Info.Vystraha("Hmotnosť nemôže byť záporná!")
            Return
        End If
        ' Entering the same value changes nothing and keeps the editor unlocked.
        If novaHmotnost = currentHmotnost Then Return

        ' Nastavenie novej hmotnosti pre daný riadok
        SelectedPolozka.Vydaj_mj = novaHmotnost
        SelectedPolozka.Vydaj = novaHmotnost
        VahaCelkom += (novaHmotnost - currentHmotnost)
        BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute = True
        UPanelGridPolozky.GridView.RefreshRow(UPanelGridPolozky.GridView.FocusedRowHandle)
        PrepocitajVsetko()
    End Sub

End Class
End Namespace

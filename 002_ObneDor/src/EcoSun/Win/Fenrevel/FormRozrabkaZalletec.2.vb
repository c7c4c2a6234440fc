' Drives a touch-screen form that builds one unsaved document of weighed items: the user narrows
' down to a stock card through three cascading touch panels, picks a batch and takes a weight from
' a scale device or a typed value, and an item with one batch line is built from these. On Load,
' the data setup runs first because it loads the touch profile, which the title and the packaging
' controls depend on; the scale is started after that and a timer polls it. The card, batch and
' weight properties push each new value into their editor or label, so the screen follows state
' set anywhere in the class. The running total changes only through the item delete button and the
' packaging buttons.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormRozrabkaZalletec
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Holds whichever device VahyInicializacia created, or Nothing when no scale is enabled in the
    ''' computer settings; every scale handler checks for Nothing first.
    ''' </summary>
    Private WithEvents Vaha As Vahy

    ''' <summary>
    ''' Setting the card also fills the number and name editors from its catalog, or clears them
    ''' when the card or its catalog is missing. It then re-evaluates the batch button, which needs
    ''' a card.
    ''' </summary>
    Private Property EditKarta As tKartaSkladova
        Get
            Return _EditKarta
        End Get
        Set
            Me._EditKarta = value
            If EditKarta?.Katalog IsNot Nothing Then
                Me.BTextEditCislo.EditValue = EditKarta.Katalog.Cislo
                Me.BTextEditPolozkaKarta.EditValue = EditKarta.Katalog.Nazov
            Else
                Me.BTextEditCislo.EditValue = Nothing
                Me.BTextEditPolozkaKarta.EditValue = Nothing
            End If
            TlacitkoVyberSarzuZapnute()
        End Set
    End Property

    ''' <summary>
    ''' Shows the selected stock batch code in its editor. Like the card setter, it re-evaluates the
    ''' batch button, which is enabled only while no batch is chosen.
    ''' </summary>
    Private Property EditSarza As tKartaStavSarza
        Get
            Return _EditSarza
        End Get
        Set
            Me._EditSarza = value
            If Me.EditSarza IsNot Nothing Then
                Me.BTextEditSarza.Text = Me.EditSarza.Sarza
            Else
                Me.BTextEditSarza.Text = Nothing
            End If
            TlacitkoVyberSarzuZapnute()
        End Set
    End Property

    ''' <summary>
    ''' The optional argument controls whether the setter writes the value back into the weight
    ''' editor. The editor's own change handler passes False so that it does not rewrite the text
    ''' being typed. The display uses two decimals, so 12.3 is shown as 12.30.
    ''' </summary>
    Private Property VahaAktualna(Optional pAjGUI As Boolean = True) As Decimal
        Get
            Return _VahaAktualna
        End Get
        Set
            _VahaAktualna = value
            If pAjGUI Then Me.BButtonEditPrepinacReadOnlyVahaAktualna.Text = String.Format("{0:f2}", VahaAktualna())
        End Set
    End Property

    ''' <summary>
    ''' Every assignment reformats the total label to two decimals and resizes its font to fit. As a
    ''' result, += and -= elsewhere in the class refresh the screen as well.
    ''' </summary>
    Private Property VahaCelkom As Decimal
        Get
            Return _VahaCelkom
        End Get
        Set
            _VahaCelkom = value
            Me.BLabelControlVahaCelkom.Text = String.Format("{0:f2}", VahaCelkom)
            Me.BLabelControlVahaCelkom.ZmenNaMaximalnyFontPodlaVelkosti()
        End Set
    End Property

    ''' <summary>
    ''' Loaded lazily and cached. The document type named in the profile is tried first, and the
    ''' first type whose movement code is Rozrabka is the fallback. If neither is found, the field
    ''' stays Nothing and both queries run again on the next access.
    ''' </summary>
    Private ReadOnly Property TypDokladu As tDokladTyp
        Get
            If _TypDokladu Is Nothing Then
                _TypDokladu = (From x As tDokladTyp In New XPQuery(Of tDokladTyp)(Me.Uow)
                               Where x.Oid = VratProfilPoleGuid("DokladTypRozrabka")).FirstOrDefault
                If _TypDokladu Is Nothing Then
                    _TypDokladu = (From x As tDokladTyp In New XPQuery(Of tDokladTyp)(Me.Uow)
                                   Where x.TypPohybu.Kod = eTypPohybu.Rozrabka).FirstOrDefault
                End If
            End If
            Return _TypDokladu
        End Get
    End Property

    ''' <summary>
    ''' Enabled only while a card is chosen and no batch is set yet, e.g. card set with batch
    ''' Nothing gives Enabled = True.
    ''' </summary>
    Private Sub TlacitkoVyberSarzuZapnute()
        Me.BSimpleButtonVybratSarzu.Enabled = EditKarta IsNot Nothing AndAlso Me.EditSarza Is Nothing
    End Sub

    ''' <summary>
    ''' Returns Guid.Empty when no profile is loaded or when the member value cannot be converted to
    ''' a Guid, so callers get a value instead of an exception.
    ''' </summary>
    Private Function VratProfilPoleGuid(pPole As String) As Guid
        Dim vVysledok As Guid = Nothing
        If Profil IsNot Nothing Then
            Try
                vVysledok = CType(Profil.GetMemberValue(pPole), Guid)
            Catch ex As Exception
                vVysledok = Guid.Empty
            End Try
        End If
        Return vVysledok
    End Function

    ''' <summary>
    ''' Works like VratProfilPoleGuid, but converts to String and gives String.Empty when there is
    ''' no profile or the conversion fails.
    ''' </summary>
    Private Function VratProfilPoleString(pPole As String) As String
        Dim vVysledok As String = String.Empty
        If Profil IsNot Nothing Then
            Try
                vVysledok = CStr(Profil.GetMemberValue(pPole))
            Catch ex As Exception
                vVysledok = String.Empty
            End Try
        End If
        Return vVysledok
    End Function

    ''' <summary>
    ''' Each form opens its own unit of work. All lookups, new items and deletes in this class go
    ''' through it.
    ''' </summary>
    Public Sub New(pAppWin As AplikaciaWin)
        MyBase.New(pAppWin)

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        Uow = New UnitOfWorkEcoSun(pAppWin.AplikaciaData)
        'ak sa vypol farebne profil, toto nastavenie zabezpeci ze form bude biely, aj ked je farebny profil vypnuty
        Me.bLayoutControlHlavne.NemenitBielePozadieDevExpressStyle = True
    End Sub

    ''' <summary>
    ''' Stops early, with an error message, when the user's settings have no touch profile. In that
    ''' case Profil and the document are left unset.
    ''' </summary>
    Private Sub InicializaciaData()
        If AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.DotykProfil Is Nothing Then
            Info.Zakaz("V nastaveniach nie je zvolený profil pre dotykovú obrazovku!")
            Exit Sub
        End If

        ' The profile is reloaded inside this form's unit of work, so that objects found through
        ' it belong to the same session as the document.
        Profil = Uow.FindObjectByOid(Of tDotykProfil)(AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.DotykProfil.Oid)
        InicializaciaObaly()

        ' The three touch panels are initialized before the profile is applied to the top panel.
        ' Group clicks then cascade through the subgroup panel down to the card panel.
        Me.DotykSkupina.Inicializacia(Me.AplikaciaWinEcoSun)
        Me.DotykPodskupina.Inicializacia(Me.AplikaciaWinEcoSun, True)
        Me.Dotyk.Inicializacia(Me.AplikaciaWinEcoSun)

        Me.DotykSkupina.ProfilPrepni(Profil.Oid)
        ' A new document is created in this unit of work and given the lazily resolved document
        ' type. The item grid is then bound to its Polozky collection with direct editing turned
        ' off.
        Me.EditDoklad = New tDokladPI(Uow)
        Me.EditDoklad.Typ = Me.TypDokladu
        Me.UPanelGridPolozky.ZakazEdit = True
        Me.UPanelGridPolozky.DC_Postfix = "SkuRoz"
        Me.UPanelGridPolozky.InitAsChildEdit(Me.EditDoklad,
                                             "Polozky",
                                             GetType(EditPolPI),
                                             Me.AplikaciaWin)
        Me.UPanelGridPolozky.SchovajToolbar(False)
        Me.UPanelGridPolozky.BarVyber.Visible = False
    End Sub

    ''' <summary>
    ''' Layout and row height are applied even without a profile; only the window title needs the
    ''' profile name.
    ''' </summary>
    Private Sub InicializaciaDesign()
        Me.LayNew.Nacitaj(False)
        Me.UPanelGridPolozky.GridView.RowHeight = 50

        If Profil Is Nothing Then Exit Sub

        Me.Text = $"Rozrábka - {Profil.Nazov}"
    End Sub

    ''' <summary>
    ''' Each of the three packaging slots is read from the profile by its own key. A slot whose
    ''' packaging is not found keeps its controls hidden for good. A found slot shows the catalog
    ''' name on its label.
    ''' </summary>
    Private Sub InicializaciaObaly()
        EditObal1 = Uow.FindObjectByOid(Of tKartaObal)(VratProfilPoleGuid("Obal1"))
        If EditObal1 IsNot Nothing Then
            Me.BLabel1.Text = EditObal1.Katalog.Nazov
        Else
            Me.BLayoutControlItemObal1_1.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal1_2.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal1_3.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal1_4.Visibility = LayoutVisibility.Never
        End If

        EditObal2 = Uow.FindObjectByOid(Of tKartaObal)(VratProfilPoleGuid("Obal2"))
        If EditObal2 IsNot Nothing Then
            Me.BLabel2.Text = EditObal2.Katalog.Nazov
        Else
            Me.BLayoutControlItemObal2_1.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal2_2.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal2_3.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal2_4.Visibility = LayoutVisibility.Never
        End If

        EditObal3 = Uow.FindObjectByOid(Of tKartaObal)(VratProfilPoleGuid("Obal3"))
        If EditObal3 IsNot Nothing Then
            Me.BLabel3.Text = EditObal3.Katalog.Nazov
        Else
            Me.BLayoutControlItemObal3_1.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal3_2.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal3_3.Visibility = LayoutVisibility.Never
            Me.BLayoutControlItemObal3_4.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' The order matters: InicializaciaData sets Profil, which InicializaciaDesign reads for the
    ''' title. The scale starts last.
    ''' </summary>
    Private Sub FormRozrabkaZalletec_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        InicializaciaData()
        InicializaciaDesign()
        VahyInicializacia()
    End Sub

    ''' <summary>
    ''' Releases the scale device when the form closes.
    ''' </summary>
    Private Sub FormRozrabkaZalletec_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Vaha?.Dispose()
    End Sub

    ''' <summary>
    ''' Closing is cancelled only when the document already has items and the user answers No.
    ''' </summary>
    Private Sub FormRozrabkaZalletec_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.EditDoklad.Polozky.Count > 0 Then
            If Info.Yn("Doklad rozrábky nie je uložený! Zatvoriť toto okno?") = False Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picking a group switches the subgroup panel and resets the entry fields.
    ''' </summary>
    Private Sub DotykSkupina_SkupinaClick(pSkupinaOid As Guid) Handles DotykSkupina.SkupinaClick
        Me.DotykPodskupina.PodskupinaPrepni(pSkupinaOid)
        VynulujPolia()
    End Sub

    ''' <summary>
    ''' Picking a subgroup loads its cards into the card panel and resets the entry fields.
    ''' </summary>
    Private Sub DotykPodskupina_SkupinaClick(pSkupinaOid As Guid) Handles DotykPodskupina.SkupinaClick
        Me.Dotyk.SkupinaPrepni(pSkupinaOid)
        VynulujPolia()
    End Sub

    ''' <summary>
    ''' An empty card id is ignored. Otherwise, the card is loaded through the form's unit of work,
    ''' and the EditKarta setter refreshes the editors and the batch button.
    ''' </summary>
    Private Sub Dotyk_KartaClick(pKartaOid As Guid) Handles Dotyk.KartaClick
        If pKartaOid.IsEmpty Then Exit Sub

        EditKarta = Uow.FindObjectByOid(Of tKartaSkladova)(pKartaOid)
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, which is shown as a warning:
    ''' card, then batch, then a nonzero weight, then the component batch check.
    ''' </summary>
    Private Function ValidaciaPolozka() As Boolean
        If EditKarta Is Nothing Then
            Info.Vystraha("Pred pridaním položky je potrebné zvoliť kartu!")
            Return False
        End If

        ' When no batch is set, batch selection is offered once before the check fails.
        If Me.EditSarza Is Nothing Then VyberEditSarza()
        If Me.EditSarza Is Nothing Then
            Info.Vystraha("Pred pridaním položky je potrebné zvoliť šaržu!")
            Return False
        End If

        If VahaAktualna() = 0 Then
            Info.Vystraha("Pred pridaním položky je potrebné ju zvážiť!")
            Return False
        End If

        If SkontrolujKomponentSarzu() = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' The current weight becomes both quantity fields of the item. For example, a weight of 12.35
    ''' gives Prijem 12.35 and Prijem_mj 12.35, and the batch line gets 12.35 as well.
    ''' </summary>
    Private Function VytvorPolozku() As tPolFS
        Dim vPolozka As New tPolFS(Me.Uow)
        vPolozka.Cislo = EditKarta.Katalog.Cislo
        vPolozka.Nazov = Me.BTextEditPolozkaKarta.Text
        vPolozka.SkladKarta = EditKarta
        vPolozka.Prijem = VahaAktualna()
        vPolozka.Prijem_mj = vPolozka.Prijem
        ' The catalog's issue unit is used when there is one; otherwise the catalog's base unit is
        ' used.
        vPolozka.MJ = If(EditKarta.Katalog.VydajovaMJ?.MJ, EditKarta.Katalog.MJ)

        VytvorSarzu(vPolozka)
        Return vPolozka
    End Function

    ''' <summary>
    ''' The batch line copies the code and the three text fields of the chosen stock batch, and it
    ''' is dated today.
    ''' </summary>
    Private Sub VytvorSarzu(pPolozka As tPolFS)
        Dim vSarza As New tPolFsSarza(Me.Uow)
        vSarza.Sarza = Me.EditSarza.Sarza
        vSarza.Prijem_mj = pPolozka.Prijem
        vSarza.DatumVyroby = Date.Today
        vSarza.Text1 = Me.EditSarza.Text1
        vSarza.Text2 = Me.EditSarza.Text2
        vSarza.Text3 = Me.EditSarza.Text3

        pPolozka.Sarze.Add(vSarza)
    End Sub

    ''' <summary>
    ''' After confirmation, the focused item's weight is subtracted from the total before the item
    ''' is deleted. For example, a total of 30.00 with a focused row of 12.35 leaves 17.65.
    ''' </summary>
    Private Sub BSimpleButtonVymazatPolozku_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonVymazatPolozku.Click
        If Me.EditDoklad.Polozky.Count = 0 Then Exit Sub

        If Info.Yn("Naozaj vymazať položku?") Then
            Dim vPolozka As tPolFS = Me.UPanelGridPolozky.GridView.GetFocusedRow
            If vPolozka IsNot Nothing Then
                VahaCelkom -= vPolozka.Prijem
                Me.Uow.Delete(vPolozka)
                Me.UPanelGridPolozky.GridView.MoveLast()
            End If

            VynulujPolia()
        End If
    End Sub

    ''' <summary>
    ''' If both scale types are enabled, the second assignment replaces the first, so the DigiDSP800
    ''' device is the one used. The TScale device also needs a nonzero COM port.
    ''' </summary>
    Private Sub VahyInicializacia()
        Dim vError As String = String.Empty

        If AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleZapnuty AndAlso AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleComPort <> 0 Then
            Vaha = New VahyTScale(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleComPort, AplikaciaDataEcoSun.Nastavenia.Pocitac.TScaleSimulacia)
        End If

        If AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Zapnuty Then
            Vaha = New VahyDigiDSP800(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Server, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Databaza, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Uzivatel, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800Heslo, AplikaciaDataEcoSun.Nastavenia.Pocitac.DigiDSP800MachineNumber)
        End If

        If Vaha Is Nothing Then Exit Sub

        ' A failed initialization shows the error text and leaves the timer stopped, so the weight
        ' is never polled.
        If Not Vaha.Inicializacia(vError) Then
            Info.Zakaz("Chyba inicializácie váh!", vError)
            Exit Sub
        End If

        Me.BTimerVaha.Start()
    End Sub

    ''' <summary>
    ''' Takes a single reading on demand and shows it in the weight editor.
    ''' </summary>
    Private Sub BSimpleButtonNotSelectableVazenie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNotSelectableVazenie.Click
        If Vaha Is Nothing Then Exit Sub
        VahaAktualna() = Vaha.Hmotnost
    End Sub

    ''' <summary>
    ''' The timer is stopped for the reading and restarted afterwards, so ticks cannot overlap while
    ''' the device is being read. The weight is copied only while the editor is locked, which means
    ''' a value typed by the user is not overwritten.
    ''' </summary>
    Private Sub BTimerVaha_Tick(sender As Object, e As EventArgs) Handles BTimerVaha.Tick
        Me.BTimerVaha.Stop()
        If Vaha Is Nothing Then Exit Sub

        If Me.BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute Then VahaAktualna() = Vaha.Hmotnost
        Me.BTimerVaha.Start()
    End Sub

    ''' <summary>
    ''' Typed values are used only while the editor is unlocked. Passing False stores the value
    ''' without writing the text back into the same editor.
    ''' </summary>
    Private Sub BButtonEditPrepinacReadOnlyVahaAktualna_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditPrepinacReadOnlyVahaAktualna.EditValueChanged
        If Me.BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute Then Exit Sub
        VahaAktualna(False) = Me.BButtonEditPrepinacReadOnlyVahaAktualna.Text.ToDecimal
    End Sub

    ''' <summary>
    ''' Each packaging click adds that packaging's catalog weight to the total and changes its count
    ''' label by one. For example, a weight of 0.40 raises a total of 17.65 to 18.05.
    ''' </summary>
    Private Sub BSimpleButtonObal1Plus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal1Plus.Click
        If EditObal1?.Katalog Is Nothing Then Exit Sub
        VahaCelkom += EditObal1.Katalog.Hmotnost
        UpravPocetObal(Me.BLabelObal1, 1)
    End Sub

    ''' <summary>
    ''' Works like the plus button in reverse: the packaging weight is subtracted and the count goes
    ''' down by one.
    ''' </summary>
    Private Sub BSimpleButtonObal1Minus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal1Minus.Click
        If EditObal1?.Katalog Is Nothing Then Exit Sub
        VahaCelkom -= EditObal1.Katalog.Hmotnost
        UpravPocetObal(Me.BLabelObal1, -1)
    End Sub

    Private Sub BSimpleButtonObal2Plus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal2Plus.Click
        If EditObal2?.Katalog Is Nothing Then Exit Sub
        VahaCelkom += EditObal2.Katalog.Hmotnost
        UpravPocetObal(Me.BLabelObal2, 1)
    End Sub

    Private Sub BSimpleButtonObal2Minus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal2Minus.Click
        If EditObal2?.Katalog Is Nothing Then Exit Sub
        VahaCelkom -= EditObal2.Katalog.Hmotnost
        UpravPocetObal(Me.BLabelObal2, -1)
    End Sub

    Private Sub BSimpleButtonObal3Plus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal3Plus.Click
        If EditObal3?.Katalog Is Nothing Then Exit Sub
        VahaCelkom += EditObal3.Katalog.Hmotnost
        UpravPocetObal(Me.BLabelObal3, 1)
    End Sub

    Private Sub BSimpleButtonObal3Minus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObal3Minus.Click
        If EditObal3?.Katalog Is Nothing Then Exit Sub
        VahaCelkom -= EditObal3.Katalog.Hmotnost
        UpravPocetObal(Me.BLabelObal3, -1)
    End Sub

End Class
End Namespace

' A grid panel of cases (tPripad) with an approval-state quick filter, a button that starts
' approval of the focused case, and a button that mails a confirmation for the selected cases.
' PoInit fills the filter combo and picks its starting value. Changing the combo builds a
' criterion that NastavCriteriaPanelu ANDs into the base panel criteria and pushes to the server
' data source. SaveControls and RestoreControls persist the chosen filter label through
' PomObjSchvalovanie. Option Compare Text makes every string comparison below case-insensitive,
' including the label matching.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering

''' <summary>
''' Relies on base-panel members (GridView, Uow, DataSource, CriteriaSpojene, Rezim,
''' UplatnitCriteria) that the methods below read and write.
''' </summary>
Public Class uPanelGridSchvalovanie

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Public Sub New()

        ' Toto volanie sa vyžaduje v Návrhárovi
        InitializeComponent()

        ' Pridajte všetky inicializačné postupy po vyvolaní InitializeComponent().
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            'chyta aj pozdedenych
            PridajPolozkyNaHlavnyBar(BarSchvalovanie, ObneDor.Fw.Win.tCommandBarKey.Schvalovanie)
            ' Both bars are registered only at run time, because the designer has no running
            ' application behind the panel.
            PridajPolozkyNaHlavnyBar(BarRychleFiltre, ObneDor.Fw.Win.tCommandBarKey.RychleFiltre)
        End If

    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The koho argument is ignored; tab visibility is always decided by the fixed key passed
        ' to the base method.
        MyBase.NastavViditelnostZalozky("CrmModulySchvalovanie")
    End Sub


    Private Sub BarButtonItemNaSchvalenie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNaSchvalenie.ItemClick
        Dim konkretnyPripad As ObneDor.EcoSun.Data.tPripad
        ' GetRow returns Nothing when no data row is focused, which leads to the warning branch.
        konkretnyPripad = GridView.GetRow(Me.GridView.FocusedRowHandle)
        If konkretnyPripad Is Nothing Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_uPanelGridSchvalovanie_MusiteOznacitZaznamNaSchvalenie)
            Return
        Else
            konkretnyPripad.StavSchvalovania = ObneDor.EcoSun.Data.eStavSchvalovania.Prebieha
            ' The case is saved as Prebieha and committed before the dialog opens, so the dialog
            ' starts from an already stored state.
            konkretnyPripad.SaveAndCommit()
            Dim fmEditSchvalovanie As New ObneDor.EcoSun.Win.EditSchvalovanie(Me.Uow, oAplikaciaWin, konkretnyPripad, Me, ObneDor.EcoSun.Data.eStavSchvalovania.Prebieha)
            fmEditSchvalovanie.ShowDialog()
        End If
    End Sub

    Private Sub uPanelGridSchvalovanie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' Requires the parent form to be a bXtraForm whose application data is
            ' AplikaciaDataEcosun, otherwise DirectCast throws. The SG flag only decides whether
            ' Import is shown; LikvidovatFakturu is hidden in both branches.
            If DirectCast(DirectCast(Me.ParentForm, ObneDor.Fw.Win.bXtraForm).AplikaciaWin.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.SG Then
                BarButtonItemLikvidovatFakturu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarButtonItemImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarButtonItemLikvidovatFakturu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarButtonItemImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            ' The Dokoncene editor is hidden whatever SG is.
            Me.BarEditItemDokoncene.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub


    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Runs after the base init, so the combo gets its items and starting value once the panel
        ' is set up; PomObjSchvalovanie may already be loaded by RestoreControls at this point.
        NastavRychlyFilterStavSchvalovania()
        If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            If DirectCast(DirectCast(Me.ParentForm, ObneDor.Fw.Win.bXtraForm).AplikaciaWin.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.SG Then
                ' In SG mode Import is also disabled here, not only hidden as in the Load handler.
                Me.BarButtonItemImport.Enabled = False
                Me.BarButtonItemImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order matters: index 0 is the "all" entry that NastavRychlyFilterStavSchvalovania falls
    ''' back to. Items are appended to whatever the combo already holds.
    ''' </summary>
    Private Sub NastavHodnotyRychlyFilterStavSchvalovania()
        Dim rychlyfilter As New List(Of String)
        rychlyfilter.Add(My.Resources._Všetky)
        rychlyfilter.Add(My.Resources.Pro_uPanelGridSchvalovanie_Nezadane)
        rychlyfilter.Add(My.Resources.Pro_uPanelGridSchvalovanie_Prebieha)
        rychlyfilter.Add(My.Resources.Pro_uPanelGridSchvalovanie_Schvalene)
        rychlyfilter.Add(My.Resources.Pro_uPanelGridSchvalovanie_Odmietnute)
        RepositoryItemComboBoxStavSchvalovania.Items.AddRange(rychlyfilter)
    End Sub

    ''' <summary>
    ''' Maps a label stored in either the sk or the en culture to the label of the current UI
    ''' culture, so a setting saved under one language still matches a combo item under the other.
    ''' For example, a value equal to the en text of Schvalene, loaded under sk, is returned as the
    ''' sk text. Unknown values are returned unchanged.
    ''' </summary>
    Private Function LokalizujVyberStavu(ByVal hodnota As String) As String
        If hodnota = My.Resources.ResourceManager.GetString("_Všetky", System.Globalization.CultureInfo.GetCultureInfo("sk")) OrElse hodnota = My.Resources.ResourceManager.GetString("_Všetky", System.Globalization.CultureInfo.GetCultureInfo("en")) Then
            Return My.Resources._Všetky
        ElseIf hodnota = My.Resources.ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Nezadane", System.Globalization.CultureInfo.GetCultureInfo("sk")) OrElse hodnota = My.Resources.ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Nezadane", System.Globalization.CultureInfo.GetCultureInfo("en")) Then
            Return My.Resources.Pro_uPanelGridSchvalovanie_Nezadane
        ElseIf hodnota = My.Resources.ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Prebieha", System.Globalization.CultureInfo.GetCultureInfo("sk")) OrElse hodnota = My.Resources.ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Prebieha", System.Globalization.CultureInfo.GetCultureInfo("en")) Then
            Return My.Resources.Pro_uPanelGridSchvalovanie_Prebieha
        ElseIf hodnota = My.Resources.ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Schvalene", System.Globalization.CultureInfo.GetCultureInfo("sk")) OrElse hodnota = My.Resources.ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Schvalene", System.Globalization.CultureInfo.GetCultureInfo("en")) Then
            Return My.Resources.Pro_uPanelGridSchvalovanie_Schvalene
        ElseIf hodnota = My.Resources.ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Odmietnute", System.Globalization.CultureInfo.GetCultureInfo("sk")) OrElse hodnota = My.Resources.ResourceManager.GetString("Pro_uPanelGridSchvalovanie_Odmietnute", System.Globalization.CultureInfo.GetCultureInfo("en")) Then
            Return My.Resources.Pro_uPanelGridSchvalovanie_Odmietnute
        Else
            Return hodnota
        End If
    End Function

    Private Sub NastavRychlyFilterStavSchvalovania()
        NastavHodnotyRychlyFilterStavSchvalovania()
        ' mamNacitane is set only by RestoreControls after a settings file was actually read;
        ' without it the "all" entry is the default.
        If Not PomObjSchvalovanie.mamNacitane Then
            'predvolba
            RychlyFilterStavSchvalovania.EditValue = RepositoryItemComboBoxStavSchvalovania.Items(0).ToString
        Else
            ' An empty or missing stored value also falls back to the "all" entry.
            If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(PomObjSchvalovanie.TypFilterStavSchvalovania) Then
                RychlyFilterStavSchvalovania.EditValue = LokalizujVyberStavu(PomObjSchvalovanie.TypFilterStavSchvalovania)
            Else
                RychlyFilterStavSchvalovania.EditValue = RepositoryItemComboBoxStavSchvalovania.Items(0).ToString
            End If
        End If
    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        ' This overload only delegates; the filter is restored only by the single-argument
        ' overload.
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String)
        MyBase.RestoreControls(AkySubor)
        ' An empty path skips restoring, and a path to a file that does not exist leaves
        ' mamNacitane False.
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObjSchvalovanie.Subor = AkySubor
            If My.Computer.FileSystem.FileExists(PomObjSchvalovanie.Subor) Then
                PomObjSchvalovanie.Nacitaj()
                PomObjSchvalovanie.mamNacitane = True
                If Not String.IsNullOrEmpty(PomObjSchvalovanie.TypFilterStavSchvalovania) Then
                    ' Setting EditValue raises EditValueChanged, which rebuilds the approval
                    ' criterion from the restored label.
                    RychlyFilterStavSchvalovania.EditValue = LokalizujVyberStavu(PomObjSchvalovanie.TypFilterStavSchvalovania)
                End If
            End If
        End If
    End Sub

    Public Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub

    Public Overrides Sub SaveControls(ByVal AkySubor As String)
        ' The stored value is the label as shown in the combo, in the current language;
        ' LokalizujVyberStavu converts it back on restore.
        MyBase.SaveControls(AkySubor)
        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObjSchvalovanie.Subor = AkySubor
            If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(RychlyFilterStavSchvalovania.EditValue) Then
                PomObjSchvalovanie.TypFilterStavSchvalovania = RychlyFilterStavSchvalovania.EditValue.ToString
            End If
            PomObjSchvalovanie.Uloz()
        Else
            ' With an empty path, Uloz runs with whatever Subor was set before.
            PomObjSchvalovanie.Uloz()
        End If
    End Sub

    ''' <summary>
    ''' The current approval-state criterion; Nothing means no restriction, which is the case for
    ''' "all" and for unrecognised labels.
    ''' </summary>
    Private CriteriaStavSchvalovania As CriteriaOperator = Nothing
    Public Overrides Sub NastavCriteriaPanelu()
        MyBase.NastavCriteriaPanelu()
        ' The base method rebuilds CriteriaSpojene first; GroupOperator.Combine skips a Nothing
        ' operand, so with no approval filter the base criteria stay as they are.
        CriteriaSpojene = GroupOperator.Combine(GroupOperatorType.And, CriteriaSpojene, CriteriaStavSchvalovania)
        'toto je schvalna kombinacia
        If Not (Rezim = ObneDor.Fw.Win.ePanelRezim.Tree Or Rezim = ObneDor.Fw.Win.ePanelRezim.Edit) Then
            ' Only an XPServerCollectionSourceSun receives the filter, as FixedFilterCriteria, so
            ' it is applied on the server side.
            If TypeOf DataSource Is ObneDor.Fw.Data.XPServerCollectionSourceSun Then
                Dim cp As ObneDor.Fw.Data.XPServerCollectionSourceSun = DataSource
                cp.FixedFilterCriteria = CriteriaSpojene
            End If
            ObnovStatusBar()
        End If
    End Sub

    Private Sub RychlyFilterStavSchvalovania_EditValueChanged(sender As Object, e As EventArgs) Handles RychlyFilterStavSchvalovania.EditValueChanged
        ' Reset first so that selecting "all" clears any previous criterion; of the Ifs below, the
        ' last one that matches sets the criterion.
        CriteriaStavSchvalovania = Nothing
        Dim hodnota As String = LokalizujVyberStavu(sender.EditValue.ToString)
        If hodnota = My.Resources.Pro_uPanelGridSchvalovanie_Nezadane Then
            CriteriaStavSchvalovania = CriteriaOperator.Parse("StavSchvalovania = ?", ObneDor.EcoSun.Data.eStavSchvalovania.Nezadané)
        End If
        If hodnota = My.Resources.Pro_uPanelGridSchvalovanie_Prebieha Then
            CriteriaStavSchvalovania = CriteriaOperator.Parse("StavSchvalovania = ?", ObneDor.EcoSun.Data.eStavSchvalovania.Prebieha)
        End If
        If hodnota = My.Resources.Pro_uPanelGridSchvalovanie_Schvalene Then
            CriteriaStavSchvalovania = CriteriaOperator.Parse("StavSchvalovania = ?", ObneDor.EcoSun.Data.eStavSchvalovania.Schválené)
        End If
        If hodnota = My.Resources.Pro_uPanelGridSchvalovanie_Odmietnute Then
            CriteriaStavSchvalovania = CriteriaOperator.Parse("StavSchvalovania = ?", ObneDor.EcoSun.Data.eStavSchvalovania.Odmietnuté)
        End If
        ' When UplatnitCriteria is False the criterion is only stored and is applied at the next
        ' NastavCriteriaPanelu call.
        If UplatnitCriteria Then
            NastavCriteriaPanelu()
        End If
    End Sub

    Private Sub BarButtonItemSendMailCC_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSendMailCC.ItemClick
        Dim adresa As String = String.Empty
        Dim selectedRows As Integer() = Me.GridView.GetSelectedRows
        ' With no selection, the focused row stands in; if nothing is focused, GetRow returns
        ' Nothing for it and the loop skips it.
        If selectedRows.Count = 0 Then
            ReDim Preserve selectedRows(0)
            selectedRows(0) = Me.GridView.FocusedRowHandle
        End If
        If (selectedRows Is Nothing) Or selectedRows.Length = 0 Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_uPanelGridSchvalovanie_NeboliOznaceneZiadneRiadky)
            Return
        End If
        ObneDor.Fw.Win.Info.ZadajText("Odoslanie potvrdzujúceho mailu", MLString.ml_string(2403, "Adresa komu:"), adresa, "", False)
        ' An empty address after the prompt is treated as cancellation and nothing is sent.
        If String.IsNullOrEmpty(adresa) Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_uPanelGridSchvalovanie_OdoslaniePotvrdzujucehoEMailuBoloZrusene)
            Return
        End If
        If Not ObneDor.Fw.Base.Retazce.EmailJeSpravny(adresa) Then
            ObneDor.Fw.Win.Info.Vystraha(MLString.ml_string(2405, "Zadaná adresa nie je správna!"))
            Return
        End If

        ' Each case gets its own mail to the same address, with its own body and attachments.
        For Each riadok In selectedRows

            Dim konkretnyPripad As ObneDor.EcoSun.Data.tPripad
            konkretnyPripad = GridView.GetRow(riadok)
            If konkretnyPripad Is Nothing Then Continue For
            Dim menoZakaznika As String
            If konkretnyPripad.Organizacia IsNot Nothing Then
                menoZakaznika = " - " & DirectCast(konkretnyPripad.Organizacia, ObneDor.EcoSun.Data.tOrganizaciaBase).Nazov
            Else
                menoZakaznika = String.Empty
            End If
            ' A one-item collection serves as the merge context, so the template is filled only
            ' from this case.
            Dim context As New ObneDor.Fw.Data.XPCollectionSun(Me.Uow, GetType(ObneDor.EcoSun.Data.tPripad), False)
            context.Add(konkretnyPripad)

            Dim zoznamPriloh As New List(Of System.IO.FileInfo)
            For Each j As ObneDor.EcoSun.Data.tPriloha In konkretnyPripad.Prilohy
                ' Each attachment is written to a temp file named after the case number plus the
                ' attachment's extension; a Nothing result is left out.
                Dim priloha As FileInfo = ObneDor.Fw.Win.OtvorPrilohu.PrilohaTempSubor(Me.oAplikaciaData, j, konkretnyPripad.Cislo & j.Pripona)

                If priloha IsNot Nothing Then _
                    zoznamPriloh.Add(priloha)
            Next j
            ' The upper bound is Count - 1, so 3 attachments give bounds 0 to 2 and no attachments
            ' give an empty array.
            Dim povinnePrilohy(zoznamPriloh.Count - 1) As FileInfo
            zoznamPriloh.CopyTo(povinnePrilohy)
            Dim predmet As String = konkretnyPripad.Cislo
            ' The body is merged from the RTF template and sent as rich text through the user's
            ' mail program, with the case number as subject.
            Dim telo As String = ObneDor.EcoSun.Data.MailyMerge.Jeden(Me.oAplikaciaData, context, "MailyMerge_FinalneSchvaleniePripadu.rtf", False, False)
            ObneDor.EcoSun.Data.MailyEcoSun.Posli(adresa, String.Empty, String.Empty, predmet, telo, ObneDor.Fw.Base.eMailyFormatTela.RichText, ObneDor.Fw.Base.eMailySposobOdoslania.UzivatelskyProgram, povinnePrilohy)
        Next
    End Sub

#Region "Polozky a Udalosti"
    ''' <summary>
    ''' Holds the saved filter state (Subor, TypFilterStavSchvalovania, mamNacitane) that
    ''' RestoreControls, SaveControls and PoInit share.
    ''' </summary>
    Protected WithEvents PomObjSchvalovanie As New OdkladaciObjektPanelSchvalovanie()
#End Region
End Class

' Event handlers of an edit-detail form keep its editors, layout items and the edited object
' EditObjectPP in step. On Load, NastavPrvkyPreDohody sets which layout items show, based on the
' two selected lookup records. Changing the start date rebinds the DruhRLFO lookup to records
' still valid on that date and realigns the Parametre of a copied record. Tab pages get their
' child grid panels only when each page is initialized, and most of those panels also need edit
' access to "MzdoveVypocitane". The place-of-work code is written into EditObjectPP.Parametre,
' either from a picker dialog or from the municipality lookup, and is then shown in the text
' editor.
#Region " Imports "

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu

Imports DevExpress.XtraLayout



#End Region

Namespace EcoSun.Win.Pam
Partial Public Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail


#Region " Methods "

    ''' <summary>
    ''' Does nothing to the three dependent items unless both DruhZamestnania and DruhRLFO have a
    ''' value. For example, DruhZamestnania "030" with TypZamestnancaSP "ZECN" ticks
    ''' NepravidelnyPrijem, shows the remuneration item captioned for ODV and hides NeodhlasovatZP.
    ''' </summary>
    Private Sub NastavPrvkyPreDohody()

        If MaHodnotu(BLookUpEditDruhZamestnania.EditValue) AndAlso MaHodnotu(BLookUpEditDruhRLFO.EditValue) Then
            ' Only the non-"009" branch touches NepravidelnyPrijem. With "009" the checkbox keeps
            ' whatever value it already had.
            If CType(BLookUpEditDruhZamestnania.EditValue, tcisDruhZamestnania).DruhZamestnania <> "009" Then
                If CType(BLookUpEditDruhRLFO.EditValue, tcisDruhRLFO).TypZamestnancaSP = "ZECN" Then
                    BCheckEditNepravidelnyPrijem.EditValue = True
                Else
                    BCheckEditNepravidelnyPrijem.EditValue = False
                End If

                If CType(BLookUpEditDruhZamestnania.EditValue, tcisDruhZamestnania).DruhZamestnania = "030" Then
                    LCSposobOdmenDohody.Text = "Spôsob odmeňovania ODV"
                    LCSposobOdmenDohody.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Else
                    LCSposobOdmenDohody.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If

                ' NeodhlasovatZP is visible only in the "009" branch. Every other employment kind
                ' hides it.
                LCNeodhlasovatZP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Else
                ' With "009" the caption is switched back to the agreement wording, because an
                ' earlier run may have left the ODV caption in place.
                LCSposobOdmenDohody.Text = "Spôsob odmeň. dohody"
                LCSposobOdmenDohody.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LCNeodhlasovatZP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

        End If

        ' Sits outside both If blocks, so this item is shown even when one of the lookups is
        ' empty.
        lcNeplatitNevycDov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

    End Sub

    ''' <summary>
    ''' Blocks payment to an account when no bank account is set in Parametre. The check is skipped
    ''' when the box is already checked. Otherwise it warns, forces the box off and moves focus to
    ''' the bank account lookup so the user can pick one.
    ''' </summary>
    Private Sub BCheckEditNaUcet_Click(sender As Object, e As EventArgs) Handles BCheckEditNaUcet.Click

        If Not BCheckEditNaUcet.Checked AndAlso IsNothing(EditObjectPP.Parametre.BankovyUcet) Then
            Info.Vystraha("Najskôr musíte vybrať bankový účet v záložke Doplňujúce údaje!")
            BCheckEditNaUcet.Checked = False
            ActiveControl = BLookUpEditXnoBankovyUcet
        End If

    End Sub

    Private Sub BEnumGridLookUpEditNaDobu_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditNaDobu.EditValueChanged

        PovolDatumNaDobuUrcitu()

    End Sub

    ''' <summary>
    ''' Disables the end date only when NaDobu holds the value 2. Any other value, or no value at
    ''' all, leaves the end date editable.
    ''' </summary>
    Private Sub PovolDatumNaDobuUrcitu()

        ' AndAlso keeps CInt from running on an empty editor value.
        If MaHodnotu(BEnumGridLookUpEditNaDobu.EditValue) AndAlso CInt(BEnumGridLookUpEditNaDobu.EditValue) = 2 Then
            BDateEditDobaUrcitaDo.Enabled = False
        Else
            BDateEditDobaUrcitaDo.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Whatever permission name is passed in, only "PristupAgendaPAM" is checked against the base
    ''' class.
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean

        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")

    End Function

    ''' <summary>
    ''' Handles Load, not Shown, so the layout is set up before the form first appears.
    ''' </summary>
    Private Sub EditPracovnyPomer_Shown(sender As Object, e As EventArgs) Handles MyBase.Load

        NastavPrvkyPreDohody()

    End Sub

    Private Sub BEnumGridLookUpEditDruhPracPomeru_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhPracPomeru.EditValueChanged

        ' If EditValue is Nothing, the null-conditional chain yields Nothing, and If treats that
        ' as False, so the Else branch runs. Any value whose text contains "cvik" clears the
        ' calendar in both the editor and Parametre and locks the editor.
        If BEnumGridLookUpEditDruhPracPomeru?.EditValue?.ToString.Contains("cvik") Then
            BLookUpEditPlanovaciKalendar.EditValue = Nothing
            BLookUpEditPlanovaciKalendar.Enabled = False
            EditObjectPP.Parametre.PlanovaciKalendar = Nothing
        Else
            BLookUpEditPlanovaciKalendar.Enabled = True
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        LayoutUpgradeReset(sender, e)

    End Sub

    ''' <summary>
    ''' Runs on every change of the start date.
    ''' </summary>
    Private Sub BDateEditZaciatok_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditZaciatok.EditValueChanged

        If Not IsNothing(EditObjectPP.Zamestnanec) Then
            ' ZdravotnyStavOd is filled from the start date only while it still equals
            ' Date.MinValue, so later changes to the start date never overwrite it.
            If EditObjectPP.Zamestnanec.PamKmenParametre.ZdravotnyStavOd = Date.MinValue Then
                EditObjectPP.Zamestnanec.PamKmenParametre.ZdravotnyStavOd = CDate(BDateEditZaciatok.EditValue)
            End If
        End If


        If Not IsDBNull(BDateEditZaciatok.EditValue) Then
            If CDate(BDateEditZaciatok.EditValue) <> Date.MinValue Then
                ' Each change builds a new collection that keeps only DruhRLFO records whose
                ' PlatnostDO is on or after the start date, or is null, sorted by Triedenie. A
                ' record whose PlatnostDO falls before the new start date drops out of the list.
                BLookUpEditDruhRLFO.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tcisDruhRLFO),
                                                                                CriteriaOperator.Parse(String.Format("{0}>=? Or Isnull({1})", "PlatnostDO", "PlatnostDO"), CDate(BDateEditZaciatok.EditValue)),
                                                                                {New SortProperty(String.Format("{0}", "Triedenie"), DB.SortingDirection.Ascending)})
            End If
        End If

        If MaHodnotu(BDateEditZaciatok.EditValue) Then
            ' For a copied record whose parameter set is also a copy, PlatnostOd follows Zaciatok.
            ' Rodic is re-set to this record, but only when the two dates differ.
            If EditObjectPP.JeKopia Then
                If Not IsNothing(EditObjectPP) Then
                    Dim lParametre As tPamPracovnyPomerParametre = EditObjectPP.Parametre
                    If lParametre.JeKopia Then
                        If lParametre.PlatnostOd <> EditObjectPP.Zaciatok Then
                            lParametre.PlatnostOd = EditObjectPP.Zaciatok
                            lParametre.Rodic = EditObjectPP
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the child panel for a tab the first time that page is initialized. Each panel is
    ''' bound to one collection of EditObjectPP by property name and to the edit form type used for
    ''' its rows.
    ''' </summary>
    Private Sub TabControlPracovnyPomer_PageInit(page As bXtraTabPage) Handles TabControlPracovnyPomer.PageInit

        Select Case page.Name

            ' Wage items have no access check, so the page always gets its panel.
            Case tabMzdovePolozky.Name
                'MzdovePolozky

                Dim lP As New uPanelGridMzdovePlozky
                lP.InitAsChildEdit(EditObjectPP, "ZakladneMzdovePolozky", GetType(EditMzdovePolozky), AplikaciaWin, True, Nothing, True)
                page.AddPanel(lP, LayNew)

            Case tabNepritomnost.Name
                'Nepritomnosti

                If CType(AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Editovat Then

                    Dim lP As New uPanelGridNepritomnost
                    lP.InitAsChildEdit(EditObjectPP, "Nepritomnost", GetType(EditNepritomnost), AplikaciaWin, True, Nothing, True)
                    lP.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    page.AddPanel(lP, LayNew)

                End If

            Case tabOdchylky.Name
                'Odchylky podla cislice
                If CType(AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Editovat Then

                    Dim lP As New uPanelGridOdchylkyPodlaCisla
                    lP.InitAsChildEdit(EditObjectPP, "Odchylky", GetType(EditOdchylkyPodlaCisla), AplikaciaWin, True, Nothing, True)
                    page.AddPanel(lP, LayNew)

                End If

            Case tabDDS.Name
                'DDS
                If CType(AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Editovat Then

                    Dim lP As New uPanelGridPamDDS
                    lP.InitAsChildEdit(EditObjectPP, "PamDDS", GetType(EditPamDDS), AplikaciaWin, True, Nothing, True)
                    lP.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    page.AddPanel(lP, LayNew)

                End If

            Case tabELDP.Name
                'ELDP
                If CType(AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Editovat Then

                    Dim lP As New uPanelGridPamELDochodkovehoPoistenia
                    lP.InitAsChildEdit(EditObjectPP, "PamELDP", GetType(EditELDP), AplikaciaWin, True, Nothing, True)
                    page.AddPanel(lP, LayNew)

                End If

            Case tabRLFO.Name
                'RLFO
                If CType(AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Editovat Then

                    Dim lP As New uPanelGridRegistracnyListFO
                    lP.InitAsChildEdit(EditObjectPP, "RegistracneListyFO", GetType(EditRegistracnyListFO), AplikaciaWin, True, Nothing, True)
                    lP.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    page.AddPanel(lP, LayNew)

                End If

            Case tabInfoKartaObcanaEU.Name
                'Informacna karta obcana ES cezhranicny prac.

                If CType(AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Editovat Then

                    ' The EU card and the third-country card share one panel type and one
                    ' collection. They differ only in the constructor flag (False here) and the
                    ' edit form type.
                    Dim lP As New uPanelGridInfoKartaObcanEU(False)
                    lP.InitAsChildEdit(EditObjectPP, "InfoKartaObcanEU", GetType(EditInfoKartaObcanEU), AplikaciaWin, True, Nothing, True)
                    lP.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    page.AddPanel(lP, LayNew)

                End If

            Case tabInfoKartaObcana3Krajin.Name
                'Informacna karta obcana tretich krajin vzt. prac.

                If CType(AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Editovat Then

                    Dim lP As New uPanelGridInfoKartaObcanEU(True)
                    lP.InitAsChildEdit(EditObjectPP, "InfoKartaObcanEU", GetType(EditInfoKartaObcan3Krajin), AplikaciaWin, True, Nothing, True)
                    lP.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    page.AddPanel(lP, LayNew)

                End If

            Case tabRozdeleneHS.Name

                If CType(AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Editovat Then

                    Dim lP As New uPanelGridPracPomerNaHS
                    lP.InitAsChildEdit(EditObjectPP, "UvazokRozdeleniaNaHS", GetType(EditRozdelenyUvazokNaHs), AplikaciaWin, True, Nothing, True)
                    lP.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    page.AddPanel(lP, LayNew)

                End If

            Case tabPrilohy.Name
                'Pridelene subory
                Dim lP As New uPanelGridFileSelneRix
                ' Passes Nothing as the edit form type, unlike every other tab.
                lP.InitAsChildEdit(EditObjectPP, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
                lP.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                page.AddPanel(lP, LayNew)

            ' Pages not listed above get no panel.
            Case Else

        End Select

    End Sub

    Private Sub EditPracovnyPomer2_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    'Nastavenie miesta vykonu prace
    Private Sub BTextEditMiestoVykonuPrace_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditMiestoVykonuPrace.ButtonClick
        ' The dialog starts from the code currently in the text editor.
        Dim VMV As VyberMiestaPracoviska = New VyberMiestaPracoviska(AplikaciaWin, CType(EditUnitOfWork, UnitOfWorkSelneRix), CType(BTextEditMiestoVykonuPrace.EditValue, String))
        VMV.NastavFormular()
        VMV.ShowDialog()

        If VMV.DialogResult = DialogResult.OK Then

            ' Cases 0 to 2 take the code from the object selected in that level's lookup. If that
            ' lookup is empty, the code already in Parametre is kept. Cases 3 to 8 write fixed
            ' codes.
            Select Case VMV.BRadioGroupUrcenieMiesta.SelectedIndex
                Case 0 'obec
                    If VMV.BSearchLookUpEditXnoVyberObce.EditValue IsNot Nothing Then
                        EditObjectPP.Parametre.MiestoVykonuPrace = CType(VMV.BSearchLookUpEditXnoVyberObce.EditValue, tObce).KodObce_New
                    End If

                Case 1 'okres
                    If VMV.BSearchLookUpEditXnoVyberOkresu.EditValue IsNot Nothing Then
                        EditObjectPP.Parametre.MiestoVykonuPrace = CType(VMV.BSearchLookUpEditXnoVyberOkresu.EditValue, tOkres).OkresKod
                    End If

                Case 2 'kraj
                    If VMV.BSearchLookUpEditXnoVyberKraja.EditValue IsNot Nothing Then
                        EditObjectPP.Parametre.MiestoVykonuPrace = CType(VMV.BSearchLookUpEditXnoVyberKraja.EditValue, tKraj).KrajKod
                    End If

                Case 3
                    EditObjectPP.Parametre.MiestoVykonuPrace = "500000"

                Case 4
                    EditObjectPP.Parametre.MiestoVykonuPrace = "999999"
                Case 5
                    EditObjectPP.Parametre.MiestoVykonuPrace = "900000"
                Case 6
                    EditObjectPP.Parametre.MiestoVykonuPrace = "999996"
                Case 7
                    EditObjectPP.Parametre.MiestoVykonuPrace = "999997"
                Case 8
                    EditObjectPP.Parametre.MiestoVykonuPrace = "999998"
                ' Any other index leaves MiestoVykonuPrace unchanged.
                Case Else
            End Select

            ' The text editor is updated only with a non-empty code. A cancelled dialog changes
            ' nothing at all.
            If Not String.IsNullOrEmpty(EditObjectPP.Parametre.MiestoVykonuPrace) Then
                BTextEditMiestoVykonuPrace.EditValue = EditObjectPP.Parametre.MiestoVykonuPrace
            End If
        End If
    End Sub

    Private Sub BSearchLookUpEditObecPracoviska_Leave(sender As Object, e As EventArgs) Handles BSearchLookUpEditObecPracoviska.Leave

        ' Fills the place-of-work code from the chosen municipality only while the text is still
        ' empty, so a code the user typed or picked is never overwritten.
        If MaHodnotu(BSearchLookUpEditObecPracoviska.EditValue) AndAlso Not MaHodnotu(BTextEditMiestoVykonuPrace.EditValue) Then
            BTextEditMiestoVykonuPrace.EditValue = CType(BSearchLookUpEditObecPracoviska.EditValue, tObce).KodObce_New
        End If
    End Sub

    Private Sub BTextEditMiestoVykonuPrace_Leave(sender As Object, e As EventArgs) Handles BTextEditMiestoVykonuPrace.Leave

        ' Only a warning: focus still leaves the editor and the empty value is kept.
        If String.IsNullOrEmpty(CType(BTextEditMiestoVykonuPrace.EditValue, String)) Then
            Info.Vystraha("Miesto výkonu práce je povinný údaj pre RLFO!")
        End If

    End Sub

    Private Sub BCheckEditObecPolicajt_Validated(sender As Object, e As EventArgs) Handles BCheckEditObecPolicajt.Validated
        OznamTrenerPolicajt()
    End Sub
    Private Sub BCheckEditTrenerRFO_Validated(sender As Object, e As EventArgs) Handles BCheckEditTrenerRFO.Validated
        OznamTrenerPolicajt()
    End Sub

    ''' <summary>
    ''' Called after either checkbox is validated. When both are checked, both are cleared, not just
    ''' the one that was changed last.
    ''' </summary>
    Private Sub OznamTrenerPolicajt()

        If Me.BCheckEditObecPolicajt.Checked AndAlso Me.BCheckEditTrenerRFO.Checked Then
            Info.Vystraha("Pracovny pomer nemôže byť Obecný policajt a zároveň Tréner!")
            Me.BCheckEditObecPolicajt.Checked = False
            Me.BCheckEditTrenerRFO.Checked = False
        End If

    End Sub

    Private Sub BCheckEditUplatnitMinimum_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditUplatnitMinimum.CheckedChanged
        ' Reruns NastavitObdobiaPreNCZD whenever the minimum checkbox flips, in either direction.
        NastavitObdobiaPreNCZD()
    End Sub

    Private Sub BComboBoxEditNczdOd_SelectedValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditNczdOd.SelectedValueChanged
        ' The combo text is passed through VratObdobieRRRRMM before it is stored in NczdPlatiOd.
        ' NczdPlatiDo is handled the same way below.
        EditObjectPP.NczdPlatiOd = FunkciePamSelnerix.VratObdobieRRRRMM(BComboBoxEditNczdOd.EditValue.ToString)
    End Sub

    Private Sub BComboBoxEditNczdDo_SelectedValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditNczdDo.SelectedValueChanged
        EditObjectPP.NczdPlatiDo = FunkciePamSelnerix.VratObdobieRRRRMM(BComboBoxEditNczdDo.EditValue.ToString)
    End Sub


#End Region


End Class
End Namespace

' Shows the general ledger as a grid, one row per account and HS pair, filtered and captioned for
' an accounting period. NacitajObdobia must run before the base init hooks, because it creates the
' period helper and parameter object that PoInit, the filter, the row colouring and the dialogs
' all read. Changing the period reapplies the parameters, the filter, the column captions and the
' data, in that order. Row colours are format conditions rebuilt in SetRowStyle: three by the sign
' of the closing balance, plus a grey one for rows whose account shares its first three characters
' with the focused row. Toolbar buttons and shortcuts open account, overview and movement forms,
' regenerate the ledger, copy notes from the previous year and compute actual balances from
' journal entries.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class uPanelGridHlavnaKniha
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Period helper created in NacitajObdobia under the key Obdobie_PU_HK; its otObdobiePU options
    ''' drive the filter, the colouring and whether the period dialog opens on entry.
    ''' </summary>
    Dim oVyberObdobiePUHelper As VyberObdobiePUHelper
    ''' <summary>
    ''' Period range used for the filter, the captions and the dialogs opened from this panel; it is
    ''' the object passed to NacitajObdobia.
    ''' </summary>
    Dim oParamObjekt As ObneDor.Fw.Data.ParametreObdobiaPreUow
    ''' <summary>
    ''' In mode 1 the period button is hidden, Escape closes the parent form, and the filter step
    ''' focuses the row for oucet and ohs.
    ''' </summary>
    Public typZobrazenieHK As Integer ' 0 - default, normálne
    '1 - zobrazí HK s vybraným účtom
    Dim NadpisGridu As String

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Column captions are registered before the base init, so the replacement texts exist when the
    ''' base builds the columns.
    ''' </summary>
    Public Overrides Sub PredInit()
        MyBase.PredInit()
        Me.DajZmeneneStlpce()
    End Sub
    ''' <summary>
    ''' Hiding the period button in mode 1 also blocks the V shortcut and the caption click, because
    ''' both check this button's visibility.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        If Me.typZobrazenieHK = 1 Then Me.BarButtonVyberObdobiaHK.Visibility = BarItemVisibility.Never
        Me.NacitajObdobiaFilter()
    End Sub
    ''' <summary>
    ''' Registers caption replacements for ten columns; six texts embed the current period from
    ''' Uow.ParamObjekt, so this must run again after a period change, as ZmenaObdobia does before
    ''' ZamenaStlpcov.
    ''' </summary>
    Private Sub DajZmeneneStlpce()
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "PocstavAktObd"), String.Format("{0}", "PocstavAktObd"), "Poč Stav k " & Me.Uow.ParamObjekt.ObdobieOdStr, True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "MaDatAktObd"), String.Format("{0}", "MaDatAktObd"), "Obrat " + Me.Uow.ParamObjekt.dajRozsahObdobi + " MD", True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "DalAktObd"), String.Format("{0}", "DalAktObd"), "Obrat " + Me.Uow.ParamObjekt.dajRozsahObdobi + " DL", True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "Rozdiel00"), String.Format("{0}", "Rozdiel00"), "PočStav k 1.1.", True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "OkStavAktObd"), String.Format("{0}", "OkStavAktObd"), "OkamStav " & Me.Uow.ParamObjekt.ObdobieDoStr, True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "RokMaDatAktObd"), String.Format("{0}", "RokMaDatAktObd"), "RObr.MD k " & Me.Uow.ParamObjekt.ObdobieDoStr, True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "RokDalAktObd"), String.Format("{0}", "RokDalAktObd"), "RObr.DL k " & Me.Uow.ParamObjekt.ObdobieDoStr, True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "RokObratAktObd"), String.Format("{0}", "RokObratAktObd"), "RObraty k " & Me.Uow.ParamObjekt.ObdobieDoStr, True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "RokObrat"), String.Format("{0}", "RokObrat"), "RO CELKOM", True)
        Me.DoplnDoZamenStlpcov(String.Format("{0}", "MinRokRozdiel"), String.Format("{0}", "MinRokRozdiel"), "Minulý rok", True)
    End Sub
    ''' <summary>
    ''' Every shortcut runs only while its toolbar button is visible, so hiding a button also
    ''' disables its key.
    ''' </summary>
    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' Alt+G without Ctrl regenerates the ledger.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.G
                    If BarButtonGenerHK.Visibility = BarItemVisibility.Always Then
                        GenerujHK()
                    End If
            End Select
        ElseIf Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Space
                    If Me.BarButtonAktUcetobd.Visibility = BarItemVisibility.Always Then
                        DajInfoHlavnaKniha(2)
                    End If
                Case Keys.F3
                    If Me.BarButtonPrehHKzaObdo.Visibility = BarItemVisibility.Always Then
                        DajInfoHlavnaKniha(1)
                    End If
                Case Keys.V
                    If Me.BarButtonVyberObdobiaHK.Visibility = BarItemVisibility.Always Then
                        ZmenaObdobia(False)
                    End If
                Case Keys.Escape : If Me.typZobrazenieHK = 1 Then Me.ParentForm.Close()
                Case Keys.U
                    If Me.BarButtonItemDefAnalUcet.Visibility = BarItemVisibility.Always Then
                        DajInfoHK(2)
                    End If
            End Select
        ElseIf e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.U : If Me.BarButtonItemDefSyntUcet.Visibility = BarItemVisibility.Always Then
                        DajInfoHK(3)
                    End If
                Case Keys.Return
                    If Me.BarButtonPrehPohybNaUčte.Visibility = BarItemVisibility.Always Then
                        PrehladPohybovNaUcete()
                    End If
            End Select
        End If
    End Sub
    Private Sub BarButtonItemDefAnalUcet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDefAnalUcet.ItemClick
        DajInfoHK(2)
    End Sub
    Private Sub BarButtonItemDefSyntUcet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDefSyntUcet.ItemClick
        DajInfoHK(3)
    End Sub
    ''' <summary>
    ''' Must be called before init: it copies the application references from the form, creates and
    ''' loads the period helper and stores the parameters later used by the filter and the captions.
    ''' </summary>
    Sub NacitajObdobia(ByVal lform As Fw.Win.bXtraForm, ByVal lParamObjekt As ObneDor.Fw.Data.ParametreObdobiaPreUow)
        Me.oAplikaciaData = lform.AplikaciaData
        Me.oAplikaciaWin = lform.AplikaciaWin
        oParamObjekt = lParamObjekt

        Me.oVyberObdobiePUHelper = New VyberObdobiePUHelper(lform, lParamObjekt, "Obdobie_PU_HK")
        Me.oVyberObdobiePUHelper.Nacitaj()
        oVyberObdobiePUHelper.dispose()

        ' In mode 1 the period is left exactly as the caller passed it.
        If typZobrazenieHK = 1 Then

        Else
            ' The period dialog opens on entry only when the stored option asks for it and the
            ' window list is not being started; otherwise the stored period parameters are applied
            ' without asking.
            If Me.oVyberObdobiePUHelper.otObdobiePU.ZobrazFormPriVstupe Then
                If Not Fw.Win.AplikaciaWin.StartZoznamuOkien Then
                    Me.ZmenaObdobia(True)
                Else
                    Me.oVyberObdobiePUHelper.NastavParametreObdobia()
                End If
            Else
                Me.oVyberObdobiePUHelper.NastavParametreObdobia()
            End If

        End If

        ' The toolbar caption shows the period range, so it is rebuilt from the current parameters
        ' each time.
        Me.NadpisGridu = String.Empty
        Me.NadpisGridu = Me.NadpisGridu + "Obdobie: " + Me.oParamObjekt.dajRozsahObdobi
        Me.BarButtonItemObdobie.Caption = Me.NadpisGridu
    End Sub

    ''' <summary>
    ''' Reapplies the balance colours, the zero-turnover filter and, in mode 1, the focus on the
    ''' chosen account, then rewrites the period caption.
    ''' </summary>
    Private Sub NacitajObdobiaFilter()
        Me.NadpisGridu = String.Empty
        ZmenFarbyPodlaOkStavuExtracted()

        ' When only accounts with turnover are wanted, the filter keeps rows whose summed monthly
        ' debit or credit in the period is nonzero.
        If Me.oVyberObdobiePUHelper.otObdobiePU.LenUctysObratom Then
            Dim lstring As String = String.Empty
            Dim lstringDal As String = String.Empty
            Dim lspojka As String = String.Empty

            Dim lcriteria As DevExpress.Data.Filtering.CriteriaOperator
            Dim lnm As Integer = Me.oParamObjekt.ObdobieOd
            Dim lnd As Integer = Me.oParamObjekt.ObdobieDo

            ' Example: with months 3 to 5 the texts become (MaDat03+MaDat04+MaDat05) and
            ' (Dal03+Dal04+Dal05), and the two 0 arguments fill the ? placeholders.
            For i As Integer = lnm To lnd
                lstring = lstring & lspojka & "MaDat" & CStr(i).PadLeft(2, "0"c)
                lstringDal = lstringDal & lspojka & "Dal" & CStr(i).PadLeft(2, "0"c)
                lspojka = "+"
            Next
            lstring = "(" & lstring & ")" & "  "
            lstringDal = "(" & lstringDal & ")" & "  "

            lcriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(lstring & " <> " & "?" & "  or  " & lstringDal & " <> " & "?", 0, 0)
            ' The fixed filter is set only on the server collection source type; any other data
            ' source keeps its rows unfiltered.
            If TypeOf (Me.DataSource) Is Fw.Data.XPServerCollectionSourceSun Then
                CType(Me.DataSource, Fw.Data.XPServerCollectionSourceSun).FixedFilterCriteria = lcriteria
            End If
        Else
            If TypeOf (Me.DataSource) Is Fw.Data.XPServerCollectionSourceSun Then
                CType(Me.DataSource, Fw.Data.XPServerCollectionSourceSun).FixedFilterCriteria = Nothing
            End If
        End If

        ' In mode 1 the ledger row of the given account is found and focused, matching HS by Oid
        ' or, when ohs is Nothing, requiring an empty HS.
        If Me.typZobrazenieHK = 1 Then
            If Not Me.oucet Is Nothing Then

                Dim lwhere As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                Dim lsubwhere As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                lsubwhere = CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "Ucet"), Me.oucet.Oid)
                ' The criteria start as Nothing, so the first And yields just the account
                ' condition.
                lwhere = DevExpress.Data.Filtering.CriteriaOperator.And(lwhere, lsubwhere)
                If Not Me.ohs Is Nothing Then
                    lsubwhere = CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "HS"), Me.ohs.Oid)
                Else
                    lsubwhere = CriteriaOperator.Parse(String.Format("isnull({0})", "HS"))
                End If
                lwhere = DevExpress.Data.Filtering.CriteriaOperator.And(lwhere, lsubwhere)

                Dim lhlavnakniha As tHlavnaKniha
                ' The row is looked up through the panel's own unit of work and then located in
                ' the grid by Oid.
                lhlavnakniha = CType(Me.Uow, DevExpress.Xpo.Session).FindObject(Of tHlavnaKniha)(lwhere)

                If Not lhlavnakniha Is Nothing Then
                    Dim lrow = Me.GridView.LocateByValue("Oid", lhlavnakniha.Oid)
                    ' Focus moves only when the grid returns a row handle greater than zero.
                    If lrow > 0 Then
                        Me.GridControl.ForceInitialize()
                        Me.GridView.MakeRowVisible(lrow)
                        Me.GridView.FocusedRowHandle = lrow
                    End If
                End If

            End If
        End If
        Me.NadpisGridu = Me.NadpisGridu + "Obdobie: " + Me.oParamObjekt.dajRozsahObdobi
        Me.BarButtonItemObdobie.Caption = Me.NadpisGridu

    End Sub
    ''' <summary>
    ''' lzvonka is True when called from NacitajObdobia during start-up, where the init steps still
    ''' build the captions; with False, after a user action, captions are re-derived, replaced and
    ''' the grid reloaded.
    ''' </summary>
    Sub ZmenaObdobia(ByVal lzvonka As Boolean)
        ' In mode 1 the period is fixed, so nothing happens.
        If typZobrazenieHK = 1 Then
            Exit Sub
        End If

        Dim lform As New HlavnaKnihaDennikVyberObdobia(Me.oAplikaciaWin, Me.oVyberObdobiePUHelper, "Hlavná kniha", 1)
        lform.ShowDialog()

        ' The period is reapplied after the dialog, whatever result the dialog returned.
        Me.oVyberObdobiePUHelper.NastavParametreObdobia()
        Me.NacitajObdobiaFilter()
        If lzvonka = False Then
            Me.DajZmeneneStlpce()
            Me.ZamenaStlpcov()
            Me.RefreshGrid()
        End If

    End Sub
    ''' <summary>
    ''' Focused grid row cast to the ledger entity; Nothing when no row is focused.
    ''' </summary>
    Public ReadOnly Property EditHlavnaKniha() As tHlavnaKniha
        Get
            If Me.FocusedObject Is Nothing Then Return Nothing
            Return CType(Me.FocusedObject, tHlavnaKniha)

        End Get
    End Property
    Public Overrides Function filterPanelPopis() As String
        Dim lstring As String = String.Empty

        Dim lstring1 As String = Me.BarEditItemPohlad.EditValue.ToString()

        Return lstring
    End Function

    ''' <summary>
    ''' lcoo 2 opens the edit form of the row's analytic account, lcoo 3 that of its synthetic
    ''' parent; a missing account shows a warning and no form.
    ''' </summary>
    Private Sub DajInfoHK(ByVal lcoo As Integer)
        If Me.EditHlavnaKniha Is Nothing Then
            Exit Sub
        End If
        Dim lform As ObneDor.Fw.Win._frmEditDetail = Nothing
        If lcoo = 2 Then
            If Not Me.EditHlavnaKniha.Ucet Is Nothing Then
                lform = Me.OtvorEditFormZLinku(Me.EditHlavnaKniha.Ucet)
            Else
                ObneDor.Fw.Win.Info.Vystraha("Tento záznam neobsahuje údaj o účte.")
            End If

        ElseIf lcoo = 3 Then
            If Not Me.EditHlavnaKniha.Ucet Is Nothing AndAlso Not Me.EditHlavnaKniha.Ucet.Syntetika Is Nothing Then
                lform = Me.OtvorEditFormZLinku(Me.EditHlavnaKniha.Ucet.Syntetika)
            Else
                ObneDor.Fw.Win.Info.Vystraha("Tento záznam neobsahuje údaj o účte.")
            End If
        End If
        If Not lform Is Nothing Then
            ' The form is shown non-modally, so the grid stays usable while it is open.
            lform.Show()
            lform = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens the overview form modally for the focused account and HS with the current period; lco
    ''' selects the overview, 1 from F3 and 2 from Space.
    ''' </summary>
    Private Sub DajInfoHlavnaKniha(ByVal lco As Integer)
        If Me.EditHlavnaKniha Is Nothing Then Exit Sub
        Dim lform As New FormHlavnaKnihaPrehlady(Me.oAplikaciaWin)
        lform.JeHlavnaKniha = True


        lform.UkazPrehladyKarty(lco, Me.oParamObjekt, Me.EditHlavnaKniha.Ucet.Ucet, Me.EditHlavnaKniha.HS, Nothing, Nothing)

        lform.ShowDialog()
        lform.Dispose()
    End Sub
    ''' <summary>
    ''' Regenerates the ledger with no date range; Priebezne is passed through as chosen by the
    ''' clicked button, then the grid reloads.
    ''' </summary>
    Private Sub GenerujHK(Optional ByVal Priebezne As Boolean = False)
        MostikWinPuDll.GenerujHK(Me.oAplikaciaData, Nothing, Nothing, Priebezne)
        Me.RefreshGrid()
    End Sub
    ''' <summary>
    ''' Asks for a date range and regenerates the ledger for it, then reloads the grid.
    ''' </summary>
    Private Sub GenerujHKDoDatumu()
        Dim lodatum As Date = Nothing
        Dim ldoDatum As Date = Today
        Dim lvysledok = ObneDor.Fw.Win.Info.ZadajDatumOdDo("Výber dátumov", "Vyberte rozsah dátumov pre nápočet HK", lodatum, ldoDatum)
        MostikWinPuDll.GenerujHK(Me.oAplikaciaData, lodatum, ldoDatum, False)
        Me.RefreshGrid()
    End Sub
    Private Sub BarButtonGenerHK_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonGenerHK.ItemClick
        GenerujHK()
    End Sub

    Private Sub BarButtonIStavPokladne_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrehHKzaObdo.ItemClick
        DajInfoHlavnaKniha(1)
    End Sub
    Private Sub ZmenVolbyMenuFunkcie()

    End Sub
    Private Sub BarButtonVyberObdobiaHK_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVyberObdobiaHK.ItemClick
        ZmenaObdobia(False)
    End Sub

    Private Sub uPanelGridHlavnaKniha_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then Exit Sub
        Me.oVyberObdobiePUHelper.dispose()
        Me.oVyberObdobiePUHelper = Nothing
    End Sub

    Private Sub BarButtonAktUcetobd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonAktUcetobd.ItemClick
        DajInfoHlavnaKniha(2)
    End Sub

    Dim styleCondition1 As ObneDor.Fw.Win.bStyleFormatConditionStatic
    Dim styleCondition2 As ObneDor.Fw.Win.bStyleFormatConditionStatic
    Dim styleCondition3 As ObneDor.Fw.Win.bStyleFormatConditionStatic
    Public vezobnyUcet As String

    ''' <summary>
    ''' Creates three whole-row colour conditions: MistyRose, Snow and light green, for closing
    ''' balance below, at and above zero. Their expressions are filled by
    ''' ZmenFarbyPodlaOkStavuExtracted, called at the end once all three exist.
    ''' </summary>
    Private Sub ZmenFarbyPodlaOkStavu()
        styleCondition1 = New ObneDor.Fw.Win.bStyleFormatConditionStatic

        styleCondition1.Appearance.Options.HighPriority = True
        styleCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        styleCondition1.Appearance.BackColor = Color.MistyRose
        styleCondition1.Appearance.Options.UseBackColor = True
        styleCondition1.ApplyToRow = True
        Me.AddFormatCondition(styleCondition1)

        styleCondition2 = New ObneDor.Fw.Win.bStyleFormatConditionStatic
        styleCondition2.Appearance.Options.HighPriority = True
        styleCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        styleCondition2.Appearance.BackColor = Color.Snow
        styleCondition2.Appearance.Options.UseBackColor = True

        'základné nastavil som to tu, priformátovanie pri zobrazení
        styleCondition2.ApplyToRow = True
        Me.AddFormatCondition(styleCondition2)

        styleCondition3 = New ObneDor.Fw.Win.bStyleFormatConditionStatic
        styleCondition3.Appearance.Options.HighPriority = True
        styleCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        styleCondition3.Appearance.BackColor = Color.FromArgb(197, 249, 197)
        styleCondition3.Appearance.Options.UseBackColor = True

        'základné nastavil som to tu, priformátovanie pri zobrazení
        styleCondition3.ApplyToRow = True
        Me.AddFormatCondition(styleCondition3)


        ZmenFarbyPodlaOkStavuExtracted()

    End Sub

    ''' <summary>
    ''' When the focused row moves to an account with different first three characters, the grey
    ''' highlight is pointed at the new group.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles MyBase.RefreshChildData
        Dim lvezobnyUcet As String = vezobnyUcet
        If Not Me.EditHlavnaKniha Is Nothing Then
            ' Example: account 311 pads to 3110000000 and gives 311; account 21 pads to 2100000000
            ' and gives 210; a row without an account gives Nothing.
            vezobnyUcet = Me.EditHlavnaKniha.Ucet?.Ucet.PadRight(10, "0"c).Substring(0, 3)
        End If

        If vezobnyUcet <> lvezobnyUcet Then
            Me.ZmenFarbuAktaulenVybranehoUctuHK()
            lvezobnyUcet = vezobnyUcet
        End If

    End Sub

    Public styleConditionAktivny As ObneDor.Fw.Win.bStyleFormatConditionStatic
    ''' <summary>
    ''' Format conditions are cleared and rebuilt in a set order: the three balance colours first,
    ''' then the grey active-group condition, before the base styling runs.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        Me.GridView.FormatConditions.Clear()
        ZmenFarbyPodlaOkStavu()

        styleConditionAktivny = New ObneDor.Fw.Win.bStyleFormatConditionStatic
        styleConditionAktivny.Appearance.Options.HighPriority = True
        ' The expression is set before the condition is added, using the last prefix stored in
        ' vezobnyUcet.
        Me.ZmenFarbuAktaulenVybranehoUctuHK()

        styleConditionAktivny.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        styleConditionAktivny.Appearance.BackColor = Color.FromArgb(235, 235, 235)
        styleConditionAktivny.Appearance.Options.UseBackColor = True
        styleConditionAktivny.ApplyToRow = True
        Me.AddFormatCondition(styleConditionAktivny)
        MyBase.SetRowStyle()
    End Sub
    ''' <summary>
    ''' Shades every row whose account number starts with the stored three-character prefix; an
    ''' empty prefix removes the expression so no row is shaded.
    ''' </summary>
    Public Sub ZmenFarbuAktaulenVybranehoUctuHK()
        If Not Me.styleConditionAktivny Is Nothing Then
            If Not String.IsNullOrEmpty(Me.vezobnyUcet) Then
                Me.styleConditionAktivny.Expression = String.Format("StartsWith([Ucet.Ucet], '{0}')", vezobnyUcet)
            Else
                Me.styleConditionAktivny.Expression = Nothing
            End If
        End If

    End Sub
    ''' <summary>
    ''' Set once the three balance expressions are written; while True they are not rewritten, and
    ''' switching the option off clears it.
    ''' </summary>
    Dim MamUzZapFormatRiad As Boolean = False
    Public oucet As tUcetAnalytika
    Public ohs As tHS
    ''' <summary>
    ''' Runs only after ZmenFarbyPodlaOkStavu has created the conditions. Example: if ObdobieDoStr
    ''' gives 05, the column is OkStav05 and the expressions are OkStav05 &lt; 0, OkStav05 = 0 and
    ''' OkStav05 &gt; 0.
    ''' </summary>
    Private Sub ZmenFarbyPodlaOkStavuExtracted()
        If Not Me.styleCondition1 Is Nothing Then
            If Me.oVyberObdobiePUHelper.otObdobiePU.ZapnutRozsZvyrZaznamov Then
                If Not MamUzZapFormatRiad Then
                    Dim lstringObdobie = "OkStav" + Me.oParamObjekt.ObdobieDoStr
                    Me.styleCondition1.Expression = String.Format("{0} < 0", lstringObdobie)
                    Me.styleCondition2.Expression = String.Format("{0} = 0", lstringObdobie)
                    Me.styleCondition3.Expression = String.Format("{0} > 0", lstringObdobie)
                    MamUzZapFormatRiad = True
                End If
            Else
                Me.styleCondition1.Expression = Nothing
                Me.styleCondition2.Expression = Nothing
                Me.styleCondition3.Expression = Nothing
                MamUzZapFormatRiad = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the period into a new parameter object, so the range chosen in the dialog applies
    ''' only to the movement grid and leaves this panel's period unchanged.
    ''' </summary>
    Private Sub PrehladPohybovNaUcete()
        If Me.EditHlavnaKniha Is Nothing Then Exit Sub


        Dim lparamObjekt = New ParametreObdobiaPreUow(Me.oParamObjekt.ObdobieOd, Me.oParamObjekt.ObdobieDo)

        Dim lform As PUVyberObdobia = New PUVyberObdobia(Me.oAplikaciaWin, lparamObjekt, "Výber obdobia pohybov", 1)

        lform.ShowDialog()
        ' The journal grid opens only when the dialog is confirmed with OK, sized to the parent
        ' form's width.
        If lform.DialogResult = DialogResult.OK Then

            Dim lgrid As New GridDennik(Me.oAplikaciaWin, Me.EditHlavnaKniha.Ucet, Me.EditHlavnaKniha.HS, lparamObjekt, Me.ParentForm.Width)
            lgrid.ShowDialog()
        End If

    End Sub
    Private Sub BarButtonPrehPohybNaUčte_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrehPohybNaUčte.ItemClick
        PrehladPohybovNaUcete()
    End Sub

    Private Sub BarButtonItemObdobie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObdobie.ItemClick
        If Me.BarButtonVyberObdobiaHK.Visibility = BarItemVisibility.Always Then
            ZmenaObdobia(False)
        End If

    End Sub

    Private Sub BarButtonItemPrepocetHKDatum_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocetHKDatum.ItemClick
        GenerujHKDoDatumu()
    End Sub

    ''' <summary>
    ''' Copies notes from the previous year's ledger into the current year, for all grid rows or for
    ''' the selected rows as chosen in the dialog.
    ''' </summary>
    Private Sub BarButtonItemNacitatPoznamku_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNacitatPoznamku.ItemClick
        Dim lform As New FormVyberZGriduPoznamka(Me.oAplikaciaWin, Me.GridView.GridControl.FindForm,
                                                 "Načítať poznámku z predchádzajúceho roka", "OK", False, False, False, False, eTypVyberu.AktualnyUdaj)
        lform.BLookUpEditTypVyberu.PridajItem(eTypVyberu.VsetkyUdaje)
        lform.BLookUpEditTypVyberu.PremenujItem(New [Enum]() {eTypVyberu.VsetkyUdaje}, New String() {"Všetky záznamy"})
        lform.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.VybraneUdaje)

        If lform.ShowDialog = DialogResult.Cancel Then Exit Sub

        Dim lzoznamhk As New List(Of tHlavnaKniha)
        Select Case CType(lform.BLookUpEditTypVyberu.EditValue, eTypVyberu)
            Case eTypVyberu.VsetkyUdaje
                For i As Integer = 0 To Me.GridView.DataRowCount - 1
                    lzoznamhk.Add(CType(Me.GridView.GetRow(i), tHlavnaKniha))
                Next
            Case Else
                Dim oselRows() As Integer = GridView.GetSelectedRows
                For Each lrow As Integer In oselRows
                    lzoznamhk.Add(CType(Me.GridView.GetRow(lrow), tHlavnaKniha))
                Next
        End Select
        ' With nothing collected, the focused row is used, provided its handle is above zero.
        If lzoznamhk.Count = 0 Then
            If Me.GridView.FocusedRowHandle > 0 Then
                lzoznamhk.Add(CType(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tHlavnaKniha))
            End If
        End If

        Dim llprepisatUdaje As Boolean = lform.BCheckEditPrepisatUdaje.Checked

        ' Changes go through a new unit of work, so rows are found again by account Oid inside it
        ' and saved with one commit after the loop.
        Using uow As New UnitOfWorkEcoSun(Me.oAplikaciaData)
            For Each lHk As tHlavnaKniha In lzoznamhk
                ' A previous-year unit of work is obtained for each row; its ledger row with the
                ' same account Oid is the source of the note.
                Dim uowRokMin = Me.DajUowMinRok()
                Dim lhkMin = (From k In New XPQuery(Of tHlavnaKniha)(uowRokMin)
                              Where k.Ucet.Oid = lHk.Ucet.Oid
                              Select k).FirstOrDefault
                Dim lhkNow = (From k In New XPQuery(Of tHlavnaKniha)(uow)
                              Where k.Ucet.Oid = lHk.Ucet.Oid
                              Select k).FirstOrDefault
                If Not lhkMin Is Nothing AndAlso Not lhkNow Is Nothing Then
                    ' A note is copied only into an empty note, unless overwriting was checked;
                    ' rows missing in either year are skipped.
                    If lhkNow.Poznamka.IsEmpty Or llprepisatUdaje Then
                        lhkNow.Poznamka = lhkMin.Poznamka
                    End If
                End If
            Next

            uow.CommitChanges()

        End Using
        Info.Oznam("Poznámky boli načítané")


    End Sub
    ''' <summary>
    ''' Finds the accounting year named as the application's current year and opens a unit of work
    ''' for its predecessor by name; returns Nothing when the year is not found or has no
    ''' predecessor.
    ''' </summary>
    Private Function DajUowMinRok() As ObneDor.Fw.Data.UnitOfWorkSun
        Dim lminRok = (From r In Me.Uow.Query(Of tUctovnyRok)()
                       Where r.Nazov = Me.Uow.AplikaciaData.ROT.AppRok.Rok).FirstOrDefault
        If lminRok Is Nothing Then Return Nothing

        If Not lminRok.Predosly Is Nothing Then
            Dim mpredRok As String = lminRok.Predosly.Nazov
            Return DatoveFunkcieEcosun.DajUowRoka(mpredRok, Me.Uow, False, "1")
        End If
        Return Nothing

    End Function
    ''' <summary>
    ''' Computes the actual balance of each chosen ledger row from journal entries dated on or
    ''' before the date picked in the dialog.
    ''' </summary>
    Private Sub BarButtonItemNaplnitSkutStav_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNaplnitSkutStav.ItemClick
        Dim ldatum As Date
        Dim lform As New FormVyberZGriduSkutStav(Me.oAplikaciaWin, Me.GridView.GridControl.FindForm,
                                                 "Načítať skutočný stav", "OK", False, False, False, False, eTypVyberu.AktualnyUdaj)
        lform.BLookUpEditTypVyberu.PridajItem(eTypVyberu.VsetkyUdaje)
        lform.BLookUpEditTypVyberu.PridajItem(eTypVyberu.AktualnyUdaj)
        lform.BLookUpEditTypVyberu.PremenujItem(New [Enum]() {eTypVyberu.VsetkyUdaje, eTypVyberu.AktualnyUdaj},
                                                New String() {"Všetky záznamy", "Aktuálny záznam"})

        If lform.ShowDialog = DialogResult.Cancel Then Exit Sub
        ldatum = CDate(lform.BDateEdit1.EditValue)

        Dim lzoznamhk As New List(Of tHlavnaKniha)
        Select Case CType(lform.BLookUpEditTypVyberu.EditValue, eTypVyberu)
            Case eTypVyberu.VsetkyUdaje
                For i As Integer = 0 To Me.GridView.DataRowCount - 1
                    lzoznamhk.Add(CType(Me.GridView.GetRow(i), tHlavnaKniha))
                Next
            Case Else
                Dim oselRows() As Integer = GridView.GetSelectedRows
                For Each lrow As Integer In oselRows
                    lzoznamhk.Add(CType(Me.GridView.GetRow(lrow), tHlavnaKniha))
                Next
        End Select
        ' As with notes, the focused row is the fallback when no rows were collected.
        If lzoznamhk.Count = 0 Then
            If Me.GridView.FocusedRowHandle > 0 Then
                lzoznamhk.Add(CType(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tHlavnaKniha))
            End If
        End If
        Dim llprepisatUdaje As Boolean = lform.BCheckEdit1.Checked

        Using uow As New UnitOfWorkEcoSun(Me.oAplikaciaData)
            For Each lHk As tHlavnaKniha In lzoznamhk
                ' Journal entries are matched by account number text, while the ledger row is
                ' found again by account Oid.
                Dim lqDennik As XPQuery(Of tDennik) = CType(From d In New XPQuery(Of tDennik)(uow)
                                                            Where d.Datum <= ldatum.Date AndAlso
                                                                  d.Ucet.Ucet = lHk.Ucet.Ucet, XPQuery(Of tDennik))
                ' lmd1 sums debit minus credit for entries of month 0; lmd2 does the same for all
                ' other months.
                Dim lmd1 = (From d In lqDennik
                            Where d.ObdobieMesiac = 0
                            ).Sum(Function(d) d.MaDat - d.Dal)
                Dim lmd2 = (From d In lqDennik
                            Where d.ObdobieMesiac <> 0
                            ).Sum(Function(d) d.MaDat - d.Dal)

                Dim lhkNow = (From k In New XPQuery(Of tHlavnaKniha)(uow)
                              Where k.Ucet.Oid = lHk.Ucet.Oid
                              Select k).FirstOrDefault
                If Not lhkNow Is Nothing Then
                    ' Unless overwriting is checked, only rows marked Nacitane are recomputed.
                    If Not llprepisatUdaje AndAlso Not lhkNow.Nacitane Then
                        Continue For
                    End If
                    ' Example with lmd1 = 100 and lmd2 = 30: active, expense and off-balance
                    ' accounts get 130, passive, revenue and opening accounts get 70; any other
                    ' account type keeps its value.
                    If lhkNow.Ucet.Typ = (eTypUctu.Aktívny) Or lhkNow.Ucet.Typ = (eTypUctu.Nákladový) Or lhkNow.Ucet.Typ = eTypUctu.Podsúvahový Then
                        lhkNow.SkutocnyStav = lmd1 + lmd2
                    ElseIf lhkNow.Ucet.Typ = (eTypUctu.Pasívny) Or lhkNow.Ucet.Typ = (eTypUctu.Výnosový) Or lhkNow.Ucet.Typ = (eTypUctu.Začiatočný) Then
                        lhkNow.SkutocnyStav = lmd1 - lmd2
                    End If

                End If
            Next

            ' All recomputed rows are saved together in one commit.
            uow.CommitChanges()

        End Using
        Info.Oznam("Skutočný stav bol napočítaný")

    End Sub

    Private Sub BarButtonGenerHKPriebez_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonGenerHKPriebez.ItemClick
        Me.GenerujHK(True)
    End Sub
End Class
End Namespace

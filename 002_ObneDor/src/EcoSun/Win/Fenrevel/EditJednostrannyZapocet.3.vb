' Supports an editing form with two grids, FA and DO, each bound to a collection of edit rows
' (xpFA, xpDO) that carry a Maximum and an editable Zapocet amount. Grid setup adds numeric
' editors, and the check column can be used only in the ZAPIS_OPRAVA and OPRAVA modes. Fill
' routines spread a total over each grid's rows, oldest Datum first. Recount routines sum each
' grid's Zapocet into the edited object's ZapocetFA and ZapocetDO, and set its Zapocet only when
' the two sides match. GenerujPolozky then copies row amounts into the object's Polozky.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditJednostrannyZapocet
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Returns True when every tSaldoPol in polozky has its Oid in kolekcia, with
    ''' Operacny_konecny_KU_alebo_konecny items exempt. An empty polozky, or one holding only exempt
    ''' items, gives True. Each element is cast with CType, so an element of another type throws.
    ''' </summary>
    Private Function obsahujeKolekciaVsetkyPolozky(ByVal kolekcia As List(Of Guid), ByVal polozky As XPCollectionSun) As Boolean
        For Each x In polozky
            Dim y As tSaldoPol = CType(x, tSaldoPol)
            If y.Typ = eSaldoPolTyp.Operacny_konecny_KU_alebo_konecny Then Continue For
            If Not kolekcia.Contains(y.Oid) Then Return False
        Next

        Return True
    End Function
    ''' <summary>
    ''' The currency suffix stays empty when Mena is Nothing, so the title becomes "&lt;text&gt; -
    ''' &lt;organization name&gt;". Organizacia is read without a null check.
    ''' </summary>
    Private Sub InicializaciaDesign()
        Dim mena As String = String.Empty

        InicializaciaGrid(BGridControlFA, BGridViewFA, RepositoryZapocetFA, RepositoryCheckFA)
        InicializaciaGrid(BGridControlDO, BGridViewDO, RepositoryZapocetDO, RepositoryCheckDO)

        If EditObjectJednostrannyZapocet.Mena IsNot Nothing Then mena = $" v {EditObjectJednostrannyZapocet.Mena.KodMeny}"
        BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.Text = $"{Me.Text}{mena} - {EditObjectJednostrannyZapocet.Organizacia.Nazov}"
        BarStaticItemNadpis.Caption = Me.Text
    End Sub
    ''' <summary>
    ''' Configures one grid's Zapocet column for numeric editing with a two-decimal mask and makes
    ''' its Check column usable only in the ZAPIS_OPRAVA and OPRAVA modes. The grid must already
    ''' define columns named Zapocet, Check and TypPolozkyText.
    ''' </summary>
    Private Sub InicializaciaGrid(ByVal pGridControl As ObneDor.Fw.Win.bGridControl, ByVal pGridView As ObneDor.Fw.Win.bGridView,
                                    ByVal pRepositoryZapocet As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit, ByVal pRepositoryCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
        Dim mask As String = SpolFun.NastavFormatCisla(2)

        pGridControl.BeginUpdate()

        Dim ColZapocet As DevExpress.XtraGrid.Columns.GridColumn = pGridView.Columns("Zapocet")
        Dim ColChecked As DevExpress.XtraGrid.Columns.GridColumn = pGridView.Columns("Check")

        ' Repository names are built from the view name and the field name, with dots replaced, so
        ' the FA and DO editors get distinct names.
        pRepositoryZapocet.Name = $"RICE_{pGridView.Name}_{ColZapocet.FieldName.Replace(".", "_")}"
        pRepositoryZapocet.Appearance.BackColor = Skin.GetFarbaFocusedControl
        pRepositoryZapocet.Mask.EditMask = mask
        pRepositoryZapocet.Mask.UseMaskAsDisplayFormat = True
        pRepositoryZapocet.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        pGridControl.RepositoryItems.Add(pRepositoryZapocet)

        pRepositoryCheck.Name = $"RICE_{pGridView.Name}_{ColChecked.FieldName.Replace(".", "_")}"
        pRepositoryCheck.Appearance.BackColor = Skin.GetFarbaFocusedControl
        pRepositoryCheck.ReadOnly = Not (EditMod = EditMod.ZAPIS_OPRAVA Or EditMod = EditMod.OPRAVA)
        pGridControl.RepositoryItems.Add(pRepositoryCheck)

        ColZapocet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ColZapocet.DisplayFormat.FormatString = mask
        ColZapocet.ColumnEdit = pRepositoryZapocet
        ColZapocet.OptionsColumn.AllowEdit = True
        ColZapocet.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        ColZapocet.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold

        ColChecked.ColumnEdit = pRepositoryCheck
        ColChecked.Visible = EditMod = EditMod.ZAPIS_OPRAVA Or EditMod = EditMod.OPRAVA

        pGridView.OptionsBehavior.Editable = True
        pGridView.FocusedColumn = ColZapocet
        pGridView.OptionsView.ColumnAutoWidth = True

        pGridControl.EndUpdate()


        ' These four calc edits are styled on every call, so running once per grid repeats the
        ' same settings.
        BCalcEditRozdiel.Properties.AppearanceReadOnly.ForeColor = Color.Black
        BCalcEditZapocet.Properties.AppearanceReadOnly.ForeColor = Color.Black
        BCalcEditFA.Properties.AppearanceReadOnly.ForeColor = Color.Black
        BCalcEditDO.Properties.AppearanceReadOnly.ForeColor = Color.Black


        ' Adds an ascending sort by item type on each call, so rows of the same type are listed
        ' together.
        pGridView.SortInfo.Add(pGridView.Columns("TypPolozkyText"), DevExpress.Data.ColumnSortOrder.Ascending)

    End Sub
    ''' <summary>
    ''' Each grid recount already calls SpocitajZapocet, so the final call only repeats it. The
    ''' order of the three calls does not change the result.
    ''' </summary>
    Private Sub SpocitajVsetko()
        SpocitajGridFA()
        SpocitajGridDO()
        SpocitajZapocet()
    End Sub
    Private Sub SpocitajGridFA()
        EditObjectJednostrannyZapocet.ZapocetFA = xpFA.Sum(Function(x) x.Zapocet)
        SpocitajZapocet()
    End Sub
    Private Sub SpocitajGridDO()
        EditObjectJednostrannyZapocet.ZapocetDO = xpDO.Sum(Function(x) x.Zapocet)
        SpocitajZapocet()
    End Sub
    ''' <summary>
    ''' Sets Zapocet only when both sides balance. For example, FA 100 and DO 100 give 100, while FA
    ''' 100 and DO 90 give 0.
    ''' </summary>
    Private Sub SpocitajZapocet()
        If EditObjectJednostrannyZapocet.ZapocetFA = EditObjectJednostrannyZapocet.ZapocetDO Then
            EditObjectJednostrannyZapocet.Zapocet = EditObjectJednostrannyZapocet.ZapocetFA
        Else
            EditObjectJednostrannyZapocet.Zapocet = 0
        End If
    End Sub
    ''' <summary>
    ''' Writes rows into the object's Polozky. In the two editing modes only rows with a nonzero
    ''' Zapocet are taken, and in other modes every row is.
    ''' </summary>
    Private Sub GenerujPolozky(ByVal pKolekcia As XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka))
        Dim polo As tJednostrannyZapocetPolozky
        Dim polz As tJednostrannyZapocetPolozky
        Dim lPodmienka As System.Func(Of tJednostrannyZapocet.tEditPolozka, Boolean)

        If EditMod = EditMod.ZAPIS_OPRAVA Or EditMod = EditMod.OPRAVA Then
            lPodmienka = Function(x) x.Zapocet <> 0
        Else
            lPodmienka = Function(x) True
        End If

        For Each r In pKolekcia.Where(lPodmienka)
            polz = Nothing
            ' Looks for an existing entry with the same Saldo and TypPolozky. If none is found, a
            ' new one is created in Uow.
            For Each x As tJednostrannyZapocetPolozky In EditObjectJednostrannyZapocet.Polozky
                If x.Saldo.Equals(r.Saldo) And x.TypPolozky = r.TypPolozky Then
                    polz = x
                    Exit For
                End If
            Next
            polo = If(polz Is Nothing, New tJednostrannyZapocetPolozky(Uow) With {.TypPolozky = r.TypPolozky, .Saldo = r.Saldo}, polz)

            ' The five listed types take the row's Zapocet, and any other type gets 0.
            Select Case polo.TypPolozky
                Case eTypPolozkyJednostrannehoZapoctu.Faktura
                    polo.Zapocet = r.Zapocet
                Case eTypPolozkyJednostrannehoZapoctu.Dobropis
                    polo.Zapocet = r.Zapocet
                Case eTypPolozkyJednostrannehoZapoctu.ZF
                    polo.Zapocet = r.Zapocet
                Case eTypPolozkyJednostrannehoZapoctu.QD
                    polo.Zapocet = r.Zapocet
                Case eTypPolozkyJednostrannehoZapoctu.RP
                    polo.Zapocet = r.Zapocet
                Case Else
                    polo.Zapocet = 0
            End Select

            ' Adds the entry to Polozky whether it was found there or newly created.
            EditObjectJednostrannyZapocet.Polozky.Add(polo)
        Next
    End Sub
    ''' <summary>
    ''' Sets pSuma to the signed total and pZaporne to the size of the negative part. The sum of
    ''' absolute values minus the signed sum equals twice that size. For example, 100, -30 and 50
    ''' give pSuma 120 and an absolute sum of 180, so pZaporne is (180-120)/2 = 30. With no negative
    ''' values, pZaporne is 0.
    ''' </summary>
    Private Sub VypocitajMaximumZapor(ByVal pKolekcia As XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka),
                                       ByVal pFunkcia As System.Func(Of tJednostrannyZapocet.tEditPolozka, Decimal),
                                       ByRef pSuma As Decimal, ByRef pZaporne As Decimal)
        pSuma = pKolekcia.Sum(pFunkcia)

        Dim lSumZaporne As Decimal = pKolekcia.Sum(Function(x) Math.Abs(pFunkcia(x)))
        If lSumZaporne - pSuma > 0 Then
            pZaporne = (lSumZaporne - pSuma) / 2
        Else
            pZaporne = 0
        End If
    End Sub
    ''' <summary>
    ''' Both grids are filled up to the smaller of their two signed Maximum totals, so the FA and DO
    ''' sides can reach the same amount.
    ''' </summary>
    Private Sub PripravZapocty()

        Dim lMaximumZaPohladavky, lMaximumZaZavazky As Decimal
        Dim lZaporneZaPohladavky, lZaporneZaZavazky As Decimal

        VypocitajMaximumZapor(xpFA, Function(x) x.Maximum, lMaximumZaPohladavky, lZaporneZaPohladavky)
        VypocitajMaximumZapor(xpDO, Function(x) x.Maximum, lMaximumZaZavazky, lZaporneZaZavazky)

        Dim lMaximum As Decimal = Math.Min(lMaximumZaPohladavky, lMaximumZaZavazky)

        PripravZapoctyCore(xpFA, lMaximum, lZaporneZaPohladavky)
        PripravZapoctyCore(xpDO, lMaximum, lZaporneZaZavazky)

    End Sub
    ''' <summary>
    ''' Negative rows take their full Maximum. Positive rows, oldest first, draw from pMaximum +
    ''' pZaporne, because adding back the negatives keeps the net at pMaximum. For example, with
    ''' pMaximum 80 and rows 100, -30, 50, the budget is 110 and the rows get 100, -30 and 10, a net
    ''' of 80. Once the budget is spent, later positive rows get 0.
    ''' </summary>
    Private Sub PripravZapoctyCore(ByVal pKolekcia As XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka),
                                    ByVal pMaximum As Decimal,
                                    ByVal pZaporne As Decimal)
        Dim dispMaximum As Decimal
        Dim disMaximumDoplnene As Decimal = pMaximum + pZaporne

        For Each lPolozka In pKolekcia.OrderBy(Function(x) x.Datum)
            dispMaximum = lPolozka.Maximum
            If dispMaximum >= 0 Then
                If disMaximumDoplnene >= dispMaximum Then
                    lPolozka.Zapocet = dispMaximum
                    disMaximumDoplnene -= dispMaximum
                Else
                    lPolozka.Zapocet = disMaximumDoplnene
                    disMaximumDoplnene = 0
                End If
            Else
                lPolozka.Zapocet = dispMaximum
            End If

        Next
    End Sub
    ''' <summary>
    ''' Runs the same steps as PripravZapocty, but fills through PripravZapoctyCoreAjPFA.
    ''' </summary>
    Private Sub PripravZapoctyAjPFA()

        Dim lMaximumZaPohladavky, lMaximumZaZavazky As Decimal
        Dim lZaporneZaPohladavky, lZaporneZaZavazky As Decimal

        VypocitajMaximumZapor(xpFA, Function(x) x.Maximum, lMaximumZaPohladavky, lZaporneZaPohladavky)
        VypocitajMaximumZapor(xpDO, Function(x) x.Maximum, lMaximumZaZavazky, lZaporneZaZavazky)

        Dim lMaximum As Decimal = Math.Min(lMaximumZaPohladavky, lMaximumZaZavazky)

        PripravZapoctyCoreAjPFA(xpFA, lMaximum, lZaporneZaPohladavky)
        PripravZapoctyCoreAjPFA(xpDO, lMaximum, lZaporneZaZavazky)

    End Sub
    ''' <summary>
    ''' Uses the same allocation as PripravZapoctyCore: negative rows take their full Maximum, and
    ''' positive rows draw oldest first from pMaximum + pZaporne.
    ''' </summary>
    Private Sub PripravZapoctyCoreAjPFA(ByVal pKolekcia As XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka),
                                            ByVal pMaximum As Decimal,
                                            ByVal pZaporne As Decimal)
        Dim dispMaximum As Decimal
        Dim disMaximumDoplnene As Decimal = pMaximum + pZaporne

        For Each lPolozka In pKolekcia.OrderBy(Function(x) x.Datum)
            dispMaximum = lPolozka.Maximum
            If dispMaximum >= 0 Then
                If disMaximumDoplnene >= dispMaximum Then
                    lPolozka.Zapocet = dispMaximum
                    disMaximumDoplnene -= dispMaximum
                Else
                    lPolozka.Zapocet = disMaximumDoplnene
                    disMaximumDoplnene = 0
                End If
            Else
                lPolozka.Zapocet = dispMaximum
            End If

        Next
    End Sub
    ''' <summary>
    ''' Does nothing unless automatic calculation is checked. FD refills DO to match FA's entered
    ''' Zapocet, FV refills FA to match DO, and then the refilled grid is recounted.
    ''' </summary>
    Private Sub DopocitajZapocty(ByVal pAko As eAkoDopocitat)
        If Not BCheckEditAutoVypocet.Checked Then Exit Sub

        Dim lMaximum As Decimal
        Dim lZaporne As Decimal

        Select Case pAko
            Case eAkoDopocitat.FD
                VypocitajMaximumZapor(xpFA, Function(x) x.Zapocet, lMaximum, lZaporne)
                DopocitajZapoctyCore(xpDO, lMaximum, lZaporne)
                SpocitajGridDO()
            Case eAkoDopocitat.FV
                VypocitajMaximumZapor(xpDO, Function(x) x.Zapocet, lMaximum, lZaporne)
                DopocitajZapoctyCore(xpFA, lMaximum, lZaporne)
                SpocitajGridFA()
        End Select
    End Sub
    ''' <summary>
    ''' Positive rows draw from pMaximum + pZaporne, and negative rows draw from a negative budget
    ''' of -pZaporne, both oldest first. For example, a source of 100 and -30 gives budgets 100 and
    ''' -30. Target rows 60, 80 and -40 then get 60, 40 and -30, a net of 70 that matches the
    ''' source.
    ''' </summary>
    Private Sub DopocitajZapoctyCore(ByVal pKolekcia As XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka),
                                            ByVal pMaximum As Decimal,
                                            ByVal pZaporne As Decimal)
        Dim lMaximum As Decimal
        Dim lMaximumDoplnene As Decimal = pMaximum + pZaporne
        Dim lZaporneDoplnene As Decimal = -1 * pZaporne

        For Each lPolozka In pKolekcia.OrderBy(Function(x) x.Datum)
            ' For rows with Inicializacia set, the limit is computed as Predpis - Uhrada -
            ' PoslaneZapocet instead of the stored Maximum.
            lMaximum = If(lPolozka.Inicializacia, lPolozka.Predpis - lPolozka.Uhrada - lPolozka.PoslaneZapocet, lPolozka.Maximum)

            If lMaximum >= 0 Then
                If lMaximumDoplnene >= lMaximum Then
                    lPolozka.Zapocet = lMaximum
                    lMaximumDoplnene -= lMaximum
                Else
                    lPolozka.Zapocet = lMaximumDoplnene
                    lMaximumDoplnene = 0
                End If
            Else
                ' The budget is negative, so <= means it still covers the whole row. For example,
                ' a budget of -30 and a row of -20 leave -10. A next row of -15 then gets only
                ' -10.
                If lZaporneDoplnene <= lMaximum Then
                    lPolozka.Zapocet = lMaximum
                    lZaporneDoplnene -= lMaximum
                Else
                    lPolozka.Zapocet = lZaporneDoplnene
                    lZaporneDoplnene = 0
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Takes the value typed in the sender, which must be a TextEdit, and writes it to the focused
    ''' row. In the two editing modes the value is capped at the row's Maximum. For example, a
    ''' Maximum of 40 turns 55 into 40, and a Maximum of -50 turns -80 into -50.
    ''' </summary>
    Private Sub RiadokValidacia(ByVal pSender As Object, ByVal pGridView As ObneDor.Fw.Win.bGridView)

        Dim vZapocet As Decimal = Convert.ToDecimal(DirectCast(pSender, DevExpress.XtraEditors.TextEdit).EditValue)
        Dim lPolozka As tJednostrannyZapocet.tEditPolozka = pGridView.GetRow(pGridView.FocusedRowHandle)
        ' A focused position with no row object, such as when the grid is empty, leaves everything
        ' unchanged.
        If lPolozka Is Nothing Then Exit Sub

        If EditMod = EditMod.ZAPIS_OPRAVA Or EditMod = EditMod.OPRAVA Then
            Dim lMaximum As Decimal = lPolozka.Maximum
            If lMaximum >= 0 Then
                lPolozka.Zapocet = Math.Min(vZapocet, lMaximum)
            Else
                lPolozka.Zapocet = Math.Max(vZapocet, lMaximum)
            End If
        Else
            lPolozka.Zapocet = vZapocet
        End If

        ' Refreshes the row so the grid shows the stored, possibly capped, value in place of the
        ' typed one.
        pGridView.RefreshRow(pGridView.FocusedRowHandle)

    End Sub
    ''' <summary>
    ''' Clears the focused row's amount. Totals are not recounted here.
    ''' </summary>
    Private Sub RiadokVynuluj(ByVal pGridView As ObneDor.Fw.Win.bGridView)
        Dim lPolozka As tJednostrannyZapocet.tEditPolozka = pGridView.GetRow(pGridView.FocusedRowHandle)
        If lPolozka Is Nothing Then Exit Sub

        lPolozka.Zapocet = 0
        pGridView.RefreshRow(pGridView.FocusedRowHandle)
    End Sub
    ''' <summary>
    ''' Reports that the buffer should be kept and moves focus to the Zapocet column of whichever
    ''' grid is focused. If neither grid is focused, only the flag is set.
    ''' </summary>
    Private Sub BoloStlaceneEnter(ByRef pVymazatBuffer As Boolean)
        pVymazatBuffer = False

        If BGridViewFA.IsFocusedView Then
            BGridViewFA.FocusedColumn = BGridViewFA.Columns("Zapocet")
        ElseIf BGridViewDO.IsFocusedView Then
            BGridViewDO.FocusedColumn = BGridViewDO.Columns("Zapocet")
        Else

        End If

    End Sub


End Class

End Namespace

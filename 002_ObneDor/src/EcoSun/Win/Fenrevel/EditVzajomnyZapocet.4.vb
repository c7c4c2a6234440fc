' Runs an edit form with two grids of offset rows, xpFV and xpFD, where the user enters a Zapocet
' amount for each row, and keeps the totals on EditObjectVzajomnyZapocet up to date. Load sets up
' both grids the same way through InicializaciaGrid. Each edit, Delete or check change on one grid
' re-sums that grid into ZapocetFV or ZapocetFD. When BCheckEditAutoVypocet is checked, it then
' spreads new amounts over the other grid so that side follows the changed one. Before validation,
' GenerujPolozky copies the rows into Polozky. Edit and Duplikacia modes clamp entries to each
' row's open balance and skip zero rows when copying.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVzajomnyZapocet
    Inherits ObneDor.Fw.Win._frmEditDetail


#Region "Private Sub"

    ''' <summary>
    ''' Both grids get the same setup. The caption gains " v " plus the currency code only when Mena
    ''' is set, then the organization name, and the bar title copies the result. Organizacia is read
    ''' without a null check, so it must be available before this runs.
    ''' </summary>
    Private Sub InicializaciaDesign()

        Dim aMe As String = String.Empty

        InicializaciaGrid(BGridControlFV, BGridViewFV,
                          RepositoryZapocetFV, RepositoryCheckFV)

        InicializaciaGrid(BGridControlFD, BGridViewFD,
                          RepositoryZapocetFD, RepositoryCheckFD)

        If EditObjectVzajomnyZapocet.Mena IsNot Nothing Then
            aMe = $" v {EditObjectVzajomnyZapocet.Mena.KodMeny}"
        End If

        BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.Text = $"{Me.Text}{aMe} - {EditObjectVzajomnyZapocet.Organizacia.Nazov}"
        BarStaticItemNadpis.Caption = Me.Text

    End Sub

    ''' <summary>
    ''' Registers the given text and check editors on the grid and binds them to the Zapocet and
    ''' Check columns, which must exist in the view. BeginUpdate and EndUpdate wrap the changes so
    ''' the grid redraws once.
    ''' </summary>
    Private Sub InicializaciaGrid(ByVal pGridControl As bGridControl, ByVal pGridView As bGridView,
                                  ByVal pRepositoryZapocet As RepositoryItemTextEdit,
                                  ByVal pRepositoryCheck As RepositoryItemCheckEdit)


        Dim aColumnZapocet As DevExpress.XtraGrid.Columns.GridColumn
        Dim aColumnCheck As DevExpress.XtraGrid.Columns.GridColumn

        Dim aFormatCisla As String

        aFormatCisla = SpolFun.NastavFormatCisla(2)


        pGridControl.BeginUpdate()

        aColumnZapocet = pGridView.Columns(NameOf(tVzajomnyZapocet.tEditPolozka.Zapocet))
        aColumnCheck = pGridView.Columns(NameOf(tVzajomnyZapocet.tEditPolozka.Check))

        ' Editor names combine the view name with the field name, with dots turned into
        ' underscores, so the FV and FD editors get different names.
        pRepositoryZapocet.Name = $"RICE_{pGridView.Name}_{aColumnZapocet.FieldName.Replace(".", "_")}"
        pRepositoryZapocet.Appearance.BackColor = Skin.GetFarbaFocusedControl()
        pRepositoryZapocet.Mask.EditMask = aFormatCisla
        pRepositoryZapocet.Mask.UseMaskAsDisplayFormat = True
        pRepositoryZapocet.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        pGridControl.RepositoryItems.Add(pRepositoryZapocet)

        pRepositoryCheck.Name = $"RICE_{pGridView.Name}_{aColumnCheck.FieldName.Replace(".", "_")}"
        pRepositoryCheck.Appearance.BackColor = Skin.GetFarbaFocusedControl()
        ' The check box can be toggled, and its column is shown, only in Edit or Duplikacia mode.
        ' In other modes it is read-only and hidden.
        pRepositoryCheck.ReadOnly = Not (EditMod = ObneDor.Fw.Win.EditMod.Edit Or EditMod = ObneDor.Fw.Win.EditMod.Duplikacia)
        pGridControl.RepositoryItems.Add(pRepositoryCheck)

        aColumnZapocet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        aColumnZapocet.DisplayFormat.FormatString = aFormatCisla
        aColumnZapocet.ColumnEdit = pRepositoryZapocet
        aColumnZapocet.OptionsColumn.AllowEdit = True
        aColumnZapocet.AppearanceHeader.FontStyleDelta = FontStyle.Bold
        aColumnZapocet.AppearanceCell.FontStyleDelta = FontStyle.Bold

        aColumnCheck.ColumnEdit = pRepositoryCheck
        aColumnCheck.Visible = EditMod = ObneDor.Fw.Win.EditMod.Edit Or EditMod = ObneDor.Fw.Win.EditMod.Duplikacia

        pGridView.OptionsBehavior.Editable = True
        pGridView.FocusedColumn = aColumnZapocet
        pGridView.OptionsView.ColumnAutoWidth = True

        pGridControl.EndUpdate()

        ' These summary editors are outside the grids, so both calls set the same colors again
        ' with the same result.
        BCalcEditRozdiel.Properties.AppearanceReadOnly.ForeColor = Color.Black
        BCalcEditZapocet.Properties.AppearanceReadOnly.ForeColor = Color.Black
        BCalcEditFV.Properties.AppearanceReadOnly.ForeColor = Color.Black
        BCalcEditFD.Properties.AppearanceReadOnly.ForeColor = Color.Black

    End Sub


    ''' <summary>
    ''' Each SpocitajGrid call already ends with SpocitajZapocet, so the last call only repeats it.
    ''' </summary>
    Private Sub SpocitajVsetko()
        SpocitajGridFV()
        SpocitajGridFD()
        SpocitajZapocet()
    End Sub


    Private Sub SpocitajGridFV()
        EditObjectVzajomnyZapocet.ZapocetFV = xpFV.Sum(Function(x) x.Zapocet)
        SpocitajZapocet()
    End Sub

    Private Sub SpocitajGridFD()
        EditObjectVzajomnyZapocet.ZapocetFD = xpFD.Sum(Function(x) x.Zapocet)
        SpocitajZapocet()
    End Sub

    ''' <summary>
    ''' Zapocet holds a value only when both sides agree: ZapocetFV 150 and ZapocetFD 150 give 150,
    ''' while 150 against 120 gives 0.
    ''' </summary>
    Private Sub SpocitajZapocet()
        If EditObjectVzajomnyZapocet.ZapocetFV = EditObjectVzajomnyZapocet.ZapocetFD Then
            EditObjectVzajomnyZapocet.Zapocet = EditObjectVzajomnyZapocet.ZapocetFV
        Else
            EditObjectVzajomnyZapocet.Zapocet = 0
        End If
    End Sub


    ''' <summary>
    ''' Writes the grid rows of one side into EditObjectVzajomnyZapocet.Polozky. It reuses the first
    ''' existing item with the same Saldo and type, and creates a new item in Uow otherwise.
    ''' </summary>
    Private Sub GenerujPolozky(ByVal pKolekcia As XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka),
                               ByVal pTyp As eTypPolozkyVzajomnehoZapoctu)

        Dim aPolozka As tVzajomnyZapocetPolozky
        Dim aVhodnePolozky As tVzajomnyZapocetPolozky

        Dim aFunPodmienka As Func(Of tVzajomnyZapocet.tEditPolozka, Boolean)

        ' In Edit or Duplikacia mode, rows with a zero Zapocet are skipped. Other modes copy every
        ' row.
        If EditMod = ObneDor.Fw.Win.EditMod.Edit Or EditMod = ObneDor.Fw.Win.EditMod.Duplikacia Then
            aFunPodmienka = Function(x) x.Zapocet <> 0
        Else
            aFunPodmienka = Function(x) True
        End If

        For Each aTypPolozky In pKolekcia.Where(aFunPodmienka)

            aVhodnePolozky = Nothing

            For Each aZoznamPolozky As tVzajomnyZapocetPolozky In EditObjectVzajomnyZapocet.Polozky
                If aZoznamPolozky.Saldo.Equals(aTypPolozky.Saldo) And aZoznamPolozky.TypPolozky = pTyp Then
                    aVhodnePolozky = aZoznamPolozky
                    Exit For
                End If
            Next

            If aVhodnePolozky Is Nothing Then
                aPolozka = New tVzajomnyZapocetPolozky(Uow)
                aPolozka.TypPolozky = pTyp
                aPolozka.Saldo = aTypPolozky.Saldo
            Else
                aPolozka = aVhodnePolozky
            End If

            aPolozka.Zapocet = aTypPolozky.Zapocet

            ' Add is called for reused items as well as for new ones.
            EditObjectVzajomnyZapocet.Polozky.Add(aPolozka)

        Next

    End Sub

    ''' <summary>
    ''' pSuma is the net sum of pFunkcia. The absolute sum minus the net sum is twice the size of
    ''' the negative values, so halving it gives their magnitude. Example: 100, -30 and 50 give a
    ''' net of 120 and an absolute sum of 180; the difference is 60, so pZaporne is 30.
    ''' </summary>
    Private Sub VypocitajMaximumZapor(ByVal pKolekcia As XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka),
                                      ByVal pFunkcia As Func(Of tVzajomnyZapocet.tEditPolozka, Decimal),
                                      ByRef pSuma As Decimal, ByRef pZaporne As Decimal)


        pSuma = pKolekcia.Sum(pFunkcia)
        Dim aZapornyZusatok = pKolekcia.Sum(Function(x) Math.Abs(pFunkcia(x))) - pSuma

        If aZapornyZusatok > 0 Then
            pZaporne = aZapornyZusatok / 2
        Else
            pZaporne = 0
        End If

    End Sub

    ''' <summary>
    ''' The offset can be at most the smaller of the two net open balances (Predpis - Uhrada -
    ''' PoslaneZapocet). That amount is then spread over the rows of each side.
    ''' </summary>
    Private Sub PripravZapocty()
        Dim aKladneFV As Decimal
        Dim aMaximumFD As Decimal
        Dim aMaximum As Decimal
        Dim aZaporneFV As Decimal
        Dim aZaporneFD As Decimal

        VypocitajMaximumZapor(xpFV, Function(x) (x.Predpis - x.Uhrada - x.PoslaneZapocet), aKladneFV, aZaporneFV)
        VypocitajMaximumZapor(xpFD, Function(x) (x.Predpis - x.Uhrada - x.PoslaneZapocet), aMaximumFD, aZaporneFD)

        aMaximum = Math.Min(aKladneFV, aMaximumFD)

        PripravZapoctyCore(xpFV, aMaximum, aZaporneFV)
        PripravZapoctyCore(xpFD, aMaximum, aZaporneFD)
    End Sub

    ''' <summary>
    ''' Negative balances are always taken in full and do not use up the budget. Adding their
    ''' magnitude to pMaximum lets the positive rows fill up so the side nets to pMaximum. Rows are
    ''' filled in collection order. Example: balances 100, -30 and 50 with maximum 80 and negatives
    ''' 30 give a budget of 110; the rows get 100, -30 and 10, a total of 80.
    ''' </summary>
    Private Sub PripravZapoctyCore(ByVal pKolekcia As XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka),
                                   ByVal pMaximum As Decimal, ByVal pZaporne As Decimal)
        Dim aZostatkom As Decimal
        Dim aZostatokPohladavky As Decimal = pMaximum + pZaporne

        For Each aPolozka In pKolekcia

            aZostatkom = aPolozka.Predpis - aPolozka.Uhrada - aPolozka.PoslaneZapocet

            If aZostatkom >= 0 Then
                If aZostatokPohladavky >= aZostatkom Then
                    aPolozka.Zapocet = aZostatkom
                    aZostatokPohladavky = aZostatokPohladavky - aZostatkom
                Else
                    aPolozka.Zapocet = aZostatokPohladavky
                    aZostatokPohladavky = 0
                End If
            Else
                aPolozka.Zapocet = aZostatkom
            End If

        Next
    End Sub

    ''' <summary>
    ''' pAko names the side to recompute. FD uses the sum and negative magnitude of FV's entered
    ''' Zapocet values as its limits, and FV uses FD's. Nothing happens unless BCheckEditAutoVypocet
    ''' is checked.
    ''' </summary>
    Private Sub DopocitajZapocty(ByVal pAko As eAkoDopocitat)
        If BCheckEditAutoVypocet.Checked = False Then Exit Sub

        Dim aMaximum As Decimal
        Dim aZaporne As Decimal

        Select Case pAko

            Case eAkoDopocitat.FD
                VypocitajMaximumZapor(xpFV, Function(x) x.Zapocet, aMaximum, aZaporne)
                DopocitajZapoctyCore(xpFD, aMaximum, aZaporne)
                SpocitajGridFD()

            Case eAkoDopocitat.FV
                VypocitajMaximumZapor(xpFD, Function(x) x.Zapocet, aMaximum, aZaporne)
                DopocitajZapoctyCore(xpFV, aMaximum, aZaporne)
                SpocitajGridFV()

        End Select

    End Sub

    ''' <summary>
    ''' Works like PripravZapoctyCore, except that negative balances are limited too. aZaporneSucta
    ''' starts at -pZaporne and moves toward zero as negative rows use it. Example: entered values
    ''' 100 and -20 on the other side give maximum 80 and negatives 20, so the budget is 100 and the
    ''' allowance -20. Balances 50, -10 and 70 then get 50, -10 (allowance now -10) and 50.
    ''' </summary>
    Private Sub DopocitajZapoctyCore(ByVal pKolekcia As XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka),
                                     ByVal pMaximum As Decimal, ByVal pZaporne As Decimal)
        Dim aZostatkom As Decimal
        Dim aZostatokPohladavky As Decimal = pMaximum + pZaporne
        Dim aZaporneSucta As Decimal = -pZaporne

        For Each aPolozka In pKolekcia

            aZostatkom = aPolozka.Predpis - aPolozka.Uhrada - aPolozka.PoslaneZapocet

            If aZostatkom >= 0 Then
                If aZostatokPohladavky >= aZostatkom Then
                    aPolozka.Zapocet = aZostatkom
                    aZostatokPohladavky = aZostatokPohladavky - aZostatkom
                Else
                    aPolozka.Zapocet = aZostatokPohladavky
                    aZostatokPohladavky = 0
                End If
            Else
                ' Both values are negative here, so <= means the remaining allowance still covers
                ' the whole row balance.
                If aZaporneSucta <= aZostatkom Then
                    aPolozka.Zapocet = aZostatkom
                    aZaporneSucta = aZaporneSucta - aZostatkom
                Else
                    aPolozka.Zapocet = aZaporneSucta
                    aZaporneSucta = 0
                End If
            End If

        Next

    End Sub


    ''' <summary>
    ''' The value comes from the active editor and is written straight to the focused row. In Edit
    ''' or Duplikacia mode it is first limited to the row's open balance. Example: balance 200 and
    ''' entry 250 store 200; balance -40 and entry -60 store -40. Other modes store the entry
    ''' unchanged.
    ''' </summary>
    Private Sub RiadokValidacia(ByVal pSender As Object, ByVal pGridView As bGridView)

        Dim aDatat As Decimal = Convert.ToDecimal(CType(pSender, DevExpress.XtraEditors.TextEdit).EditValue)
        Dim aPolozka As tVzajomnyZapocet.tEditPolozka = pGridView.GetRow(pGridView.FocusedRowHandle)

        Dim aMax As Decimal

        If aPolozka Is Nothing Then Exit Sub

        If EditMod = ObneDor.Fw.Win.EditMod.Edit Or EditMod = ObneDor.Fw.Win.EditMod.Duplikacia Then

            aMax = aPolozka.Predpis - aPolozka.Uhrada - aPolozka.PoslaneZapocet

            If aMax >= 0 Then
                aPolozka.Zapocet = Math.Min(aDatat, aMax)
            Else
                aPolozka.Zapocet = Math.Max(aDatat, aMax)
            End If

        Else
            aPolozka.Zapocet = aDatat
        End If

        ' Redraws the row so the stored, possibly clamped, value replaces what was typed.
        pGridView.RefreshRow(pGridView.FocusedRowHandle)

    End Sub

    Private Sub RiadokVynuluj(ByVal pGridView As bGridView)
        Dim aPolozka As tVzajomnyZapocet.tEditPolozka = pGridView.GetRow(pGridView.FocusedRowHandle)
        If aPolozka Is Nothing Then Exit Sub
        aPolozka.Zapocet = 0
        pGridView.RefreshRow(pGridView.FocusedRowHandle)
    End Sub


    ''' <summary>
    ''' Only moves focus to the Zapocet column. The flag stays False, so Enter still goes on to base
    ''' processing.
    ''' </summary>
    Private Sub BoloStlaceneEnter(ByRef pVymazatBuffer As Boolean)
        pVymazatBuffer = False

        If BGridViewFV.IsFocusedView Then
            BGridViewFV.FocusedColumn = BGridViewFV.Columns("Zapocet")
        ElseIf BGridViewFD.IsFocusedView Then
            BGridViewFD.FocusedColumn = BGridViewFD.Columns("Zapocet")
        Else
        End If
    End Sub


    ''' <summary>
    ''' Acts only while the grid is not editing, so Delete inside an open editor still works on its
    ''' text. Otherwise it zeroes the row, re-sums that side, recomputes the other side and claims
    ''' the key.
    ''' </summary>
    Private Sub BoloStlaceneDelete(ByRef pVymazatBuffer As Boolean)

        If BGridViewFV.IsFocusedView AndAlso BGridViewFV.IsEditing = False Then
            pVymazatBuffer = True
            RiadokVynuluj(BGridViewFV)
            SpocitajGridFV()
            DopocitajZapocty(eAkoDopocitat.FD)
        ElseIf BGridViewFD.IsFocusedView AndAlso BGridViewFD.IsEditing = False Then
            pVymazatBuffer = True
            RiadokVynuluj(BGridViewFD)
            SpocitajGridFD()
            DopocitajZapocty(eAkoDopocitat.FV)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Tab switches between the two grids and claims the key.
    ''' </summary>
    Private Sub BoloStlaceneTab(ByRef pVymazatBuffer As Boolean)

        If BGridViewFV.IsFocusedView Then
            BGridControlFD.Select()
            pVymazatBuffer = True
        ElseIf BGridViewFD.IsFocusedView Then
            BGridControlFV.Select()
            pVymazatBuffer = True
        Else
        End If
    End Sub

    Private Sub VynulovatZadaneHodnoty()
        If Info.Yn("Vynulovať všetky zadané hodnoty zápočtov?") = True Then
            VynulovatZadaneHodnotyCore(xpFD)
            VynulovatZadaneHodnotyCore(xpFV)
            SpocitajVsetko()
        End If
    End Sub

    Private Sub VynulovatZadaneHodnotyCore(pKolekcia As XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka))
        For Each aPolozka In pKolekcia
            aPolozka.Zapocet = 0
        Next
    End Sub

#End Region

#Region "Protected Overrides Sub"

    ''' <summary>
    ''' keyData includes modifier keys, so Shift+Tab or Ctrl+Delete match no case and pass through
    ''' unchanged. When a handler claims the key, msg is reset to its default value before the base
    ''' call.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim aFlagVymazatBuffer As Boolean = False

        Select Case keyData

            Case System.Windows.Forms.Keys.Delete
                BoloStlaceneDelete(aFlagVymazatBuffer)

            Case System.Windows.Forms.Keys.Enter
                BoloStlaceneEnter(aFlagVymazatBuffer)

            Case System.Windows.Forms.Keys.Tab
                BoloStlaceneTab(aFlagVymazatBuffer)

        End Select

        If aFlagVymazatBuffer Then msg = Nothing
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

#End Region

#Region "Akcie na Forme"

    ''' <summary>
    ''' InicializaciaData runs before InicializaciaDesign, which reads Mena and Organizacia from the
    ''' edit object. In the designer, neither runs.
    ''' </summary>
    Private Sub EditVzajomnyZapocet_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode = True Then Exit Sub

        InicializaciaData()
        InicializaciaDesign()

    End Sub

    ''' <summary>
    ''' The date field's content is shown only in Edit or Duplikacia mode. Focus starts on the FV
    ''' grid.
    ''' </summary>
    Private Sub EditVzajomnyZapocet_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If EditMod = ObneDor.Fw.Win.EditMod.Edit Or EditMod = ObneDor.Fw.Win.EditMod.Duplikacia Then
            LayoutControlItemDatumSpl.ContentVisible = True
        Else
            LayoutControlItemDatumSpl.ContentVisible = False
        End If

        BGridControlFV.Select()
    End Sub


    ''' <summary>
    ''' The order matters: the row is written first, then its side is re-summed, and only then is
    ''' the opposite side recomputed from the new totals.
    ''' </summary>
    Private Sub RepositoryZapocetFV_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryZapocetFV.Validating
        RiadokValidacia(sender, BGridViewFV)

        SpocitajGridFV()
        DopocitajZapocty(eAkoDopocitat.FD)
    End Sub

    Private Sub RepositoryZapocetFD_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryZapocetFD.Validating
        RiadokValidacia(sender, BGridViewFD)

        SpocitajGridFD()
        DopocitajZapocty(eAkoDopocitat.FV)
    End Sub


    ''' <summary>
    ''' Only ChangingEventArgs carries NewValue, so other event args are ignored. Check is written
    ''' to the row before the totals and the opposite side are recomputed.
    ''' </summary>
    Private Sub RepositoryCheckFV_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryCheckFV.EditValueChanged
        Dim aPolozka As tVzajomnyZapocet.tEditPolozka = BGridViewFV.GetRow(BGridViewFV.FocusedRowHandle)

        If aPolozka Is Nothing Then Exit Sub
        If TypeOf e Is DevExpress.XtraEditors.Controls.ChangingEventArgs = False Then Exit Sub

        aPolozka.Check = CBool(CType(e, DevExpress.XtraEditors.Controls.ChangingEventArgs).NewValue)

        SpocitajGridFV()
        DopocitajZapocty(eAkoDopocitat.FD)
    End Sub

    Private Sub RepositoryCheckFD_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryCheckFD.EditValueChanged
        Dim aPolozka As tVzajomnyZapocet.tEditPolozka = BGridViewFD.GetRow(BGridViewFD.FocusedRowHandle)

        If aPolozka Is Nothing Then Exit Sub
        If TypeOf e Is DevExpress.XtraEditors.Controls.ChangingEventArgs = False Then Exit Sub

        aPolozka.Check = CBool(CType(e, DevExpress.XtraEditors.Controls.ChangingEventArgs).NewValue)

        SpocitajGridFD()
        DopocitajZapocty(eAkoDopocitat.FV)
    End Sub


    ''' <summary>
    ''' Runs before validation so that Polozky reflects the current grid values of both sides.
    ''' </summary>
    Private Sub EditVzajomnyZapocet_BeforeValidate() Handles Me.BeforeValidate
        GenerujPolozky(xpFV, eTypPolozkyVzajomnehoZapoctu.FakturaVystavena)
        GenerujPolozky(xpFD, eTypPolozkyVzajomnehoZapoctu.FakturaDosla)
    End Sub

#End Region

End Class
End Namespace

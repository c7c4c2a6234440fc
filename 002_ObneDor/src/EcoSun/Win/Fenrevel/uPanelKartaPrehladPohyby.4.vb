' Part of a stock card overview panel that shows one catalog item's cards across warehouses and
' accounting years. It fills the warehouse and year filters, computes the quantity still to order,
' and applies the quantity display format to the grid and editors. Pressing D moves to the
' previous year by rebuilding the unit of work and reloading the card. NastavDatovyZdroj then
' rebinds the grid. Uow, Karta and the loaded flag are shared by these methods, and data refreshes
' are skipped until loaded is set.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKartaPrehladPohyby
    Inherits ObneDor.Fw.Win.uPanelEmpty

    ''' <summary>
    ''' Orders up to the recommended stock only when available stock is strictly below the limit:
    ''' limit 10, recommended 50, available 8 gives 42, while available 10 gives 0.
    ''' </summary>
    Private Function VratPotrebneObjednat(ByVal lSpodLimit As Decimal, ByVal lDoporucStav As Decimal, ByVal lDispMnoz As Decimal) As Decimal
        If lDispMnoz < lSpodLimit Then Return lDoporucStav - lDispMnoz
        Return 0D
    End Function

    Private Sub NastavHodnotyTextEditPoli(ByVal lDispMnoz As Decimal, ByVal lKontrahovane As Decimal, ByVal lSpodnyLimit As Decimal, ByVal lDoporucZasoba As Decimal, ByVal lPoslednyPrijem As DateTime, ByVal lPoslednyVydaj As DateTime)
        BTextEditDispMno.EditValue = lDispMnoz
        BTextEditKontr.EditValue = lKontrahovane
        BTextEditPotrObj.EditValue = VratPotrebneObjednat(lSpodnyLimit, lDoporucZasoba, lDispMnoz)
        ' An empty date clears the editor to Nothing instead of displaying a date value.
        If lPoslednyPrijem.IsEmpty Then BTextEditPoslednyPrijem.EditValue = Nothing Else BTextEditPoslednyPrijem.EditValue = lPoslednyPrijem
        If lPoslednyVydaj.IsEmpty Then BTextEditPoslednyVydaj.EditValue = Nothing Else BTextEditPoslednyVydaj.EditValue = lPoslednyVydaj
    End Sub

    Public Overrides Sub SetValuesFormat(ByVal lFormatMnozstva As String, ByVal lFormatPredajCeny As String, ByVal lFormatNakupCeny As String)
        MyBase.SetValuesFormat(lFormatMnozstva, lFormatPredajCeny, lFormatNakupCeny)
        ' Before the panel is loaded, only the formats below are applied and no data is refreshed.
        If loaded Then
            NastavTextoveUdaje()
            NastavDatovyZdroj()
        End If
        ' Grid columns 2 to 4 take the quantity format for both cells and footer summaries. The
        ' price formats go only to the base class.
        GridView1.Columns(COLUMN_2_NAME).DisplayFormat.FormatString = lFormatMnozstva
        GridView1.Columns(COLUMN_2_NAME).SummaryItem.DisplayFormat = lFormatMnozstva
        GridView1.Columns(COLUMN_3_NAME).DisplayFormat.FormatString = lFormatMnozstva
        GridView1.Columns(COLUMN_3_NAME).SummaryItem.DisplayFormat = lFormatMnozstva
        GridView1.Columns(COLUMN_4_NAME).DisplayFormat.FormatString = lFormatMnozstva
        GridView1.Columns(COLUMN_4_NAME).SummaryItem.DisplayFormat = lFormatMnozstva
        BTextEditDispMno.Properties.DisplayFormat.FormatString = lFormatMnozstva
        BTextEditKontr.Properties.DisplayFormat.FormatString = lFormatMnozstva
        BTextEditPotrObj.Properties.DisplayFormat.FormatString = lFormatMnozstva
    End Sub

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        ' The shortcut fires only for plain D, with no modifier key held.
        If e.Control OrElse e.Alt OrElse e.Shift Then Exit Sub
        Select Case e.KeyCode
            Case Keys.D
                ZmenaNaPredchadzajuciRok()
        End Select
    End Sub

    Private Sub ZmenaNaPredchadzajuciRok()
        If Not loaded Then Exit Sub
        Dim lRok As String = BLookUpEditRok.EditValue
        Dim lTypRoka As AppRok = Nothing
        ' Non-calendar main years are looked up by their string key. Other years build the unit of
        ' work from the editor value converted to an integer.
        If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(lRok, lTypRoka) AndAlso lTypRoka.JeKalendarny = False Then
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, lRok, eAplikaciaTyp.PohybySkladov, "1")
        Else
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditRok.EditValue), eAplikaciaTyp.PohybySkladov, "1")
        End If
        ' The card is fetched again by Oid so that Karta belongs to the newly created unit of
        ' work.
        Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", Karta.Oid))
        If Not lTypRoka Is Nothing AndAlso lTypRoka.JeKalendarny = False Then
            ' If the dictionary has no previous year, the year editor keeps its value.
            Dim lPredchadzajuciRok As AppRok = Uow.AplikaciaData.ROTDict.PredoslyRok(lTypRoka)
            If Not lPredchadzajuciRok Is Nothing Then
                BLookUpEditRok.EditValue = lPredchadzajuciRok.Rok
            End If
        Else
            ' For calendar years the editor is set to the year before the current system year, not
            ' the year before the selected one: with a current year of N it becomes N-1.
            Dim lRokInt As Integer = Date.Now.Year
            Dim lPredchListRok As Integer = lRokInt - 1
            BLookUpEditRok.EditValue = lPredchListRok.ToString
        End If
        NastavTextoveUdaje()
        NastavDatovyZdroj()
    End Sub


    Private Sub NastavHodnotyFiltrovPanelu()
        ' AddRange appends to the items; then the card's own warehouse is preselected by Oid.
        BComboBoxEditSklad.Properties.Items.AddRange(ZoznamSkladov)
        BComboBoxEditSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, Karta.Sklad.Oid)
        ObneDor.Fw.Win.SpolFun.NastavRoky(_dataTable, BLookUpEditRok, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok)
    End Sub

    Private Sub NastavDatovyZdroj()
        ' Dropping the identity map makes the queries below read fresh objects from the store.
        If Not Uow Is Nothing Then Uow.DropIdentityMap()
        Dim lCol As New XPQuery(Of tKarta)(Uow)
        Dim lZaznamy = From zas In lCol Where zas.Katalog.Oid = Karta.Katalog.Oid
        Dim lPocet As Integer = (From x In lCol Where x.Katalog.Oid = Karta.Katalog.Oid).Count
        ' When no card exists, the table is emptied and a warning names the selected warehouse and
        ' year.
        If lPocet = 0 Then
            _dataTableHelper.RemoveAllRows()
            Info.Vystraha(String.Format("Pre sklad '{0}' a obdobie {1} nebola nájdená žiadna skladová karta", CType(Me.BComboBoxEditSklad.EditValue, ListSklad).Nazov, CInt(Me.BLookUpEditRok.EditValue)))
        Else
            If Not Me.BComboBoxEditSklad.EditValue Is Nothing Then

                ' The first warehouse list entry stands for all warehouses. Any other entry
                ' filters the cards by that warehouse's Oid.
                If Me.BComboBoxEditSklad.EditValue.Equals(ZoznamSkladov.Item(0)) Then
                    NastavTabulkuPreSumareKomplet(lZaznamy)
                Else
                    Dim lsrc = From x In lZaznamy Where x.Sklad.Oid = CType(Me.BComboBoxEditSklad.EditValue, ListSklad).Oid Select x
                    NastavTabulkuPreSumareVyber(lsrc)
                End If

            End If
            ' Setting the source to Nothing first makes the grid rebind even when TableStavy is
            ' the same object.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = TableStavy
        End If
    End Sub
End Class
End Namespace

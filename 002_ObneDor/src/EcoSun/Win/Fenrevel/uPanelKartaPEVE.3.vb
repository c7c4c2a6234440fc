' Fills and summarizes a grid of monthly external receipts and issues for one stock card in the
' uPanelKartaPEVE panel. NastavTabulkuPreSumareVyber rebuilds the rows held by the shared
' _dataTableHelper: first an opening-balance row valued from the catalog, then one row per month
' with quantities, values and average unit prices. The grid's custom summary recomputes the totals
' of the two price columns from the totals of the quantity and value columns, so those column
' summaries must exist. Filter setup fills the warehouse and period editors, a button prints the
' layout, and disposal releases the table, its helper and the unit of work.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.SpolFun.Ekon
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKartaPEVE
    Inherits ObneDor.Fw.Win.uPanelEmpty

#Region "PRIVATE"

    ''' <summary>
    ''' Row 0 holds the opening state and rows 1 to 12 hold the months. Only the first card of the
    ''' query is read, and a new card created in Uow is used when the query returns nothing.
    ''' </summary>
    Private Sub NastavTabulkuPreSumareVyber(lKartaQueryable As System.Linq.IQueryable(Of tKarta), lKatalog As tKatalog)
        Dim lXPOb As tKarta
        Dim lBunka As String
        Dim lPocetP, lPocetV As Decimal
        Dim lNakCenaP, lNakCenaV As Decimal
        Dim lPriemSumaM As Decimal
        Dim lVydajM As Decimal
        Dim lVydajH As Decimal

        ' Clearing first keeps repeated calls from appending a second set of thirteen rows.
        _dataTableHelper.RemoveAllRows()

        If System.Linq.Enumerable.ToList(lKartaQueryable).Count > 0 Then
            lXPOb = System.Linq.Enumerable.ToList(lKartaQueryable)(0)
        Else
            lXPOb = New ObneDor.EcoSun.Data.tKarta(Uow)
        End If


        'stav na prvy den noveho obdobia
        lVydajM = lXPOb.Stav00
        ' The opening value is quantity times the catalog's CenaPriem00 divided by GetPocetMJ,
        ' e.g. Stav00 10, price 50 and GetPocetMJ 5 give 100. Without a catalog the value stays 0.
        lVydajH = lVydajM * If(lKatalog IsNot Nothing, CType(lKatalog.GetMemberValue("CenaPriem00"), Decimal), 0D)
        If lKatalog IsNot Nothing Then
            lVydajH = lVydajH / CType(lKatalog.GetMemberValue("GetPocetMJ"), Decimal)
        End If

        lNakCenaP = 0D
        If lXPOb.Stav00 <> 0 And lVydajH <> 0 Then
            lNakCenaP = lVydajH / lXPOb.Stav00
        End If
        ' This row fills only four cells, so its issue columns stay empty.
        _dataTableHelper.AddRow(New Object() {0, lXPOb.Stav00, lNakCenaP, lVydajH})
        'stav na prvy den noveho obdobia

        For lIndex1 As Integer = 1 To 12 Step 1
            ' The two-digit suffix picks the month's members, e.g. 3 becomes "03" and reads PE03,
            ' SumaPE03, VE03 and SumaVE03.
            lBunka = lIndex1.ToString("D2")

            If lKartaQueryable IsNot Nothing Then
                lPocetP = CType(lXPOb.GetMemberValue("PE" & lBunka), Decimal)
                lPriemSumaM = CType(lXPOb.GetMemberValue("SumaPE" & lBunka), Decimal)
                lPocetV = CType(lXPOb.GetMemberValue("VE" & lBunka), Decimal)
                lVydajH = CType(lXPOb.GetMemberValue("SumaVE" & lBunka), Decimal)
            Else
                lPocetP = 0D
                lPocetV = 0D
                lPriemSumaM = 0D
                lVydajH = 0D
            End If

            lNakCenaP = 0D
            ' An average price is value over quantity, e.g. 4 units worth 10 give 2.5. A zero
            ' quantity or zero value gives 0 instead of a division.
            If lPocetP <> 0 And lPriemSumaM <> 0 Then
                lNakCenaP = lPriemSumaM / lPocetP
            End If

            lNakCenaV = 0D
            If lPocetV <> 0 And lVydajH <> 0 Then
                lNakCenaV = lVydajH / lPocetV
            End If

            _dataTableHelper.AddRow(New Object() {lIndex1, lPocetP, lNakCenaP, lPriemSumaM, lPocetV, lNakCenaV, lVydajH})

        Next

    End Sub

    Private Sub NastavHodnotyFiltrovPanelu()
        NanplnBComboBoxEditSklad()
        ObneDor.Fw.Win.SpolFun.NastavRoky(_dataTable, Me.BLookUpEditObdobie,
            Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok)
    End Sub

    Private Sub NanplnBComboBoxEditSklad()
        BComboBoxEditSklad.Properties.Items.AddRange(ZoznamSkladov)
        ' Preselects the list entry whose Oid matches the card's own warehouse.
        Me.BComboBoxEditSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, Karta.Sklad.Oid)
    End Sub

    Friend NotInheritable Class KartaPolozka
        Public Karta As tKarta
    End Class

    ''' <summary>
    ''' Null-conditional calls let disposal run even if setup never created these objects.
    ''' </summary>
    Private Sub uPanelKartaPEVE_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        _dataTableHelper?.Dispose()
        _dataTable?.Dispose()
        Uow?.Dispose()

    End Sub

#End Region

#Region "PROTECTED"

    Private Sub BSimpleButtonPriemCeny_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPriemCeny.Click
        ' The print title includes the hosting form's caption.
        PrintComponenet(BLayoutControl1, String.Format("Prehľad príjmu a výdaja externého na karte {0}", FindForm().Text), True)
    End Sub

    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate

        Dim PSum As Object
        Dim PPrieme As Object
        Dim PSumaM As Object
        Dim PSumaH As Object

        If GridView1 IsNot Nothing Then
            ' Summing per-row prices would mislead, so the price total is the value total over the
            ' quantity total, e.g. 10 units worth 25 give 2.5. A zero on either side gives 0.
            If TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem).FieldName = COLUMN_3_NAME Then

                If GridView1.Columns(COLUMN_2_NAME) IsNot Nothing And GridView1.Columns(COLUMN_4_NAME) IsNot Nothing Then


                    PPrieme = GridView1.Columns(COLUMN_2_NAME).SummaryItem.SummaryValue    'Pocet 
                    PSumaM = GridView1.Columns(COLUMN_4_NAME).SummaryItem.SummaryValue 'Hodnota

                    PPrieme = CType(PPrieme, Decimal)
                    PSumaM = CType(PSumaM, Decimal)

                    If PPrieme IsNot Nothing And PSumaM IsNot Nothing AndAlso (PPrieme <> 0 And PSumaM <> 0) Then
                        PSum = PSumaM / PPrieme
                    Else
                        PSum = 0
                    End If
                    e.TotalValue = PSum

                End If

            End If
            ' Issues use the same rule: the column 7 total divided by the column 5 total.
            If TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem).FieldName = COLUMN_6_NAME Then

                If GridView1.Columns(COLUMN_5_NAME) IsNot Nothing And GridView1.Columns(COLUMN_7_NAME) IsNot Nothing Then

                    PSumaM = GridView1.Columns(COLUMN_5_NAME).SummaryItem.SummaryValue    'Pocet 
                    PSumaH = GridView1.Columns(COLUMN_7_NAME).SummaryItem.SummaryValue 'Suma

                    PSumaM = CType(PSumaM, Decimal)
                    PSumaH = CType(PSumaH, Decimal)

                    If PSumaM IsNot Nothing And PSumaH IsNot Nothing AndAlso (PSumaM <> 0 And PSumaH <> 0) Then
                        PSum = PSumaH / PSumaM
                    Else
                        PSum = 0
                    End If
                    e.TotalValue = PSum

                End If

            End If
        End If


    End Sub

#End Region

End Class

End Namespace

' Provides grid actions for document line items: copying the selected rows into an order document,
' opening an import dialog, and reassigning the cash-ledger movement of many items at once. The
' order path opens a selection dialog that lists unfinished orders. If the user picks an existing
' order, the quantities to order are recalculated and confirmed in a bulk-quantity dialog before
' copies are added. If the user chooses to create a new order, one is built in a fresh unit of
' work. The copies are always created inside the order's own unit of work. The bulk movement
' change edits items in a private unit of work, logs each change, commits once and refreshes the
' grid.
Option Compare Text

Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf.Native
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
    Inherits uPanelGrid


    ''' <summary>
    ''' Copies the selected or focused rows into an order document. The OK result adds them to the
    ''' order the user picked; the Yes result creates a new order from them.
    ''' </summary>
    Private Sub DoplnPolozkydoObjV()
        ' An order counts as unfinished when Vybavena is null, a blank, or "-"; only those orders
        ' are offered.
        Dim filter = CriteriaOperator.Parse("(isnull(Vybavena) or Vybavena=? or Vybavena=?) ", " ", "-")
        Dim vyberTmp As New GridOV(oAplikaciaWin)
        vyberTmp.RezimFormu = eFormRezim.RezimVyber
        vyberTmp.BXtraTabObjedVystavene.Visible = False
        ' Showing the new-order button is what lets the dialog return Yes, which drives the second
        ' Case below.
        vyberTmp.UPanelGridOVPFD.BarButtonItemNovaObjednavka.Visibility = BarItemVisibility.Always
        vyberTmp.GridFormParam.Criteria = filter

        Select Case vyberTmp.ShowDialog
            Case Windows.Forms.DialogResult.OK
                Dim OBJDdoklad As tDokladOVPFD = vyberTmp.UPanelGridOVPFD.VybranyObject
                ' Requires at least one row in the grid. The source document is read from the
                ' first row regardless of selection, and its unit of work is what the bulk dialog
                ' works in.
                Dim ODPFVdoklad As tDokladODPFV = CType(GridView.GetRow(0), tPolOPF).DokladODPFV
                Dim selectedPolOPF As List(Of tPol) = GetSelectedOrFocusedRows().Select(Function(row) GridView.GetRow(row)).Cast(Of tPol).ToList


                'prepocitame potrebnost (nakup min do dostupne keby uz niektora dodana OBJ)
                For Each polOVP As tPolOPF In selectedPolOPF
                    polOVP.CenaBezDPHNakupna = polOVP.SkladKarta.DajCenuNakupnu(Date.Now, False)
                    ' Negative deliverable quantities are floored at zero. For example, with a
                    ' need of 10: a deliverable quantity of 4 gives 6 to order, -3 gives 10, and
                    ' 12 gives 0.
                    Dim dodane As Decimal = If(polOVP.MozneDodat < 0, 0, polOVP.MozneDodat)

                    'vystavene ODPF u nas su konecne,m teda to zohladnim aj v potrebe
                    If polOVP.PotrebneDodat - dodane > 0 Then
                        polOVP.MnozstvoObjednat = polOVP.PotrebneDodat - dodane
                    Else
                        polOVP.MnozstvoObjednat = 0
                    End If
                    ' Overrides the computed quantity whenever delivered equals ordered, even if
                    ' the need difference was positive.
                    If polOVP.Dodane = polOVP.Objednane Then polOVP.MnozstvoObjednat = 0 'obe rovnake pravdepodobne nedopocitane velm mala cifra


                Next


                ' The user may edit MnozstvoObjednat per row here, and only rows left above zero
                ' are copied afterwards.
                Dim gridHZ As New GridHromadZmenaMnozstvo(oAplikaciaWin, ODPFVdoklad.Uow, ODPFVdoklad, eRezimHzPol.Objednat, selectedPolOPF)
                If gridHZ.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim pridaneDoObj As Boolean = False
                    For Each polOVP As tPolOPF In selectedPolOPF
                        If polOVP.MnozstvoObjednat > 0 Then
                            Dim novaPOL As New tPolOPF(OBJDdoklad.Uow)
                            novaPOL.Prijem = polOVP.MnozstvoObjednat
                            Dim gIdMJ As Guid = polOVP.MJ.Oid
                            ' Unit and stock card are re-fetched by Oid in the order's unit of
                            ' work because XPO does not allow referencing objects that belong to
                            ' another session.
                            novaPOL.MJ = (From M As tMJ In New XPQuery(Of tMJ)(OBJDdoklad.Uow) Where M.Oid = gIdMJ).FirstOrDefault
                            Dim gIdKarta As Guid = polOVP.SkladKarta.Oid
                            novaPOL.SkladKarta = (From K As tKarta In New XPQuery(Of tKarta)(OBJDdoklad.Uow) Where K.Oid = gIdKarta).FirstOrDefault
                            novaPOL.CenaBezDph = polOVP.CenaBezDPHNakupna
                            ' Movement type code 467 forces the zero-percent rate; otherwise the
                            ' rate with the same percentage as the catalogue rate is used.
                            If OBJDdoklad.Typ.TypPohybu.Kod = 467 Then novaPOL.DphSadzba = OBJDdoklad.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0)) Else novaPOL.DphSadzba = OBJDdoklad.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", polOVP.Katalog.DphSadzba.Percento))
                            novaPOL.NastavCenuSDphOnChanged(novaPOL.CenaBezDph)
                            novaPOL.SetDokladFenrevel(OBJDdoklad)
                            If oAplikaciaData.SpolocneAppData.Daldavan Then novaPOL.Poznamka = polOVP.Poznamka 'skopiruj poznamku
                            OBJDdoklad.Polozky.Add(novaPOL)
                            pridaneDoObj = True
                        End If
                    Next

                    ' Totals are recalculated and the order is committed even when no row was
                    ' added.
                    OBJDdoklad.Prepocet()
                    OBJDdoklad.Uow.CommitChanges()

                    ' Starts as an empty array and is grown by the Add extension.
                    Dim oznamTxt(-1) As String
                    If pridaneDoObj Then
                        oznamTxt.Add("Do objednávky č. " & OBJDdoklad.CisloOBJ.ToString & " boli pridané položky")
                    Else
                        oznamTxt.Add("Do objednávky č. " & OBJDdoklad.CisloOBJ.ToString & " neboli pridané žiadne položky")
                    End If
                    Info.Oznam(oznamTxt)
                End If

            Case Windows.Forms.DialogResult.Yes
                'vytvorit Odberatela OV z dostupnych polozok OVP
                Dim mozneZalozit As Boolean = False
                ' The new order lives in its own unit of work, separate from the grid's data, so
                ' it can be rolled back as a whole.
                Dim uowOV As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim OBJDdoklad As New tDokladOVPFD(uowOV)
                'priradim novy Oid objednavke, aby sa dala najst spatne (Session to stratila)
                OBJDdoklad.Oid = Guid.NewGuid()
                For Each row As Integer In GetSelectedOrFocusedRows()
                    Dim polOVP As tPolOPF = CType(GridView.GetRow(row), tPolOPF)

                    Dim dodane As Decimal = If(polOVP.MozneDodat < 0, 0, polOVP.MozneDodat)
                    'objednavame len ked nie je vystavena v OV u nas, alebo ak sa ma dat zalozit aj s polozkami, ktore su uz kompletne dodane
                    'OBJ - mala by sa vystavit aj ked ma bud dodane rovnake alebo viac ako dalo by sa tsd aj objednat
                    If (polOVP.PotrebneDodat - dodane > 0) Or (ADE.Nastavenia.GlobalOasis.PriVytvaraniOBJVzOBJDPridatAjVybavenePolozky) Then
                        'vytvorit
                        mozneZalozit = True
                        Dim novaPOL As New tPolOPF(OBJDdoklad.Uow)
                        novaPOL.Prijem = polOVP.PotrebneDodat - dodane
                        Dim gIdMJ As Guid = polOVP.MJ.Oid
                        novaPOL.MJ = (From M As tMJ In New XPQuery(Of tMJ)(OBJDdoklad.Uow) Where M.Oid = gIdMJ).FirstOrDefault
                        Dim gIdKarta As Guid = polOVP.SkladKarta.Oid
                        novaPOL.SkladKarta = (From K As tKarta In New XPQuery(Of tKarta)(OBJDdoklad.Uow) Where K.Oid = gIdKarta).FirstOrDefault
                        ' Here the purchase price is written straight to the new line; the source
                        ' row's price is not updated as it is in the first branch.
                        novaPOL.CenaBezDph = polOVP.SkladKarta.DajCenuNakupnu(Date.Now, False)
                        ' Unlike the first branch, there is no movement-type special case; the
                        ' rate always follows the catalogue percentage.
                        novaPOL.DphSadzba = OBJDdoklad.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", novaPOL.Katalog.DphSadzba.Percento))
                        novaPOL.NastavCenuSDphOnChanged(novaPOL.CenaBezDph)
                        novaPOL.SetDokladFenrevel(OBJDdoklad)
                        OBJDdoklad.Polozky.Add(novaPOL)
                        If oAplikaciaData.SpolocneAppData.Daldavan Then novaPOL.Poznamka = polOVP.Poznamka 'skopiruj poznamku
                    End If
                Next

                If mozneZalozit Then
                    OBJDdoklad.OBJ = True 'nutne prestavit nezdielanym dokladom
                    Dim tmpForm As New EditDetailParametre
                    tmpForm.AplikaciaWin = oAplikaciaWin
                    tmpForm.EditMod = ObneDor.Fw.Win.EditMod.Novy
                    tmpForm.EditObject = OBJDdoklad
                    tmpForm.EditObjectType = GetType(tDokladOVPFD)
                    Dim formEdit As New EditOVPFD(tmpForm)
                    ' The dialog result is ignored; the header fields checked below decide whether
                    ' the order is kept.
                    formEdit.ShowDialog()
                    formEdit.Dispose()

                    ' The order is saved only if the user set both the type and the organization
                    ' in the form; otherwise everything created above is discarded.
                    If OBJDdoklad.Typ Is Nothing OrElse OBJDdoklad.Organizacia Is Nothing Then
                        OBJDdoklad.Uow.RollbackTransaction()
                    Else
                        OBJDdoklad.Uow.CommitChanges()
                    End If

                Else
                    OBJDdoklad.Uow.RollbackTransaction()
                    Info.Oznam("Neboli vybrané žiadne vyhovujúce položky")
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Opens the import dialog bound to the document currently being edited.
    ''' </summary>
    Private Sub btnIneImportyOrionSSCC_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnIneImportyOrionSSCC.ItemClick
        Dim importFS As New ImportIne_OrionSSCC(oAplikaciaWin, ADE, Me.EditDoklad)
        importFS.ShowDialog()
    End Sub

    Private Sub btnHromadnaZmenaPohybuPD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHromadnaZmenaPohybuPD.ItemClick
        ' All item edits happen in this unit of work, which is disposed on leaving the Using
        ' block, so nothing is saved unless the commit below runs.
        Using UOW As New UnitOfWorkEcoSun(ADE)
            Dim polozky As XPCollectionSun = DajOznacene("Výber položiek", "Potvrdiť", UOW, False, True, False, True, eTypVyberu.Standard)
            ' The null-conditional makes a Nothing collection evaluate as not greater than zero,
            ' so the block is skipped.
            If polozky?.Count > 0 Then
                ' The names are offered sorted; the chosen name is mapped back to an object below.
                Dim PDLst = (From pd In New XPQuery(Of tPohybCleneniePenaznyDennik)(UOW) Order By pd.DruhNazov Select pd.DruhNazov).ToList
                Dim vybrataHodnota = Info.VyberStringHodnotu("Zmena pohybu PD", "Nový pohyb PD", PDLst, Nothing)
                ' Item1 is the confirmation flag and Item2 is the chosen name.
                If vybrataHodnota.Item1 Then
                    ' The lookup is by name, so if two records share a name the first one returned
                    ' wins.
                    Dim novyPD As tPohybCleneniePenaznyDennik = (From pd In New XPQuery(Of tPohybCleneniePenaznyDennik)(UOW) Where pd.DruhNazov = vybrataHodnota.Item2).FirstOrDefault
                    Dim max As Integer = polozky.Count
                    Dim counter As Integer = 1
                    AplikaciaWin.ProgressBarInit("Zmena pohybu PD", max)

                    Dim lstInfo As New List(Of String)
                    For Each pol As tPol In polozky
                        ' The old value is captured before reassignment; placeholders mark a
                        ' missing movement or an empty kind.
                        Dim aktualnyInfo As String = If(pol.PohybClenenie Is Nothing, "[bez pohybu]", If(pol.PohybClenenie.DruhPohybu.IsEmpty(), "[pohyb nemá vyplený druh]", pol.PohybClenenie.DruhPohybu))

                        pol.PohybClenenie = novyPD
                        Dim polInfoSet As String = $"Položka oid: {pol.Oid}, poriade pol. na doklade: {pol.PoradieRiadku}, číslo karty: {pol.Katalog?.Cislo}, zmena pohybu PD: {aktualnyInfo} -> {novyPD.DruhPohybu}"
                        ' The progress text shows the total first, then the current position.
                        AplikaciaWin.ProgressBarUpdate($"{max}/{counter} - {polInfoSet}", counter)
                        lstInfo.Add(polInfoSet)
                        counter += 1
                    Next

                    AplikaciaWin.ProgressBarClose()

                    AplikaciaWin.ProgressBarInitAndShowSavingText()
                    ' A single commit stores every change after the loop, so a failure saves none
                    ' of them.
                    UOW.CommitChanges()

                    RefreshGrid()
                    AplikaciaWin.ProgressBarClose()

                    ' Shows the collected per-item log.
                    Info.ZobrazitText("Priebeh", String.Join(vbNewLine, lstInfo), True, True)


                End If

            End If
        End Using

    End Sub
End Class
End Namespace

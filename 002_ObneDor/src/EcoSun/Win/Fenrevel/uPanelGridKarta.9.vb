' Builds an internal order from inventory cards chosen in the grid. A selection dialog supplies
' the warehouse, the document type and the selection mode. The chosen cards are narrowed to that
' warehouse and kept as Oids. An open order of that type is reused, or a new one is created, and
' each card gets a line pointing to the matching card in the order's warehouse. The order then
' opens in an edit form that shares one unit of work, which is committed only when the form
' returns OK.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Partial Public Class uPanelGridKarta
    Inherits uPanelGrid

    Private Sub VytvorInternuObjednavku()
        ' This unit of work belongs to the method and is disposed on every exit path, so nothing
        ' it holds is saved unless the final commit runs.
        Dim oUow As New UnitOfWorkEcoSun(ADE)
        Dim oVyberForm As New FormVyberZGriduIntObj(oAplikaciaWin, Me.FindForm, oUow, Me)
        oVyberForm.BLookUpEditTypVyberu.EditValue = eTypVyberu.OznaceneRiadky
        Dim oDokumentOdberatela As tDokladODPFV
        Dim oKarta As tKarta
        Dim oSklad As tSklad
        Dim oSkladObjednavky As tSklad
        Dim oSkladKarta As tKarta
        Dim oTypDokladu As tDokladTyp
        Dim oPolozka As tPolOPF
        Dim iPocetVybranychZaznamov As Integer
        Dim oTypVyberu As eTypVyberu
        Dim rucnyVyber As Boolean

        ' On cancel, both the dialog and the unit of work are released before leaving.
        If oVyberForm.ShowDialogSun(Me) = DialogResult.Cancel Then
            oVyberForm.Dispose()
            oUow.Dispose()
            Exit Sub
        End If

        ' The values are read from the dialog's editors before the dialog is disposed.
        oSklad = oVyberForm.BLookUpEditSklad.EditValueObject
        oTypDokladu = oVyberForm.BLookUpEditTypDokladu.EditValue
        oTypVyberu = oVyberForm.BLookUpEditTypVyberu.EditValue
        oVyberForm.Dispose()

        If oTypDokladu Is Nothing Then
            Info.Vystraha("Typ dokladu musí byť zadaný!")
            oUow.Dispose()
            Exit Sub
        End If

        If oSklad Is Nothing Then
            Info.Vystraha("Sklad musí byť zadaný!")
            oUow.Dispose()
            Exit Sub
        End If

        ' The order's organization and addresses are taken from this warehouse organization, so it
        ' is required.
        If oSklad.Organizacia Is Nothing Then
            Info.Vystraha($"Na sklade {oSklad.Cislo} musí byť zadaná organizácia pre interné objednávky!")
            oUow.Dispose()
            Exit Sub
        End If

        Dim oVyberKarty As XPCollectionSun = Nothing
        ' This is the count of selected rows; it is overwritten below and finally replaced by the
        ' filtered count.
        iPocetVybranychZaznamov = GridView.GetSelectedRows().Length
        Dim oZoznam As New List(Of Guid)

        ' The X-marker query runs on the grid's own Uow with the grid's fixed filter, not on oUow.
        ' The cards are loaded into oUow later by Oid.
        If oTypVyberu = eTypVyberu.ViaceVybr Then
            ' Viacnásobný výber - použiť marker 'X'
            oVyberKarty = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.And(CriteriaOperator.Parse("OznacX=?", "X"), CriteriaOperator.Parse("Sklad.Oid=?", oSklad.Oid), DirectCast(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria))
            If oVyberKarty.Count > 0 Then
                iPocetVybranychZaznamov = oVyberKarty.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                oUow.Dispose()
                Exit Sub
            End If
        ElseIf oTypVyberu = eTypVyberu.SucasnaKarta Then
            ' This mode takes every data row of the view, not only selected ones, and keeps those
            ' from the chosen warehouse.
            For row = 0 To GridView.DataRowCount - 1 Step 1
                oKarta = GridView.GetRow(row)
                If oKarta IsNot Nothing AndAlso oKarta.Sklad.Oid = oSklad.Oid Then
                    oZoznam.Add(oKarta.Oid)
                End If
            Next
        Else
            oVyberKarty = New XPCollectionSun(Uow, ObjectType, False)

            ' When no row is selected, the focused row is used as a one-item selection.
            If iPocetVybranychZaznamov = 0 Then
                ' Žiadny záznam nie je označený Ctrl+Space - vyberie sa aktuálny záznam
                oVyberKarty.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), XPObjectObneDor))
                iPocetVybranychZaznamov = 1
            Else
                For Each riadok In GridView.GetSelectedRows()
                    oVyberKarty.Add(CType(GridView.GetRow(riadok), XPObjectObneDor))
                Next
                iPocetVybranychZaznamov = oVyberKarty.Count
            End If
        End If

        ' The X-marker and selected-row modes both pass through this filter. For example, 5
        ' selected cards with 2 from another warehouse give 3 Oids.
        If Not oVyberKarty Is Nothing Then
            For I = 0 To oVyberKarty.Count - 1 Step 1
                oKarta = oVyberKarty.Object(I)
                If oKarta IsNot Nothing AndAlso oKarta.Sklad.Oid = oSklad.Oid Then
                    oZoznam.Add(oKarta.Oid)
                End If
            Next
        End If

        iPocetVybranychZaznamov = oZoznam.Count

        If iPocetVybranychZaznamov = 0 Then
            Info.Vystraha($"Pre sklad {oSklad.Cislo} nie sú označené žiadne karty!")
            oUow.Dispose()
        Else
            ' Under the Kaktus flag, the order to reuse is an unfinished one of this type dated
            ' today. Otherwise it is one with StavOBJ 0 that is unfinished, whatever its date.
            If oAplikaciaData.SpolocneAppData.Kaktus Then
                oDokumentOdberatela = oUow.Query(Of tDokladODPFV).Where(Function(o) o.Typ Is oTypDokladu And o.Vybavena = "" And o.Datum.Date = Today.Date).FirstOrDefault()
            Else
                oDokumentOdberatela = oUow.Query(Of tDokladODPFV).Where(Function(o) o.Typ Is oTypDokladu And o.StavOBJ = 0 And o.Vybavena = "").FirstOrDefault()
            End If
            rucnyVyber = True

            If oDokumentOdberatela Is Nothing Then
                rucnyVyber = False
                ' A new order is created only when no reusable one exists, and it is marked with
                ' "O".
                oDokumentOdberatela = New tDokladODPFV(oUow)
                oDokumentOdberatela.OBJ = True
                oDokumentOdberatela.PF = False

                oDokumentOdberatela.Typ = oTypDokladu
                oDokumentOdberatela.Datum = Now
                oDokumentOdberatela.OznacX = "O"
            End If

            ' The organization and addresses are set even on a reused order, replacing its
            ' previous values.
            oDokumentOdberatela.Organizacia = oSklad.Organizacia
            oDokumentOdberatela.FakturacnaAdresa = oDokumentOdberatela.Organizacia.FakturacnaAdresa
            oDokumentOdberatela.AdresaDorucenia = oDokumentOdberatela.Organizacia.PostovaAdresa

            oDokumentOdberatela.HS = oTypDokladu.HS

            ' Lines refer to cards in the document type's warehouse, not the warehouse the cards
            ' were selected from.
            oSkladObjednavky = oUow.GetObjectByKey(Of tSklad)(oTypDokladu.SkladOid)

            For Each pKarta As Guid In oZoznam
                oKarta = oUow.GetObjectByKey(Of tKarta)(pKarta)
                ' This looks for the card with the same catalog item in the order warehouse and
                ' copies the source card there if none exists.
                oSkladKarta = oUow.Query(Of tKarta).Where(Function(o) o.Katalog Is oKarta.Katalog And o.Sklad Is oSkladObjednavky).FirstOrDefault()
                If oSkladKarta Is Nothing Then
                    oSkladKarta = CType(oKarta.Kopia(oKarta.Katalog, oSkladObjednavky), tKarta)
                End If

                ' If a line for the card already exists, it is left untouched, so repeating the
                ' action adds no quantity.
                oPolozka = oDokumentOdberatela.Polozky.Cast(Of tPolOPF).Where(Function(o) o.SkladKarta Is oSkladKarta).FirstOrDefault()

                If oPolozka Is Nothing Then
                    oPolozka = New tPolOPF(oUow)
                    oPolozka.DokladOPF = oDokumentOdberatela
                    oDokumentOdberatela.Polozky.Add(oPolozka)
                    oPolozka.SkladKarta = oSkladKarta

                    ' Without an order unit, the quantity is 1 in the catalog unit. With one,
                    ' prices are zeroed and PrepocetMJ recalculates from the order unit.
                    If oSkladKarta.MjPreObjednavky Is Nothing Then
                        oPolozka.Vydaj = 1
                        oPolozka.Vydaj_mj = 1
                        oPolozka.MJ = oSkladKarta.Katalog.MJ
                    Else
                        oPolozka.Vydaj = 1
                        oPolozka.CenaDph = 0
                        oPolozka.CenaBezDph = 0
                        oPolozka.MJ = oSkladKarta.MjPreObjednavky.MJ
                        oPolozka.MJPV = oSkladKarta.MjPreObjednavky
                        oPolozka.PrepocetMJ(False)
                    End If
                End If
            Next

            ' The edit form works in oUow without committing itself, so the generated order and
            ' copied cards stay pending until the commit below.
            Dim oParam As New EditDetailParametre()

            oParam.EditMod = EditMod.Edit
            oParam.EditObject = oDokumentOdberatela
            oParam.Uow = oUow                           ' nejde UseMyUoW = No, lebo sa nepouzije existujuci, necha vytvorit novy
            oParam.UseMyUow = True
            oParam.Commit = False
            oParam.AplikaciaWin = oAplikaciaWin
            Dim oFormOPF As New EditODPFV(oParam)
            oFormOPF.pBLookUpEditFaktAdresa.Enabled = False
            oFormOPF.pBLookUpEditAdresaDorucenia.Enabled = False
            oFormOPF.pBSearchLookUpEditOrganizacia.Enabled = False
            oFormOPF.pbLookUpTypDokladu.Enabled = False

            ' CommitPriSave is switched on only for the duration of this commit.
            If oFormOPF.ShowDialogSun(Me) = DialogResult.OK Then
                ' Commit po user commite
                oFormOPF.CommitPriSave = True
                oUow.CommitChanges()
                oFormOPF.CommitPriSave = False
            End If
            ' Disposed whether or not the form was confirmed; after a cancel, the new order, lines
            ' and card copies are dropped.
            oUow.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The click is forwarded to the hosting form only when that form is a GridKarta; otherwise
    ''' nothing happens.
    ''' </summary>
    Private Sub BarButtonItemZobrazitObrazky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitObrazky.ItemClick
        If TypeOf Me.FindForm Is GridKarta Then
            DirectCast(Me.FindForm, GridKarta).ObrazkyZobrazit()
        End If
    End Sub
End Class
End Namespace

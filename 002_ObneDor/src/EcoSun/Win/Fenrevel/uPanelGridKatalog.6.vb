' Part of the catalog grid panel that drives the BaseLinker features from toolbar buttons.
' DajOznacenePreBASE shows a dialog, gathers catalog records by the selection type chosen there,
' and returns them together with the fixed state picked in the dialog. Every handler does nothing
' unless the FenrevelModulyBaseLinker setting is on, then creates a BaseLinker inside a Using
' block and logs that it started. The sending handlers also stop when the BaseLinker URL or token
' is empty. Option Compare Text makes the string comparisons here, such as the window-title
' checks, case-insensitive.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Fenrevel
Imports System.Net.Mail
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win.Uct
Imports DevExpress.Utils.DPI
Imports DevExpress.XtraExport.Helpers
Imports System.Runtime.InteropServices.WindowsRuntime
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet.Model
Imports DevExpress.XtraSpreadsheet.Commands.Internal
Imports DevExpress.XtraRichEdit.Export.OpenXml
Imports DevExpress.Map
Imports DevExpress.Map.Native
Imports DevExpress.XtraMap
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraGrid.Registrator
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKatalog
    Inherits uPanelGrid

    Private Function DajOznacenePreBASE(pNadpisOkna As String,
                                        pTextTlacitka As String,
                                        Optional pUow As UnitOfWorkSun = Nothing,
                                        Optional pouziAjVvolbu As Boolean = False,
                                        Optional pouziIbaAktualne As Boolean = False,
                                        Optional pouziAjVolbuVsetky As Boolean = False,
                                        Optional potvrditNajdeneMnozstvo As Boolean = False,
                                        Optional defaulVolba As eTypVyberu = Nothing) As (XPCollectionSun, String)
        ' Starts as the number of selected grid rows; later, zero here means only the focused row
        ' is taken.
        Dim pocet As Integer = GridView.GetSelectedRows.Length
        Dim formVyber = New FormVyberZGriduZmenaFixnehoStavuBase(Me.oAplikaciaWin, Me.FindForm, Me.Uow, Me, "Zmena stavu produktov na BASE", "Zmeniť stav", False)
        If formVyber.ShowDialogSun(Me) = DialogResult.Cancel Then
            Return Nothing
        End If

        Dim poleObjektov As XPCollectionSun
        ' Selection types from the dialog: 1 loads every record of ObjectType whose OznacX is "X",
        ' 2 loads records whose OznacVx contains the current user's Id, 6 selects all grid rows
        ' first, and any other value uses the grid selection as it stands.
        If CInt(formVyber.BLookUpEditTypVyberu.EditValue) = 1 Then
            ' Types 1 and 2 query the whole object type through the unit of work, so they can
            ' include records that the grid does not show.
            poleObjektov = New XPCollectionSun(Me.Uow, Me.ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            If poleObjektov.Count > 0 Then
                pocet = poleObjektov.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Nothing
            End If
        ElseIf CInt(formVyber.BLookUpEditTypVyberu.EditValue) = 2 Then
            poleObjektov = New XPCollectionSun(Me.Uow, Me.ObjectType, CriteriaOperator.Parse("OznacVx Like ?", $"%{Me.oAplikaciaData.AktualnyUzivatel.Id}%"))
            If poleObjektov.Count > 0 Then
                pocet = poleObjektov.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené V")
                Return Nothing
            End If
        Else
            If CInt(formVyber.BLookUpEditTypVyberu.EditValue) = 6 Then
                GridView.SelectAll()
                pocet = GridView.GetSelectedRows.Length
            End If

            ' For the grid-based types the collection starts empty and is filled row by row from
            ' the grid.
            poleObjektov = New XPCollectionSun(Me.Uow, Me.ObjectType, False)
            If pocet = 0 Then
                ' The wait message is shown only when the window title matches this text; the
                ' comparison ignores case because of Option Compare Text.
                If pNadpisOkna = "Prepočet obratu a zľavy" Then Info.Cakaj(True, "Načítavam organizácie.")
                poleObjektov.Add(CType(GridView.GetRow(GridView.FocusedRowHandle), XPObjectObneDor))
            Else
                Dim oznacene = GridView.GetSelectedRows()
                If pNadpisOkna = "Prepočet obratu a zľavy" Then Info.Cakaj(True, "Načítavam organizácie.")
                For Each row In oznacene
                    poleObjektov.Add(CType(GridView.GetRow(row), XPObjectObneDor))
                Next
                pocet = poleObjektov.Count
            End If
        End If

        formVyber.Dispose()

        ' Declining the confirmation empties the collection rather than returning Nothing, so
        ' callers receive an empty collection.
        If potvrditNajdeneMnozstvo Then If Not Info.Yn($"Počet nájdených záznamov: {poleObjektov.Count}. Pokračovať?") Then poleObjektov.RemoveAll()
        ' When a separate unit of work is passed, each object is fetched again by its Oid into
        ' that unit of work, so changes the caller saves are tracked there rather than in the
        ' grid's own session.
        If Not pUow Is Nothing Then
            Dim polePrevzate = New XPCollectionSun(pUow, Me.ObjectType, False)
            AplikaciaWin.WaitCursorStart()
            For Each objdata As XPObjectObneDor In poleObjektov
                If pNadpisOkna = "Prepočet obratu a zľavy" Then Info.Cakaj(True, "Načítavam organizácie.")
                Dim objtemp = pUow.GetObjectByOid(objdata)
                polePrevzate.Add(objtemp)
            Next
            AplikaciaWin.WaitCursorEnd()
            ' Item2 of the tuple is the fixed state entered in the dialog.
            Return (polePrevzate, formVyber.FixnyStav)
        End If

        Return (poleObjektov, formVyber.FixnyStav)
    End Function


    ''' <summary>
    ''' Writes the fixed state from the dialog into PopisEANu of each chosen card and can skip cards
    ''' not assigned to the BaseLinker web shop. All changes are committed once, at the end.
    ''' </summary>
    Private Sub BarButtonItemNastavenieFixnehoStavuPreBase_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNastavenieFixnehoStavuPreBase.ItemClick
        If Not Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then Exit Sub
        ' A cancelled dialog yields an empty tuple whose Item1 is Nothing; the check further down
        ' handles that case.
        Dim poleObjektov As (XPCollectionSun, String) = DajOznacenePreBASE("Hromadne pridaj fixný stav karty.", "Zmeň", Me.Uow)
        Using blinker As New BaseLinker(Me.ADE)
            blinker.Log($"Spustená funkcia: ""Nastavenie fixného stavu pre BASE"" (BarButtonItemNastavenieFixnehoStavuPreBase)")
            ' This question is asked before the code checks whether any records were returned.
            Dim vyberJenKartySOWebObchoduBase As Boolean = Info.Yn("Fixný stav nastaviť iba na katalógy, ktoré sú zaradené do webového obchodu Base?")
            If poleObjektov.Item1 IsNot Nothing Then
                Dim zoznamKariet As New List(Of tKatalog)
                ' Only Item2 of the returned pair, the web shop itself, is used for the assignment
                ' checks.
                Dim baseLinkerWebobchod As tWebObchod = blinker.DajBaseLinkerWebObchod(Me.Uow).Item2
                For Each karta As tKatalog In poleObjektov.Item1
                    If vyberJenKartySOWebObchoduBase AndAlso
                        Not blinker.JeKartaPriradenaNaBaseLinkerWebObchod(karta, baseLinkerWebobchod) Then
                        Continue For
                    End If
                    ' The fixed state is stored in PopisEANu; for example, picking "Skladom" in
                    ' the dialog writes "Skladom" into that field of every card that passes the
                    ' filter.
                    karta.PopisEANu = poleObjektov.Item2
                    karta.Save()
                Next
                ' Runs after the loop, so skipped cards are not touched and the saved cards are
                ' written in one commit.
                Me.Uow.CommitChanges()
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Sends the state of each selected card separately. Each Await finishes before the next card
    ''' starts, so the cards are sent in order, one at a time.
    ''' </summary>
    Private Async Sub BarButtonItemOdoslanieStavuKartyNaBase_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdoslanieStavuKartyNaBase.ItemClick
        If Not Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then Exit Sub
        Dim uow = New UnitOfWorkEcoSun(Me.ADE)
        Using blinker As New BaseLinker(Me.ADE)
            blinker.Log($"Spustená funkcia: ""Odoslanie stavu karty na BASE"" (BarButtonItemOdoslanieStavuKartyNaBase)")
            ' The records are re-fetched into the new unit of work created above.
            Dim poleObjektov As XPCollectionSun = Me.DajOznacene("Odoslanie stavu kariet na BASE", "Potvrdiť", uow)
            If Me.ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty Then
                Info.Vystraha("Base url je prázne! Prosím nastavte URL v 'Nastavenie aplikácie -> Oasis -> Base Linker -> Adresa'")
                Exit Sub
            End If
            If Me.ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty Then
                Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie -> Oasis -> Base Linker -> Token'")
                Exit Sub
            End If
            ' An empty collection, for example after the count confirmation was declined, sends
            ' nothing.
            If poleObjektov IsNot Nothing AndAlso poleObjektov.Count > 0 Then
                For Each karta As tKatalog In poleObjektov
                    Await blinker.SpracujAOdsliStavKartyNaBase(karta)
                Next
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Takes no grid selection; only the web-shop flag is passed on, and NastavIDBasePreKarty
    ''' decides which cards get an ID.
    ''' </summary>
    Private Async Sub BarButtonItemPriradenieIDBasePolozkam_ItemClick_5(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPriradenieIDBasePolozkam.ItemClick
        If Not Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then Exit Sub
        Dim uow = New UnitOfWorkEcoSun(Me.ADE)
        Using blinker = New BaseLinker(Me.ADE)
            blinker.Log($"Spustená funkcia: ""Priradenie ID BASE položkám"" (BarButtonItemPriradenieIDBasePolozkam)")
            If Me.ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty Then
                Info.Vystraha("Base url je prázne! Prosím nastavte URL v 'Nastavenie aplikácie->Oasis->Base->Adresa'")
                Exit Sub
            End If
            If Me.ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty Then
                Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie->Oasis->Base->Token'")
                Exit Sub
            End If
            Dim vyberJenKartySOWebObchoduBase As Boolean = Info.Yn("ID (JKPOV) nastaviť iba na katalógy, ktoré sú zaradené do webového obchodu Base?")
            ' Awaiting inside the Using block keeps blinker alive until the whole assignment has
            ' finished.
            Await blinker.NastavIDBasePreKarty(vyberJenKartySOWebObchoduBase)
        End Using
    End Sub

    ''' <summary>
    ''' Batch variant of the send: keeps only the tKatalog items and hands the whole list to
    ''' BaseLinker in a single call.
    ''' </summary>
    Private Async Sub BarButtonItemOdosielanieStavuKarietNaBase_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdosielanieStavuKarietNaBase.ItemClick
        If Not Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then Exit Sub
        Dim uow = New UnitOfWorkEcoSun(Me.ADE)
        Using blinker As New BaseLinker(Me.ADE)
            blinker.Log($"Spustená funkcia: ""Odoslanie stavu kariet na BASE"" (BarButtonItemOdosielanieStavuKarietNaBase)")
            Dim poleObjektov As XPCollectionSun = Me.DajOznacene("Odoslanie stavu kariet na BASE", "Potvrdiť", uow)
            If Me.ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty Then
                Info.Vystraha("Base url je prázne! Prosím nastavte URL v 'Nastavenie aplikácie -> Oasis -> Base Linker -> Adresa'")
                Exit Sub
            End If
            If Me.ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty Then
                Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie -> Oasis -> Base Linker -> Token'")
                Exit Sub
            End If
            ' Only Nothing is checked here, so an empty collection leads to an empty list being
            ' passed on.
            If poleObjektov IsNot Nothing Then
                Dim zoznamKariet As New List(Of tKatalog)
                For Each polozkaObj In poleObjektov
                    ' Items that are not tKatalog are dropped without any message.
                    If TypeOf polozkaObj Is tKatalog Then
                        zoznamKariet.Add(CType(polozkaObj, tKatalog))
                    End If
                Next

                Await blinker.SpracujAOdsliStavyKartyNaBase(zoznamKariet)
            End If
        End Using
    End Sub

End Class
End Namespace

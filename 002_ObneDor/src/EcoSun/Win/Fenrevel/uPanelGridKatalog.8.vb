' Sends the prices and stock states of catalog cards to BaseLinker in batches, but only when the
' BaseLinker module is enabled. It checks the settings first, then finds the catalogs linked to
' the BaseLinker web shop and asks the user to confirm the count. Each batch is awaited in turn
' while Priebeh events report progress, and a cancel flag in PomocneFunkcie can stop the loop
' between batches.
Imports System
Imports DevExpress.BarCodes
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Elcomm
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Utils.Menu
Imports System.Linq
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting
Imports TaxisDrvAPI
Imports DevExpress.XtraMap
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.Export
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraDialogs
Imports Newtonsoft.Json
Imports ObneDor.NmvsApiClient

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridKatalog
        Inherits ObneDor.Fw.Win.uPanelGrid

        Private Async Sub BarButtonItemExportVsetkychCienAStavovKarietDoBase_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExportVsetkychCienAStavovKarietDoBase.ItemClick
            If ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then
                Dim uw = New UnitOfWorkEcoSun(ADE)
                Using blinker = New BaseLinker(ADE)
                    blinker.Log("Spustená funkcia: ""Export všetkých cien a stavov kariet do BASE"" (BarButtonItemExportVsetkychCienAStavovKarietDoBase)")
                    ' The URL and the token must both be set; if either is empty, a warning is
                    ' shown and the handler ends before any shop lookup or query.
                    If ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty() Then
                        Info.Vystraha("Base url je prázne! Prosím nastavte URL v 'Nastavenie aplikácie->Oasis->Base->Adresa'")
                        Exit Sub
                    End If
                    If ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty() Then
                        Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie->Oasis->Base->Token'")
                        Exit Sub
                    End If
                    ' The shop Oid is turned into text because WebObchody is a string and shop
                    ' membership is tested by substring.
                    Dim webEshOid = blinker.DajBaseLinkerWebObchod(uw).Item2.Oid.ToString()
                    ' A catalog is exported only if it has a non-empty JKPOV, its WebObchod flag
                    ' is set and its WebObchody text contains the shop Oid.
                    Dim katalogy = (From kat In uw.Query(Of tKatalog)() Where Not String.IsNullOrEmpty(kat.JKPOV) AndAlso kat.WebObchod AndAlso Not String.IsNullOrEmpty(kat.WebObchody) AndAlso kat.WebObchody.Contains(webEshOid) Select kat).ToList()
                    If katalogy.Count = 0 Then
                        Info.Vystraha("Žiadne katalógy s BASE ID neboli nájdené.")
                    Else
                        If Info.Yn($"Počet katalógov na export stavov a cien: {katalogy.Count}. Pokračovať?") Then
                            Dim batchSize As Integer = 950
                            ' Rounding up keeps the last partial batch; for example, 2000 catalogs
                            ' give 2000/950 ≈ 2.1, so 3 batches of 950, 950 and 100.
                            Dim batches As Integer = Math.Ceiling(katalogy.Count / batchSize)
                            ' The handler is attached before the first Priebeh event so the
                            ' progress display receives the setup events too.
                            AddHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                            RaiseEvent Priebeh("Export stavov a cien do BASE", "", "1", -1, False, False)
                            RaiseEvent Priebeh("Export stavov a cien do BASE", "", batches.ToString, -10, True, False)

                            For x = 0 To batches - 1
                                ' The flag is checked only before each batch, so a cancel takes
                                ' effect after the running batch ends; it is then reset for the
                                ' next run.
                                If PomocneFunkcie.ProgressCancelled Then
                                    PomocneFunkcie.ProgressCancelled = False
                                    Info.Oznam("Export kariet bol prerušený.")
                                    Exit For
                                End If

                                Dim bct = katalogy.Skip(x * batchSize).Take(batchSize).ToList()
                                RaiseEvent Priebeh($"Batch {x + 1}/{batches} - Exportujem {bct.Count} kariet", "", "", x + 1, True, False)

                                Await blinker.SpracujAOdsliStavACeny(bct, True, True)
                            Next

                            ' Exit For leaves only the loop, so this line also runs after a cancel
                            ' and the progress display is closed in both cases.
                            RaiseEvent Priebeh("", "", "", -3, False, False)
                            RemoveHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                            Info.Oznam("Export stavov a cien dokončený.")
                        End If
                    End If
                End Using
            End If
        End Sub
    End Class
End Namespace

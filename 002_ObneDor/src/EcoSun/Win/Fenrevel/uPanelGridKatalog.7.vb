' Three toolbar handlers on the catalog grid send selected catalog cards to BaseLinker or pull
' products back from it, each doing nothing unless the BaseLinker module flag is on. The two
' export handlers share one pattern. They ask for the marked cards, check the URL and token
' settings, and keep only tKatalog items. They then attach the Priebeh event to the application
' progress display, raise it while working, and detach it at the end. The Using block disposes
' each BaseLinker instance on every exit, including early Exit Sub.
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Map

Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Paint
Imports DevExpress.Utils.Svg
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridKatalog
        Inherits ObneDor.Fw.Win.uPanelGrid

        ''' <summary>
        ''' Exports each selected card in turn, so one failing card need not stop the rest.
        ''' </summary>
        Private Async Sub BarButtonItemOdoslanieCelejKartyNaBase_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdoslanieCelejKartyNaBase.ItemClick

            If Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker = False Then Exit Sub

            ' A separate unit of work is created for the selection here, whereas the
            ' prices-and-stock export reuses the panel's own Me.Uow.
            Dim tUoW As New UnitOfWorkEcoSun(Me.ADE)

            Using tBaseLinker As New BaseLinker(Me.ADE)

                tBaseLinker.Log("Spustená funkcia: ""Odoslanie celej karty na BASE"" (BarButtonItemOdoslanieCelejKartyNaBase)")

                ' Nasledovne overím aké katalógy sú vybrané
                Dim xpcKatalogy As XPCollectionSun = Me.DajOznacene("Export kariet do Base", "Exportovať", tUoW, False)

                ' The URL and token checks run only after the selection dialog, so an incomplete
                ' configuration is reported once the user has already chosen cards.
                If ExtensionsString.IsEmpty(Me.ADE.Nastavenia.GlobalOasis.BaseLinkerUrl) Then
                    Info.Vystraha("Base url je prázne! Prosím nastavte URL v 'Nastavenie aplikácie -> Oasis -> Base Linker -> Adresa'")
                    Exit Sub
                End If

                If ExtensionsString.IsEmpty(Me.ADE.Nastavenia.GlobalOasis.BaseLinkerToken) Then
                    Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie -> Oasis -> Base Linker -> Token'")
                    Exit Sub
                End If

                ' A Nothing selection skips all work silently. An empty list still opens and
                ' closes the progress display, because there is no count check here.
                If xpcKatalogy IsNot Nothing Then

                    Dim lKatalogy As New List(Of tKatalog)
                    For Each oKatalog In xpcKatalogy
                        If TypeOf (oKatalog) Is tKatalog Then
                            lKatalogy.Add(oKatalog)
                        End If
                    Next

                    Dim CeleBolPrerusene As Boolean = False
                    ' The handler is attached per run and removed after the final Priebeh call, so
                    ' repeated clicks do not stack subscriptions.
                    AddHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    RaiseEvent Priebeh("Export kariet do BASE", String.Empty, "1", -1, False, False)

                    RaiseEvent Priebeh("Export kariet do BASE", String.Empty, lKatalogy.Count, -10, True, False)
                    Dim inc As Integer = 1
                    ' inc drives the "n/total" label and advances only after a card exports
                    ' without an exception.
                    For Each oKatalog As tKatalog In xpcKatalogy
                        RaiseEvent Priebeh(String.Format("{0}/{1} Export {2}", inc, lKatalogy.Count, oKatalog.Cislo), String.Empty, String.Empty, inc, True, False)

                        Try
                            ' Each card is awaited before the next starts, so cards are sent
                            ' strictly one after another.
                            Await tBaseLinker.SpracujAOdsliVsetkyVlastnostiKartyNaBase(oKatalog)

                            inc += 1

                            ' The shared cancel flag is read between cards, so the current card
                            ' always finishes. It is reset here so the next run does not stop on
                            ' its first card.
                            If PomocneFunkcie.ProgressCancelled Then
                                PomocneFunkcie.ProgressCancelled = False
                                Info.Oznam("Export kariet bol prerušený.")
                                Exit For
                            End If
                        Catch ex As Exception
                            ' On an error the user chooses whether to go on. Answering no ends the
                            ' loop, but the progress display is still closed below.
                            If Info.Yn($"Pri {oKatalog.Cislo} nastal error - {ex.Message}{vbNewLine}{vbNewLine}. Pokračovať ďalšími kartami?") = False Then
                                Exit For
                            End If
                        End Try
                    Next

                    ' This closing call and the handler removal run after both a full pass and an
                    ' early Exit For.
                    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
                    RemoveHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress

                End If
            End Using
        End Sub

        ''' <summary>
        ''' Sends prices and stock for all selected cards in one batch call, not card by card.
        ''' </summary>
        Private Async Sub BarButtonItemOdoslanieCienAStavovKariet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdoslanieCienAStavovKariet.ItemClick

            If Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker = False Then Exit Sub

            Using tBaseLinker As New BaseLinker(Me.ADE)

                tBaseLinker.Log("Spustená funkcia: ""Odoslanie cien a stavov kariet na BASE"" (BarButtonItemOdoslanieCienAStavovKariet)")

                ' Nasledovne overím aké katalógy sú vybrané
                Dim xpcKatalogy As XPCollectionSun = Me.DajOznacene("Zasielanie stavov a cien kariet do BASE", "Odoslať", Me.Uow, False)

                If ExtensionsString.IsEmpty(Me.ADE.Nastavenia.GlobalOasis.BaseLinkerUrl) Then
                    Info.Vystraha("Base url je prázdne! Prosím nastavte URL v 'Nastavenie aplikácie->Oasis->Base->Adresa'")
                    Exit Sub
                End If

                If ExtensionsString.IsEmpty(Me.ADE.Nastavenia.GlobalOasis.BaseLinkerToken) Then
                    Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie->Oasis->Base->Token'")
                    Exit Sub
                End If

                If xpcKatalogy IsNot Nothing Then

                    Dim lKatalogy As New List(Of tKatalog)
                    For Each oKatalog In xpcKatalogy
                        If TypeOf (oKatalog) Is tKatalog Then
                            lKatalogy.Add(oKatalog)
                        End If
                    Next

                    ' An empty selection is reported and stops the handler before the progress
                    ' display is opened.
                    If lKatalogy.Count = 0 Then
                        Info.Vystraha("Žiadne katalógy neboli vybrané.")
                        Exit Sub
                    End If

                    AddHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    RaiseEvent Priebeh("Zasielanie stavov a cien kariet do BASE", String.Empty, "1", -1, False, False)
                    RaiseEvent Priebeh("Zasielanie stavov a cien kariet do BASE", String.Empty, lKatalogy.Count.ToString(), -10, True, False)

                    ' The whole list goes to BaseLinker in a single awaited call. No per-card
                    ' cancel or error prompt exists here.
                    Await tBaseLinker.SpracujAOdsliStavACeny(lKatalogy, True, True)

                    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
                    RemoveHandler Priebeh, AddressOf AplikaciaWin.AktualizujProgress

                    ' The reported number is the count of selected cards, not a count confirmed by
                    ' the batch call.
                    Info.Oznam(String.Format("Odoslané stavy a ceny pre {0} kariet.", lKatalogy.Count))

                End If
            End Using
        End Sub

        ''' <summary>
        ''' Imports products from BaseLinker. This handler has no URL or token check of its own.
        ''' </summary>
        Private Async Sub BarButtonItemImportKarietBase_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportKarietBase.ItemClick
            If Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker = False Then Exit Sub

            Using baseLinker As New BaseLinker(Me.ADE)
                baseLinker.Log("Spustená funkcia: ""Import kariet z BASE"" (BarButtonItemImportKarietBase)")

                ' The call returns a tuple whose second item is shown to the user as the outcome
                ' message.
                Dim result = Await baseLinker.StiahniProduktyzBase()
                Info.Oznam(result.Item2)
            End Using

        End Sub

    End Class
End Namespace

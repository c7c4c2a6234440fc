' Handles the buttons on a grid of demo e-invoice registration records. The register button takes
' the rows the user marks and builds a helper for each row. It reads that row's overview and
' branches on its phase: it either shows the overview message, or asks yes/no questions before
' calling a helper action. Each row is then reloaded and the grid refreshed. A second button asks
' the helper to prepare browser cookies for Selenium.
Imports ObneDor.SelneRix.Data.Esw

Namespace SelneRix.Win.Esw
Public Class uPanelGridEFakturaDemoRegistracia

    ''' <summary>
    ''' CType throws InvalidCastException if oAplikaciaData holds an incompatible type.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return CType(oAplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property

    Private Sub btnRegistruj_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRegistruj.ItemClick
        Dim lbZmenaStavu As Boolean = False
        Dim oZvoleneItems As Fw.Data.XPCollectionSun = Nothing
        oZvoleneItems = DajOznacene("Výber", "Potvrdiť", Nothing, False, False, False, False, Nothing)
        ' When DajOznacene returns Nothing, the handler exits without touching any row.
        If oZvoleneItems Is Nothing Then Exit Sub

        For Each oItem As tEswEFakturaDemoRegistracia In oZvoleneItems.Cast(Of tEswEFakturaDemoRegistracia)()
            ' The Try covers one row at a time, so a failure is shown through Info.Zakaz and the
            ' loop goes on to the next row.
            Try
                Dim logika As New EswEFakturaDemoRegistraciaHelper(ADE, Nothing)
                Dim prehlad = logika.DajPrehlad(oItem)
                Select Case prehlad.Faza
                    Case eLHostingDemoFaza.ZistujeSaKlient_1000, eLHostingDemoFaza.NaOpakovanie_1040
                        Info.Oznam(prehlad.Sprava & vbCrLf & "Registrácia sa spracúva automaticky vo Windows službe; ručné schválenie sa nevyžaduje.")
                    Case eLHostingDemoFaza.ChybaWebhook_1051
                        ' Declining secret recovery leads to a second question about confirming
                        ' non-execution. Declining both leaves the row unchanged.
                        If Info.Yn("Povoliť obnovu strateného secretu? Worker najprv jednoznačne dohľadá klienta tejto žiadosti a overí jeho práva. Rotácia zneplatní doterajší secret tohto klienta.") Then
                            logika.PovolObnovuSecretu(oItem)
                        ElseIf Info.Yn("Potvrdil poskytovateľ, že klient tejto žiadosti nebol vytvorený? Iba vtedy povoľte nový pokus o vytvorenie. Pri nejasnom výsledku zvoľte Nie.") Then
                            logika.PotvrdNevykonanieOperacie(oItem)
                        End If
                    Case eLHostingDemoFaza.KontaktCakanie_1020, eLHostingDemoFaza.KontaktBezAdresat_1021
                        If Info.Yn("Overili ste neprítomnosť participanta a nevykonané doručenie webhooku? Povoliť nový testovací webhook po oprave overToken profilu? Pri nejasnom výsledku zvoľte Nie.") Then
                            logika.PotvrdNevykonanieOperacie(oItem)
                        End If
                    Case eLHostingDemoFaza.PripravujeSaNotifikacia_1100, eLHostingDemoFaza.PovolenieNastavene_1150
                        ' A retry is offered only when the notification state is exactly "Failed"
                        ' or "NeedsCheck". Any other state just shows the overview message.
                        If prehlad.Notifikacia = "Failed" OrElse prehlad.Notifikacia = "NeedsCheck" Then
                            If Info.Yn("Prístup je pripravený. Overili ste, že notifikácia neodišla, a chcete ju zopakovať? Mail neobsahuje poverenia.") Then
                                logika.PovolOpakovanieNotifikacie(oItem)
                            End If
                        Else
                            Info.Oznam(prehlad.Sprava)
                        End If
                    Case Else
                        Info.Oznam(prehlad.Sprava & vbCrLf & "Spracovanie pokračuje vo Windows službe.")
                End Select

                ' This runs even when only a message was shown, so the grid reflects whatever
                ' state the helper wrote.
                oItem.Reload()
                GridView.RefreshData()
            Catch ex As Exception
                Info.Zakaz(ex.Message)
            End Try
        Next
    End Sub

    Private Sub btnNastavSeleniumAutomat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNastavSeleniumAutomat.ItemClick
        Dim lbZmenaStavu As Boolean = False
        Dim logika As New EswEFakturaDemoRegistraciaHelper(ADE, Nothing)
        ' The message below reminds the user that the service must run under the same Windows
        ' account.
        logika.PrvotneOdlozenieCookiesPreSelenium()
        Info.Oznam("Profil bol pripravený. Službu spustite pod rovnakým Windows účtom; ostatné Edge procesy tohto profilu musia byť zatvorené.")
    End Sub

End Class
End Namespace

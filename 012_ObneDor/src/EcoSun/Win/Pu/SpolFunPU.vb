' Shared helpers for accounting screens: after an import they update payments and, for Pu, also
' regenerate the general ledger; they run statement calculations with progress reporting, open the
' ledger overview for one statement row, and offer to regenerate the ledger when it disagrees with
' the journal. No state is kept between calls.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
    Public Class SpolFunPU
        Public Shared Function PrepoctyPoImporteJU(ADE As AplikaciaDataEcosun) As System.Text.StringBuilder
            Dim Chyba As New System.Text.StringBuilder
            Chyba.Append(uPanelGridSaldo.AktualizujUhrady(ADE))
            Return Chyba
        End Function

        Public Shared Function PrepoctyPoImportePU(ADE As AplikaciaDataEcosun) As System.Text.StringBuilder
            Dim Chyba As New System.Text.StringBuilder

            Chyba.Append(uPanelGridSaldo.AktualizujUhrady(ADE))

            ' Runs whether or not the payment update returned error text, since Chyba is not
            ' inspected first.
            MostikWinPuDll.GenerujHK(ADE, Nothing, Nothing, False)
            Return Chyba
        End Function

        Public Shared Sub NapocetUctZav(vykaz As tUctZavVykaz, Optional kontrola As Boolean = False)

            ' Attached just for this calculation and removed afterwards, so repeated calls do not
            ' stack handlers and report progress twice.
            AddHandler vykaz.Napocet.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

            vykaz.Napocet.Vypocet(kontrola)

            RemoveHandler vykaz.Napocet.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        End Sub

        Public Shared Sub NapocetUctZavOld(vykaz As tUctZavVykaz, Optional kontrola As Boolean = False)

            AddHandler vykaz.NapocetOld.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

            vykaz.NapocetOld.Vypocet(kontrola)

            RemoveHandler vykaz.NapocetOld.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        End Sub

        Public Shared Sub PrehladUctu(Detail As tUctZavDetail, appWin As AplikaciaWin)
            Dim frmPrehlady As New FormHlavnaKnihaPrehlady(appWin)
            frmPrehlady.JeHlavnaKniha = True

            Dim oParametreObdobiaPreUow As New ParametreObdobiaPreUow(1, Detail.Riadok.Vykaz.ObdobieDo)

            frmPrehlady.UkazPrehladyKarty(1, oParametreObdobiaPreUow, Detail.Definicia.Ucet, Detail.Definicia.HS, Nothing, Nothing)

            ' The dialog is modal, so Dispose runs only after the user closes it.
            frmPrehlady.ShowDialog()
            frmPrehlady.Dispose()
        End Sub

        ''' <summary>
        ''' As an Async Sub it cannot be awaited; the caller resumes at the first Await while the
        ''' check finishes later.
        ''' </summary>
        Public Shared Async Sub KontrolaHkVociDenniku(ADE As AplikaciaDataEcosun, Optional panel As uPanelGrid = Nothing)
            If ADE.Nastavenia.GlobalPu.NekontrolovatSuladDennikHK Then
                Exit Sub
            End If

            If Not Await DataSpolfunEcoSun.ZhodaDennikHK(ADE) Then
                If Info.Yn("Hlavná kniha sa nezhoduje s denníkom, prepočítať?") Then
                    MostikWinPuDll.GenerujHK(ADE, Nothing, Nothing, False)
                    ' Without a panel the regenerated ledger is not redisplayed here.
                    If panel Is Nothing Then Exit Sub
                    panel.RefreshGrid()
                End If
            End If
        End Sub
    End Class
End Namespace

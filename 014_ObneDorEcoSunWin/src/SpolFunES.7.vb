' Generates PDF output for a tDokladVE document through VytlacDokladVE, or through
' VytlacDokladVEXprint on the background path. Each entry point exits quietly when the passed
' object is not a tDokladVE. The foreground paths open a fresh unit of work, reload the document
' there by Oid, and print through a temporary uPanelGrid that holds that unit. Those paths also
' bracket the print with WaitForStartApp(True, …) and WaitForStartApp(False, …). Option Compare
' Text makes string comparisons in this module text-based.
Option Compare Text

Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Module SpolFunES

#Region "Auto generovanie pdf"

    Public Async Function AutomatGenerovaniePDF_v3_TODO(doklad As tDoklad, Optional vypnutAsyncTlacDoPdf As Boolean = False, Optional schovatNacitavacieOkno As Boolean = False, Optional vlastnaCielovaCesta As String = "", Optional vynutitTutoDefVolbu As Integer = 0, Optional kodTlacakuPodlaKrajiny As FakturaTlacakFV = FakturaTlacakFV.uPanelGridVVPDF, Optional vratitFileInfoVytvorenehoPdf As Boolean = False) As Task(Of FileInfo)
        Return Nothing
    End Function

    ''' <summary>
    ''' The option is 131 when vratDL is set and 132 otherwise. When Feva is set, printing runs
    ''' synchronously on the caller's panel. Otherwise it runs on the thread pool and is awaited, so
    ''' the wait window closes only after the print finishes.
    ''' </summary>
    Public Async Function AutomatGenerovaniePDFAsTask(in_FV As XPObjectObneDor,
                                                    in_Panel As uPanelGrid, Optional vratDL As Boolean = False) As Task
        Dim panelTxZoSpoludielMa As uPanelGrid = in_Panel
        Dim faktura As tDokladVE = Nothing

        ' TypeOf returns False for Nothing, so a null in_FV also ends at the exit below.
        If TypeOf in_FV Is tDokladVE Then
            faktura = DirectCast(in_FV, tDokladVE)
        End If

        If faktura Is Nothing Then
            Exit Function
        End If

        ' The unit of work is disposed at End Using, after every print branch has returned, so
        ' panelVE is only valid inside this block.
        Using uowDielo As New UnitOfWorkEcoSun(in_FV.Uow.AplikaciaData)

            Dim panelVE As uPanelGrid = Nothing

            panelVE = New uPanelGrid

            panelVE.oAplikaciaWin = panelTxZoSpoludielMa.oAplikaciaWin
            panelVE.Uow = uowDielo
            panelVE.NahradnyTypPreTlacak = "uPanelGridVe"
            panelVE.defVolbaTlacak = If(vratDL, 131, 132)  '131 je podľa toho, či reklamacia je doklad odoslaný na CP
            panelVE.PomObjectType = GetType(tDokladVE)

            ' Reloading by Oid makes faktura belong to uowDielo, the same unit that panelVE
            ' carries.
            faktura = uowDielo.GetObjectByKey(Of tDokladVE)(in_FV.Oid)

            WaitForStartApp(True, "Generuje sa PDF súbor.", "ČP", Nothing, New Point(), False)

            If panelTxZoSpoludielMa.oAplikaciaData.SpolocneAppData.Feva Then
                ' This branch passes 132 explicitly, even when vratDL is True.
                VytlacDokladVE(1, eTlacCezKlaves.Ziadny, panelTxZoSpoludielMa, faktura, panelTxZoSpoludielMa.oAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy(),
                False, False, 132)
            ElseIf vratDL Then
                Await Task.Run(Sub()
                                   ' No option argument is passed here. The panel's
                                   ' defVolbaTlacak, already 131 on this path, is what differs
                                   ' from the next branch.
                                   VytlacDokladVE(1, eTlacCezKlaves.Ziadny, panelVE, faktura,
                                 panelTxZoSpoludielMa.oAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy(), False, True)
                               End Sub)
            Else
                Await Task.Run(Sub()
                                   ' Toto vygeneruje PDF a mailovu spravu
                                   VytlacDokladVE(1, eTlacCezKlaves.Ziadny, panelVE, faktura,
                                 panelTxZoSpoludielMa.oAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy(), False, False, 132)
                               End Sub)
            End If

            WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
        End Using
    End Function

    Public Async Function AutomatGenerovaniePDF(in_FV As XPObjectObneDor,
                                                    in_Panel As uPanelGrid,
                                Optional vypnutAsyncTlacDoPdf As Boolean = False,
                                Optional schovatNacitavacieOkno As Boolean = False,
                                Optional vlastnaCielovaCesta As String = "",
                                Optional vynutitDefVolbaTlacakZPanelu As Boolean = False,
                                Optional kodKrajiny As FakturaTlacakFV = FakturaTlacakFV.uPanelGridVVPDF) As Task
        Dim panelTxZoSpoludielMa As uPanelGrid = in_Panel
        Dim faktura As tDokladVE = Nothing
        ' The target folder is resolved in three steps. It starts from the GlobalOasis path. In
        ' Feva mode the user's report path replaces it. Any non-empty vlastnaCielovaCesta replaces
        ' either of those.
        Dim ZDorucovaciaAdresaPDF As String = DirectCast(panelTxZoSpoludielMa.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreGenerovaniePDF

        If panelTxZoSpoludielMa.oAplikaciaData.SpolocneAppData.Feva Then
            ZDorucovaciaAdresaPDF = panelTxZoSpoludielMa.oAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy()
        End If

        If vlastnaCielovaCesta <> String.Empty Then ZDorucovaciaAdresaPDF = vlastnaCielovaCesta

        If TypeOf in_FV Is tDokladVE Then
            faktura = DirectCast(in_FV, tDokladVE)
        End If

        If faktura Is Nothing Then
            Exit Function
        End If

        ' Printing happens in the foreground when Feva, the global background-off setting or
        ' vypnutAsyncTlacDoPdf is set. Otherwise the else branch hands the work to
        ' VytlacDokladVEXprint.
        If panelTxZoSpoludielMa.oAplikaciaData.SpolocneAppData.Feva OrElse DirectCast(panelTxZoSpoludielMa.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.VypnutaTlacDoPdfNaPozadi OrElse vypnutAsyncTlacDoPdf Then ' C 0322 spat
            If schovatNacitavacieOkno = False Then WaitForStartApp(True, "Generuje sa PDF súbor.", "ČP", Nothing, New Point(), False)

            Using uowDielo As New UnitOfWorkEcoSun(in_FV.Uow.AplikaciaData)
                Dim panelVE As uPanelGrid = Nothing

                panelVE = New uPanelGrid

                panelVE.oAplikaciaWin = panelTxZoSpoludielMa.oAplikaciaWin
                panelVE.oAplikaciaData = panelTxZoSpoludielMa.oAplikaciaData
                panelVE.Uow = uowDielo
                panelVE.NahradnyTypPreTlacak = "uPanelGridVe"
                ' With vynutitDefVolbaTlacakZPanelu set, the caller panel's option is used.
                ' Otherwise the kodKrajiny enum value is converted to its Integer.
                panelVE.defVolbaTlacak = If(vynutitDefVolbaTlacakZPanelu, panelTxZoSpoludielMa.defVolbaTlacak, CInt(kodKrajiny))
                panelVE.PomObjectType = GetType(tDokladVE)

                faktura = uowDielo.GetObjectByKey(Of tDokladVE)(in_FV.Oid)

                If panelTxZoSpoludielMa.oAplikaciaData.SpolocneAppData.Feva Then
                    ' The Feva branch prints on the caller's panel with option 132. The other
                    ' branch uses panelVE and the kodKrajiny value.
                    VytlacDokladVE(1, eTlacCezKlaves.Ziadny, panelTxZoSpoludielMa, faktura, ZDorucovaciaAdresaPDF, False, vynutitDefVolbaTlacakZPanelu, 132)
                Else
                    VytlacDokladVE(1, eTlacCezKlaves.Ziadny, panelVE, faktura, ZDorucovaciaAdresaPDF, False, vynutitDefVolbaTlacakZPanelu, CInt(kodKrajiny))
                End If

            End Using
            If schovatNacitavacieOkno = False Then WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
        Else
            ' C 0322 obojsmerne rozlíšenie nastavenia klienta, či sa tlač má vypínať alebo nie podľa FEVY a normálneho ECOSUNu

            Dim defVolbaTlacak As Integer = panelTxZoSpoludielMa.defVolbaTlacak

            ' The lambda receives only the option and the key, so the resolved path, kodKrajiny
            ' and the wait window play no part on this path.
            Dim klienta_oid = in_FV.Oid

            Await Task.Run(Sub() VytlacDokladVEXprint(defVolbaTlacak, klienta_oid))

        End If
    End Function

#End Region

End Module

' Exports invoices for return documents to BaseLinker from the returns grid, and provides
' EcoSunPdfService, which prints VE or ODPFV documents to PDF. The click handler checks the
' BaseLinker setting, URL and token, then loops over the selected returns. For each one whose
' first linked order came from the e-shop, it builds a PDF name, picks a print variant by country,
' generates the PDF and sends it with the order. Progress goes out through the Priebeh event,
' which is attached to AplikaciaWin.AktualizujProgress only while the export runs.
Option Compare Text

Imports System.ComponentModel.DataAnnotations
Imports System.IO
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports TaxisDrvAPI

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' The click handler raises this with three texts, a number and two flags; the number is the
    ''' item index during the loop and a negative code at start and end.
    ''' </summary>
    Public Delegate Sub PriebehEventHandler(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

    ''' <summary>
    ''' As an Async Sub, the handler returns to the UI at the first Await and continues after each
    ''' awaited step.
    ''' </summary>
    Private Async Sub BarButtonItemZaslanieFakturPDF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZaslanieFakturPDF.ItemClick
        If Me.ADE.Nastavenia.Global.FenrevelModulyBaseLinker Then
            Dim xcolPodklDokl = Me.DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, False, False, False, False, eTypVyberu.Normalny)


            If ExtensionsString.IsEmpty(Me.ADE.Nastavenia.GlobalOasis.BaseLinkerUrl) Then
                Info.Vystraha("Base url je prázne! Prosím nastavte URL v 'Nastavenie aplikácie->Oasis->Base->Adresa'")
            ElseIf ExtensionsString.IsEmpty(Me.ADE.Nastavenia.GlobalOasis.BaseLinkerToken) Then
                Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie->Oasis->Base->Token'")
            Else
                ' The Using block disposes the linker once the loop and the final progress call
                ' are done.
                Using oLinker As New BaseLinker(Me.ADE)
                    oLinker.Log("uPanelGridVE.BarButtonItemZaslanieFakturPDF.ItemClick")
                    Await oLinker.NastavInvoiceID()
                    ' The handler is attached before the first raise and removed at the end;
                    ' without the removal, each later click would add another subscription and
                    ' duplicate progress updates.
                    AddHandler Me.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    RaiseEvent Priebeh("Export PDF faktúr do BASE", String.Empty, "1", -1, False, False)
                    RaiseEvent Priebeh("Export PDF faktúr do BASE", String.Empty, xcolPodklDokl.Count, -10, True, False)
                    Dim i As Integer = 0
                    For Each vratenka As tDokladVE In xcolPodklDokl
                        i += 1
                        ' The flag is reset before leaving so the next export does not stop at
                        ' once; documents already sent in this run stay sent.
                        If PomocneFunkcie.ProgressCancelled Then
                            PomocneFunkcie.ProgressCancelled = False
                            Exit For
                        End If

                        ' This needs at least one linked order whose object is a tDokladODPFV;
                        ' otherwise indexing or the cast throws.
                        Dim faOPF As tDokladODPFV = CType(vratenka.Objednavky.Object(0).objednavka, tDokladODPFV)
                        ' Returns whose order did not come from the e-shop are skipped, but they
                        ' still advance i.
                        If CType(faOPF, tDoklad).Zdroj = eZdrojOBJD.Eshop Then

                            Dim nazovSuboru As String
                            Dim tempPath = System.IO.Path.GetTempPath()
                            If Me.ADE.SpolocneAppData.Baz Then
                                vratenka.DatumDanPln = faOPF.Datum
                                vratenka.Datum = faOPF.Datum
                                vratenka.DatumV = faOPF.Datum
                                nazovSuboru = tempPath + "Fa " + vratenka.CisloFa.ToString() + ".pdf"
                                ' Missing parts of the chain yield Nothing, which VB compares as
                                ' an empty string, so an unknown country also gives the name
                                ' "Invoice". For CisloFa 1234 and country DE, the file is
                                ' "<temp>Invoice 1234.pdf".
                                If faOPF?.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2?.ToLower <> "sk" AndAlso faOPF?.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2?.ToLower <> "cz" Then
                                    nazovSuboru = tempPath + "Invoice " + vratenka.CisloFa.ToString() + ".pdf"
                                End If
                            Else
                                nazovSuboru = tempPath + "Faktura " + vratenka.CisloFa.ToString() + ".pdf"
                            End If

                            Dim faktura As FakturaTlacakFV = Nothing
                            If faOPF?.AdresaDorucenia?.Stat Is Nothing = False Then
                                Dim vystupAdresy As tStat = faOPF.AdresaDorucenia.Stat
                                ' Skratka2, StatKod and then the country name are tried as enum
                                ' names, and the first success wins. IsDefined rejects numeric
                                ' strings that TryParse accepts without matching a member, and any
                                ' failure falls back to SK.
                                If Not ([Enum].TryParse(Of FakturaTlacakFV)(vystupAdresy.Skratka2, faktura) OrElse [Enum].TryParse(Of FakturaTlacakFV)(vystupAdresy.StatKod, faktura) OrElse [Enum].TryParse(Of FakturaTlacakFV)(vystupAdresy.Stat, faktura)) OrElse (Not [Enum].IsDefined(GetType(FakturaTlacakFV), faktura)) Then
                                    faktura = FakturaTlacakFV.SK
                                End If
                            Else
                                faktura = FakturaTlacakFV.SK
                            End If
                            RaiseEvent Priebeh($"{i}/{xcolPodklDokl.Count} Export {vratenka.Cislo}", String.Empty, String.Empty, i, True, False)
                            ' The PDF is generated before the send, because the send uses
                            ' nazovSuboru as the file to attach.
                            Await SpolFunES.AutomatGenerovaniePDF(vratenka, Me, True, True, tempPath, False, faktura)

                            Await oLinker.SpracujAPosliObjednavkuBASE(vratenka, nazovSuboru)
                        End If
                    Next
                    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
                    RemoveHandler Me.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                End Using
            End If
        End If


    End Sub

End Class

Public Class EcoSunPdfService
    Implements IEcoSunPdfService
    Private panelGrid As uPanelGrid
    Public Sub New(panelGrid As uPanelGrid)
        Me.panelGrid = panelGrid
    End Sub
    ''' <summary>
    ''' The result is Nothing when the report path is empty, the document is of another type, or no
    ''' file exists at the expected path.
    ''' </summary>
    Public Function GenerujPdfSubor(doklad As tDoklad) As System.IO.FileInfo Implements IEcoSunPdfService.GenerujPdfSubor

        Dim cestaKZostavam As String = DirectCast(panelGrid.Uow.AplikaciaData, AplikaciaDataEcosun).NastaveniaFw.Uzivatel.DajCestuPreZostavy
        Dim sSuboru As String = Nothing

        If ExtensionsString.IsNotEmpty(cestaKZostavam) Then
            If TypeOf (doklad) Is tDokladVE Then
                Dim vratenka As tDokladVE = CType(doklad, tDokladVE)
                SpolFunES.VytlacDokladVE(1, eTlacCezKlaves.PDF, panelGrid, vratenka, cestaKZostavam, False, False, 132)
                sSuboru = $"Faktura {vratenka.CisloFa}.pdf"
            ElseIf TypeOf (doklad) Is tDokladODPFV Then
                Dim faOPF As tDokladODPFV = CType(doklad, tDokladODPFV)
                SpolFunES.VytlacDokladODPFV(1, eTlacCezKlaves.PDF, panelGrid, faOPF)
                sSuboru = $"Predfaktúra {faOPF.CisloPfPred}.pdf"
            End If
        End If

        If Not String.IsNullOrEmpty(sSuboru) Then
            ' With path C:\Zostavy and CisloFa 1234, this looks for C:\Zostavy\Faktura 1234.pdf.
            Dim sCestaKSuboru As String = System.IO.Path.Combine(cestaKZostavam, sSuboru)
            If System.IO.File.Exists(sCestaKSuboru) Then Return New System.IO.FileInfo(sCestaKSuboru)
        End If

        Return Nothing

    End Function
End Class
End Namespace

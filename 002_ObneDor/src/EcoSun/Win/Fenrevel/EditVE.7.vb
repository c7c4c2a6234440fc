' Sends an invoice for a web-shop order to the BaseLinker API as a PDF. The method runs only for
' invoice documents whose first linked order came from the BASE source. It sets the invoice ID,
' builds a temp-folder file name, and picks a print variant from the delivery country. It then
' makes sure a grid panel exists, generates the PDF, and hands the document and path to the send
' step. Option Compare Text makes string comparisons here, such as the country-code checks,
' case-insensitive.
Option Compare Text

Imports DevExpress.Data.Utils
Imports DevExpress.Office.Commands
Imports DevExpress.Office.History
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win.Grid
Imports System.IO
Imports System.IO.Compression
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Namespace EcoSun.Win.Fenrevel

    Partial Public Class EditVE : Inherits EditDokladExterny : Implements iFiscalEcoSunForm

#Region "Pomocne triedy"
#End Region

#Region "Definicie premennych"
#End Region

#Region "Konstruktor"
#End Region

#Region "Udalosti Componentov"
#End Region

#Region "Vlastne udalosti"
#End Region

#Region "Vlastne Funkcie"
        Private Async Sub PosliFakturuDoBaseLinkerAsync(ByVal doklad As tDokladVE)
            ' Nothing happens unless the document is non-null and its FA flag is set.
            If doklad IsNot Nothing AndAlso CType(doklad, tDokladFS).FA Then
                If CType(doklad, tDokladFS).Objednavky IsNot Nothing AndAlso CType(doklad, tDokladFS).Objednavky.Count > 0 Then
                    ' Only the first linked order is checked; any others are ignored.
                    Dim objednavka As tDokladODPFV = CType(doklad, tDokladFS).Objednavky(0).objednavka
                    If objednavka IsNot Nothing AndAlso objednavka.Zdroj = eZdrojOBJD.BASE Then

                        ' The Using block disposes the API object when the method leaves,
                        ' including on an early Exit Sub or an exception.
                        Using baseLinkerApi As New BaseLinker(Me.ADE)

                            baseLinkerApi.Log($"PosliFakturuDoBaseLinkerAsync() - {doklad.Oid}")

                            Await baseLinkerApi.NastavInvoiceID()

                            Dim tmpDir As String = System.IO.Path.GetTempPath

                            Dim _AD As AplikaciaDataEcosun = TryCast(Me.AplikaciaData, AplikaciaDataEcosun)
                            Dim uow As UnitOfWorkEcoSun
                            If _AD Is Nothing Then
                                ' The form's application data takes priority; the document's unit
                                ' of work is only a fallback.
                                _AD = TryCast(CType(doklad, XpoEcoSun)?.Uow?.AplikaciaData, AplikaciaDataEcosun)
                            End If

                            ' Without shared app data the method stops, though the invoice ID has
                            ' already been set by then.
                            If _AD?.SpolocneAppData Is Nothing Then Exit Sub

                            Dim subor As String
                            If _AD.SpolocneAppData.Baz Then
                                ' With Baz on, the tax, document and DatumV dates all take the
                                ' order's date.
                                doklad.DatumDanPln = CType(objednavka, tDokladFenrevelShop).Datum
                                CType(doklad, tDokladFenrevelShop).Datum = CType(objednavka, tDokladFenrevelShop).Datum
                                doklad.DatumV = CType(objednavka, tDokladFenrevelShop).Datum
                                subor = tmpDir & "Fa " & CType(doklad, tDokladFS).CisloFa.ToString & ".pdf"
                                Dim code As String = objednavka?.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2?.ToLower
                                ' A missing billing country gives Nothing, which compares as ""
                                ' and so picks the English name. For example, CisloFa 123 with
                                ' country AT gives "Invoice 123.pdf", while SK gives "Fa 123.pdf".
                                If code <> "sk" AndAlso code <> "cz" Then
                                    subor = tmpDir & "Invoice " & CType(doklad, tDokladFS).CisloFa.ToString & ".pdf"
                                End If
                            Else
                                subor = tmpDir & "Faktura " & CType(doklad, tDokladFS).CisloFa.ToString & ".pdf"
                            End If

                            Dim vystup As FakturaTlacakFV
                            Dim stat As tStat = objednavka?.AdresaDorucenia?.Stat
                            ' Codes are tried as Skratka2, then StatKod, then Stat. IsDefined
                            ' rejects numeric strings that parse to undefined values, and any
                            ' failure falls back to CZ.
                            If stat Is Nothing OrElse Not (System.Enum.TryParse(stat.Skratka2, vystup) OrElse System.Enum.TryParse(stat.StatKod, vystup) OrElse System.Enum.TryParse(stat.Stat, vystup)) OrElse Not System.Enum.IsDefined(GetType(FakturaTlacakFV), vystup) Then
                                vystup = FakturaTlacakFV.CZ
                            End If

                            Dim uPanel = Me.ParentPanel
                            ' Without a parent panel, one is built from the document's unit of
                            ' work, or a new one if that is Nothing.
                            If uPanel Is Nothing Then
                                uow = CType(doklad, XpoEcoSun).Uow
                                If uow Is Nothing Then uow = New UnitOfWorkEcoSun(Me.ADE)
                                uPanel = New uPanelGridVe With {
                                    .oAplikaciaWin = If(Me.AplikaciaWin, _AD?.odkazAplikaciaWin),
                                    .oAplikaciaData = _AD,
                                    .Uow = uow,
                                    .PomObjectType = GetType(tDokladVE)
                                }
                            End If

                            ' This is awaited, so generation completes before the send step
                            ' receives the path in subor.
                            Await SpolFunES.AutomatGenerovaniePDF(doklad, uPanel, True, True, tmpDir, False, vystup)

                            Dim idFaktury As String = Await baseLinkerApi.SpracujAPosliObjednavkuBASE(doklad, subor)

                        End Using

                    End If
                End If
            End If
        End Sub

#End Region

    End Class

End Namespace

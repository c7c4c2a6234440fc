' Exports delivery documents to accounting CSV files and runs the grid panel's toolbar actions:
' 123 courier summaries, EDI text exports, taking a document out of or back into the warehouse,
' SDS XML export, bulk change and Pelvino CZ invoice generation. Most handlers first ask the user
' to pick documents through DajOznacene or DajOznaceneDoklady, then pass them to a helper class or
' a loop that saves each document. ExportEsoDobrota works in two modes: with a panel it uses the
' user's selection and shows messages, and without one it queries not yet exported documents and
' writes to the command-line log. For each document it writes two CSV files, one for posting lines
' and one for payments, marks the document as exported and commits. Option Compare Text makes the
' = string comparisons in this file ignore case.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridVe
        Inherits ObneDor.Fw.Win.uPanelGrid
        Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

        ''' <summary>
        ''' Builds the courier summary PDF for the selected documents; it differs from the CZ
        ''' handler below only in passing False as the third constructor argument.
        ''' </summary>
        Private Sub BarButtonItem123sumar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem123sumar.ItemClick
            Dim oZoznam As Fw.Data.XPCollectionSun

            oZoznam = DajOznacene("Výber dokladov pre sumárne PDF prepravy", "Vybrať")
            If oZoznam Is Nothing Then Exit Sub

            With New Generovanie123kurier(oAplikaciaData, oZoznam.Cast(Of tDokladVE).ToList(), False)
                .SumarnyPrehlad()
            End With
        End Sub

        ''' <summary>
        ''' The three EDI text buttons differ only in the numeric selector they pass, and each
        ''' passes False as the second argument.
        ''' </summary>
        Private Sub BarButtonItemEDItxt3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEDItxt3.ItemClick
            ExportTXTT(3, False)
        End Sub

        Private Sub BarButtonItemEDItxtDL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEDItxtDL.ItemClick
            ExportTXTD(4, False)
        End Sub

        Private Sub BarButtonItemEdiTxtObi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEdiTxtObi.ItemClick
            ExportTXTT(5, False)
        End Sub

        ''' <summary>
        ''' Switches the edited document between taken out of and put back into the warehouse,
        ''' saving at once. It stops with a warning if saving is forbidden or the document type is
        ''' virtual.
        ''' </summary>
        Private Sub BarButtonItemVyraditZoSkladu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyraditZoSkladu.ItemClick

            If EditDokladFS Is Nothing Then Exit Sub

            If EditDokladFS.ZakazanySave Then
                Info.Vystraha("Nemáte oprávnenie na zmenu dokladu!")
                Exit Sub
            End If

            If EditDokladFS.Typ.VirtualnyDoklad Then
                Info.Vystraha("Virtuálny doklad sa nedá zaradiť na sklad!")
                Exit Sub
            End If

            If EditDokladFS.VyradenyZoSkladu Then
                EditDokladFS.ZaradDoSkladu()
            Else
                EditDokladFS.VyradZoSkladu()
            End If

            ' The grid is refreshed only after the commit, so the row shows the new warehouse
            ' state.
            EditDokladFS.SaveAndCommit()

            RefreshGrid()
        End Sub

        Private Sub BarButtonItemEsoDobrota_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEsoDobrota.ItemClick
            ' Passing this panel makes ExportEsoDobrota run in interactive mode, using the grid
            ' selection and showing message boxes.
            ExportEsoDobrota(Uow, Me)
        End Sub


        ''' <summary>
        ''' A Nothing panel means unattended mode: documents come from a query and messages go to
        ''' LogPrikazovehoRiadka instead of dialogs.
        ''' </summary>
        Public Sub ExportEsoDobrota(uow As Fw.Data.UnitOfWorkSun, panel As Fw.Win.uPanelGrid)

            Dim Pres As Boolean = panel IsNot Nothing 'ci doklady prisli z platneho panela
            Dim Doklady As Fw.Data.XPCollectionSun = Nothing

            If Pres Then
                Doklady = panel.DajOznacene("Export faktúr do .CSV súboru", "Exportovať")
                If Doklady Is Nothing Then Exit Sub
            Else
                ' Unattended mode takes every document with EdiExpImp False whose movement type
                ' code is 204 or 203, so a document is exported once and setting EdiExpImp later
                ' excludes it.
                Doklady = New Fw.Data.XPCollectionSun(uow, GetType(tDokladVE), DevExpress.Data.Filtering.CriteriaOperator.Parse("EdiExpImp = ? AND (Typ.TypPohybu.Kod = ? Or Typ.TypPohybu.Kod = ?)", False, 204, 203))
            End If

            Dim Cesta As String = uow.AplikaciaData.Nastavenia.GlobalOasis.ZatazenkaCesta
            ' Both CSV files of each document are created in the IN subfolder of the configured
            ' ZatazenkaCesta folder.
            Dim CestaIN = Cesta & "\IN"
            If Not Pres AndAlso Cesta.IsEmpty Then LogPrikazovehoRiadka.Upozornenie("Chýba základný priečinok CSV pre export Dobrota.")

            If CestaIN.IsEmpty Then
                If Pres Then Info.Zakaz("Nie je zadaná cesta pre export v nastaveniach OASIS")
                Exit Sub
            End If

            Dim Ucet = uow.AplikaciaData.Nastavenia.GlobalOasis.ZatazenkaHotovost
            ' Account used for cash payments in the payment file when the setting is empty.
            If Ucet.IsEmpty Then Ucet = "261003"

            If Pres Then panel.Cursor = Cursors.WaitCursor

            Dim Cieslo As String = ""
            Dim ObdobieClass As String = ""
            Dim Cislo As Integer = 0
            Dim DvojbodkaDL As Integer = 0
            Dim NazovEXPDL As String = ""
            Dim NazovEXPVP As String = ""
            Dim MenoOrganizacie As String = ""

            ' Each document produces one posting file and one payment file, and the document is
            ' committed before the next one starts.
            For Each oDoklad As tDokladVE In Doklady

                MenoOrganizacie = If(oDoklad.Organizacia IsNot Nothing, oDoklad.Organizacia.IdOrganizacie, oDoklad.OrganizaciaNazov)
                ' Centre number written into file names and used as the fallback centre. Its third
                ' and fourth characters also form the counter-account below.
                Cieslo = If(oDoklad.HS IsNot Nothing, oDoklad.HS.Cislo, "0365")

                ' Zero-padding makes the four-character substring safe for short numbers: number
                ' 12 gives "000012", and the file name uses "0012".
                ObdobieClass = "0000" & oDoklad.Cislo
                DvojbodkaDL = ObdobieClass.Length

                ' String.Contains is an ordinal, case-sensitive .NET call that Option Compare Text
                ' does not affect. A match selects the du31/du32 prefixes, and no match selects
                ' du35/du36.
                If oDoklad.OrganizaciaNazov.Contains(uow.AplikaciaData.Nastavenia.GlobalOasis.ZatazenkaDKP2) Then
                    ' Name layout is prefix, last two digits of the document year, centre number,
                    ' last four digits of the number. With centre "0365" and number 12 it ends in
                    ' "03650012.csv".
                    NazovEXPVP = "du31" & oDoklad.Datum.Year.ToString.Substring(2, 2) & Cieslo & ObdobieClass.Substring(DvojbodkaDL - 4, 4) & ".csv"
                Else
                    NazovEXPVP = "du35" & oDoklad.Datum.Year.ToString.Substring(2, 2) & Cieslo & ObdobieClass.Substring(DvojbodkaDL - 4, 4) & ".csv"
                End If

                Dim vystupVP = New System.IO.FileInfo(System.IO.Path.Combine(CestaIN, NazovEXPVP))
                ' FileMode.Create overwrites an existing file of the same name, so re-exporting a
                ' document replaces its files. Text is written in Windows code page 1250.
                Dim fileVP = New System.IO.StreamWriter(vystupVP.Open(IO.FileMode.Create), System.Text.Encoding.GetEncoding(1250))

                Dim zakladZakla As String = oDoklad.ZakladZakladna
                Dim zakladZnizen As String = oDoklad.ZakladZnizena
                Dim dphZakla As Decimal = oDoklad.DphZakladna
                Dim dphZnizen As Decimal = oDoklad.DphZnizena

                Dim Stredisko As String = ""
                Dim DatumText As String = ""
                Dim Ucet2 As String = ""
                Dim Zaklad As String = ""
                Dim Ucet1 As String = ""
                Dim KodDPH2 As String = ""
                Dim KodDPH As String = ""
                Dim Veznyzauct As String = ""
                Dim Castka As String = ""
                Dim DPHB2 As String = ""
                Dim VeznyucetDPH2 As String = ""
                Dim KodDPH4 As String = ""
                Dim zakla4 As String = ""
                Dim zakla As String = ""

                Dim poradie As Integer = 1
                ' Each posting (kontácia) is either a credit row, which writes a line, or a debit
                ' row, which only sets the counter-account used by later lines.
                For Each oKontacia As tKontacia In oDoklad.KontaciePreTlac.Cast(Of tKontacia)()
                    If oDoklad.EdiExpImp Then
                    End If
                    ' Centre falls back to the document's centre number when the posting has no
                    ' Sklad.
                    Stredisko = If(oKontacia.Sklad.IsEmpty, Cieslo, oKontacia.Sklad)
                    DatumText = If(oKontacia.Datum.IsEmpty, "", CStr(oKontacia.Datum.Date))
                    ' The "???" fallback has three characters, so the Substring(0, 3) check below
                    ' still works when a posting has no account.
                    Ucet1 = If(oKontacia.Ucet IsNot Nothing, oKontacia.Ucet.Ucet, "???")

                    If CDec(oKontacia.Dal) <> 0 Then
                        Castka = oKontacia.Dal.ToStringInvariant(2, 2)

                        ' Credit accounts starting with "343" are VAT postings. They get a tax
                        ' base and a rate code picked by matching the credit amount against the
                        ' document's VAT totals.
                        If Ucet1.Substring(0, 3) = "343" Then
                            KodDPH = ";;;;;;;;Y"
                            Ucet2 = Castka
                            If oKontacia.Dal = oDoklad.DphZakladna Then
                                Zaklad = oDoklad.ZakladZakladna
                                KodDPH2 = "V20"
                                KodDPH2 = "V23"
                                Ucet1 = "343023"
                            Else
                                ' A reduced-rate VAT amount is matched to DphZnizena2 first, then
                                ' to DphZnizena1, and each gives its own code and account.
                                If oKontacia.Dal = oDoklad.DphZnizena And oDoklad.DphZnizena = oDoklad.DphZnizena2 Then
                                    Zaklad = oDoklad.ZakladZnizena
                                    KodDPH2 = "V10"
                                    KodDPH2 = "V19"
                                    Ucet1 = "343019"
                                ElseIf oKontacia.Dal = oDoklad.DphZnizena And oDoklad.DphZnizena = oDoklad.DphZnizena1 Then
                                    Zaklad = oDoklad.ZakladZnizena
                                    KodDPH2 = "V10"
                                    KodDPH2 = "V05"
                                    Ucet1 = "343005"
                                ElseIf oKontacia.Dal = oDoklad.DphZnizena And oDoklad.DphZnizena <> oDoklad.DphZnizena1 And oDoklad.DphZnizena <> oDoklad.DphZnizena2 Then
                                    Castka = oDoklad.DphZnizena2.ToStringInvariant(2, 2)
                                    Zaklad = oDoklad.ZakladZnizena2
                                    KodDPH2 = "V19"
                                    Ucet1 = "343019"
                                    Ucet2 = Castka
                                    zakla4 = oDoklad.DphZnizena1.ToStringInvariant(2, 2)
                                    DPHB2 = oDoklad.ZakladZnizena1
                                    KodDPH4 = "V05"
                                    VeznyucetDPH2 = "343005"
                                    zakla = zakla4
                                Else
                                    ' Any other VAT amount is written against the zero-rate base
                                    ' with code V00.
                                    Zaklad = oDoklad.ZakladNulova
                                    KodDPH2 = "V00"
                                End If
                            End If
                        Else
                            ' Non-VAT credit postings get zero base and VAT amount and code N.
                            KodDPH = ";;;;;;;;"
                            Ucet2 = "0,00"
                            Zaklad = "0,00"
                            KodDPH2 = "N"
                        End If
                    Else

                        ' A debit posting sets Veznyzauct, the counter-account on all following
                        ' lines and in the payment file. For example, centre "0365" gives
                        ' "211065".
                        If CDec(oKontacia.MaDat) <> 0 Then
                            Ucet2 = oKontacia.MaDat
                            Veznyzauct = Ucet1
                            Veznyzauct = "211065"
                            Veznyzauct = "2110" & Cieslo.Substring(2, 2)
                        Else
                            Ucet2 = ""
                        End If
                    End If

                    ' Only credit postings are written. Each uses the most recent Veznyzauct, so a
                    ' debit posting must come earlier in KontaciePreTlac for the counter-account
                    ' to be filled.
                    If CDec(oKontacia.Dal) <> 0 Then
                        fileVP.WriteLine(Veznyzauct & ";" & Stredisko & ";" & Ucet1 & ";" & Stredisko & ";" & Castka & ";" & KodDPH2 & ";IC:" & NazovEXPVP & "/Text:Príjem dennej tržby " & MenoOrganizacie & ";" & Zaklad & ";" & Ucet2 & ";" & KodDPH & ";17;" & DatumText)

                        ' The extra reduced-rate line is written right after its main line, and
                        ' clearing both fields keeps it from repeating on later postings.
                        If KodDPH4 <> "" And VeznyucetDPH2 <> "" Then
                            fileVP.WriteLine(Veznyzauct & ";" & Stredisko & ";" & VeznyucetDPH2 & ";" & Stredisko & ";" & zakla4 & ";" & KodDPH4 & ";IC:" & NazovEXPVP & "/Text:Príjem dennej tržby " & MenoOrganizacie & ";" & DPHB2 & ";" & zakla & ";" & KodDPH & ";17;" & DatumText)
                            KodDPH4 = ""
                            VeznyucetDPH2 = ""
                        End If
                    End If
                Next

                fileVP.Dispose()
                fileVP.Close()

                Dim bankovySystem As String = ""
                ' Payment lines are not VAT lines, so the shared fields are reset to the centre
                ' number, code N and zero amounts before the payment file is written.
                Stredisko = Cieslo
                KodDPH2 = "N"
                KodDPH = ";;;;;;;;"
                Ucet2 = "0,00"
                Zaklad = "0,00"

                If oDoklad.OrganizaciaNazov.Contains(uow.AplikaciaData.Nastavenia.GlobalOasis.ZatazenkaDKP2) Then
                    NazovEXPDL = "du32" & oDoklad.Datum.Year.ToString.Substring(2, 2) & Cieslo & ObdobieClass.Substring(DvojbodkaDL - 4, 4) & ".csv"
                Else
                    NazovEXPDL = "du36" & oDoklad.Datum.Year.ToString.Substring(2, 2) & Cieslo & ObdobieClass.Substring(DvojbodkaDL - 4, 4) & ".csv"
                End If

                Dim vystupDL = New System.IO.FileInfo(System.IO.Path.Combine(CestaIN, NazovEXPDL))
                Dim fileDL = New System.IO.StreamWriter(vystupDL.Open(IO.FileMode.Create), System.Text.Encoding.GetEncoding(1250))


                ' Each payment (úhrada) becomes one line with the payment account and the posting
                ' counter-account in swapped positions compared with the posting file.
                For Each oSaldo As tSaldoPol In oDoklad.Uhrady.Cast(Of tSaldoPol)()
                    Ucet1 = If(oSaldo.Ucet IsNot Nothing, oSaldo.Ucet.Ucet, "????")
                    DatumText = oSaldo.Datum.Date
                    Castka = oSaldo.Uhrada

                    bankovySystem = oSaldo.DruhPlatidla
                    ' Of these cases, only cash changes the written line, by replacing the
                    ' payment's account with the configured cash account Ucet.
                    Select Case oSaldo.DruhPlatidla
                        Case eDruhPlatidla.Hotovost
                            bankovySystem = "Hotovosť"
                            Ucet1 = Ucet

                        Case eDruhPlatidla.PlatobnaKarta
                            bankovySystem = "Platobná karta"

                        Case eDruhPlatidla.Gastrolistok
                            bankovySystem = "Gastrolístok"

                        Case eDruhPlatidla.Kupon
                            bankovySystem = "Kupón"

                        Case eDruhPlatidla.Poukazka
                            bankovySystem = "Poukážka"
                    End Select

                    fileDL.WriteLine(Ucet1 & ";" & Stredisko & ";" & Veznyzauct & ";" & Stredisko & ";" & Castka & ";" & KodDPH2 & ";IC:" & NazovEXPDL & "/Text:Príjem dennej tržby " & MenoOrganizacie & ";" & Zaklad & ";" & Ucet2 & ";" & KodDPH & ";17;" & DatumText)
                Next

                fileDL.Dispose()
                fileDL.Close()

                ' Setting EdiExpImp keeps the document out of the unattended query next time. The
                ' commit runs with AplikacnaLogikaVypnuta set, which is cleared again afterwards.
                oDoklad.EdiExpImp = True
                oDoklad.AplikacnaLogikaVypnuta = True
                uow.CommitChanges()
                oDoklad.AplikacnaLogikaVypnuta = False
                ' Counts processed documents; this count is the number reported to the user or the
                ' log.
                Cislo += 1
            Next

            If Pres Then
                panel.RefreshGrid()
                panel.Cursor = Cursors.Default
                Info.Vystraha("Export do " & CestaIN & ". Súborov:" & Cislo.ToString())
            Else
                LogPrikazovehoRiadka.Info($"Počet faktúr spracovaných pri exporte Dobrota: {Cislo}.")
            End If

        End Sub

        '-----------------------------------------------------------------------------------
#Region " SDS "


        ''' <summary>
        ''' Exports the selected invoices to XML in the configured SDS folder. If no folder is set,
        ''' it only shows which setting to fill in.
        ''' </summary>
        Private Sub SDS_GenerovanieXML()
            Dim vSDSAdresar = ADE.Nastavenia.GlobalOasis.SDSAdresar

            If vSDSAdresar.IsEmpty Then
                Info.Oznam("Systém - Nastavenie - Oasis - SDS - Adresár pre uloženie súboru")
                Exit Sub
            End If

            Dim oZoznam As Fw.Data.XPCollectionSun

            oZoznam = DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, True)
            If oZoznam Is Nothing Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            Try
                ' DirectoryInfo turns the setting into a full path before the exporter gets it.
                Dim targetdir As New System.IO.DirectoryInfo(vSDSAdresar)
                Dim export As New ExportToXmlSDS(oAplikaciaData, targetdir.FullName)
                ' Calls run in a fixed order: set the source collection, build the XML, open the
                ' target XML, then move the result into the target folder.
                export.SetSourceObject(oZoznam)
                export.VytvorXML()
                export.otvorTargetXml()
                export.PrelozDoCielovehoAdresare(True)

            Catch ex As Exception
                Throw
            Finally
                ' The cursor is restored even when the export throws, and the exception still
                ' reaches the caller.
                Me.Cursor = Cursors.Default
            End Try

        End Sub

        Private Sub BarButtonItemSDS_GenerovanieXML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSDS_GenerovanieXML.ItemClick
            SDS_GenerovanieXML()
        End Sub

#End Region ' SDS 

#Region " Vykonanie hromadnej zmeny "

        Public Overrides Sub HromadnaZmena()
            ' Opens the bulk change dialog modally for this panel.
            Dim zmena = New HromadnaZmenaDoklad(Me)
            zmena.ShowDialog()
        End Sub

#End Region ' Vykonanie hromadnej zmeny 


#Region " Kuriér- 123 kurier" 'ŠPECIFIKÁCIE KURIER
        Private Sub BarButtonItem123PocetBalikovCZ_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem123PocetBalikovCZ.ItemClick
            NastavPocetBalikov(False)
        End Sub


        Private Sub BarButtonItemGenerovanie123CZ_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovanie123CZ.ItemClick
            Kurier123_API_Generovanie(True)
        End Sub

        ''' <summary>
        ''' Same as the summary handler at the top except that True is passed as the third
        ''' constructor argument.
        ''' </summary>
        Private Sub BarButtonItem123sumarCZ_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem123sumarCZ.ItemClick
            Dim oZoznam As Fw.Data.XPCollectionSun

            oZoznam = DajOznacene("Výber dokladov pre sumárne PDF prepravy", "Vybrať")
            If oZoznam Is Nothing Then Exit Sub

            With New Generovanie123kurier(oAplikaciaData, oZoznam.Cast(Of tDokladVE).ToList(), True)
                .SumarnyPrehlad()
            End With
        End Sub

#End Region ' Kuriér- 123 kurier

#Region "Export dát Pohoda - DL, VP"
        Private Sub BarButtonItemExportPohodaDLvp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportPohodaDLvp.ItemClick
            ' Delegates to ExportPohodaaDLvp.
            ExportPohodaaDLvp()
        End Sub

#End Region ' Export dát Pohoda - DL, VP

#Region "Vytvorit faktúru do dokumentu PDF z Objednavky pre Pelvino CZ"

        Private Sub BarButtonItemVytvoritFANaPelvinoCZ_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytvoritFANaPelvinoCZ.ItemClick
            ' The partner invoice is generated only when the Pelvino flag is set in the shared
            ' application data.
            If ADE.SpolocneAppDataSelneRix.Pelvino Then GenerujDokladPrePelvinoCZ()
        End Sub
#End Region

#Region "Generuj Cestovala Faktura z objednavky pre Pelvino CZ"
        ''' <summary>
        ''' Checks each selected document and generates a Pelvino CZ document only for virtual
        ''' documents that have none yet (empty GeneratorFaOid). Each outcome is collected in a
        ''' result list shown at the end.
        ''' </summary>
        Private Sub GenerujDokladPrePelvinoCZ()
            Dim cCisloFa As String
            Dim cColIconName = "Generovanie dokladov pre Pelvino CZ"
            Dim Doklady = DajOznaceneDoklady(cColIconName, "Generovať")

            If Doklady IsNot Nothing Then
                'Prepneme zobrazovania oken:
                Dim NaSlovo = "Zoznam skontrolovaných dokladov:"
                Info.OknoList.ShowInTaskbar = True
                Application.DoEvents()
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' Opens the shared result list with its title and caption before the loop adds
                ' rows; the list is shown by ListShowDialog after the loop.
                Info.ListInicializacia(cColIconName, NaSlovo, True, Integer.MinValue, Integer.MaxValue)

                Info.OknoList.StartPosition = FormStartPosition.CenterScreen
                Info.OknoList.ShowInTaskbar = True

                Application.DoEvents()

                For Each oDokladFS As tDokladVE In Doklady
                    ' Result rows identify a document by CisloFa when FA is set, otherwise by
                    ' Cislo.
                    If oDokladFS.FA Then
                        cCisloFa = oDokladFS.CisloFa
                    Else
                        cCisloFa = oDokladFS.Cislo
                    End If

                    ' Non-virtual documents get a critical row and documents already generated get
                    ' a warning; neither is generated again.
                    If Not oDokladFS.Typ.VirtualnyDoklad Then
                        'CHYBA: doklad sa žiada vytvoriť z nevirtuálneho dokladu
                        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, $"Doklad {cCisloFa}: nie je virtuálny doklad, doklad na Pelvino CZ nebol vygenerovaný.", String.Empty)
                    ElseIf oDokladFS.GeneratorFaOid.IsNotEmpty Then
                        'Info: tento virtuálny doklad už má vygenerovaný doklad
                        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning, $"Pre doklad {cCisloFa} už bol vygenerovaný doklad na Pelvino CZ s číslom: {oDokladFS.ObdobieZapozicky}.", String.Empty)
                    Else
                        'Generuj CestoFakturu -- 

                        GenerujDokladPelvinoCZ(oDokladFS)

                        ' The number reported for the new document is read from ObdobieZapozicky
                        ' after generation.
                        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, $"Pre doklad {cCisloFa} bol vygenerovaný doklad na Pelvino CZ s číslom: {oDokladFS.ObdobieZapozicky}.", String.Empty)
                    End If

                    ' Each selected document is saved and committed, whichever branch it took.
                    oDokladFS.SaveAndCommit()
                Next

                RefreshGrid()

                'Vratime naspat vykreslovania oken:
                Info.ListShowDialog(False)
                ' Cursor is restored only after the result list dialog is shown.
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        End Sub
#End Region ' Generuj CestovalaFaktura z objednavky pre Pelvino CZ

    End Class

End Namespace

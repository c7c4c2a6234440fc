Imports ObneDor.FiscalModul.ElcomComm.Paragon

Namespace ElcomComm
Partial Public Class FM

#Region " Premenne / Konstanty "
    ''' <summary>
    ''' Pause in milliseconds between progress checks while PrintReport waits for the device.
    ''' </summary>
    Private Const ThreadSleepObtainProcess As Integer = 1000

    ''' <summary>
    ''' Firmware level from which SetVatTable writes entries 5 and 6, the zero-rate entries for
    ''' groups 3 and 5.
    ''' </summary>
    Private Const constFirmware_UhradyFa As Double = 3.072

#End Region

#Region " 1 - Priehodné funkcie "
    ''' <summary>
    ''' Funkcia ulozi posledny doklad na disk (odtlaceny alebo naposledy vytlaceny)
    ''' </summary>
    ''' <param name="p_TypZurnalu"></param>
    ''' <param name="Rok"></param>
    ''' <param name="Mesiac"></param>
    ''' <param name="Den"></param>
    ''' <param name="CisloParagon"></param>
    ''' <param name="CisloDU"></param>
    ''' <param name="TypDokladu"></param>
    ''' <returns>True-ak sa podarilo, inak vrati false.</returns>
    ''' <remarks>Ak naposledny doklad je 23 ulozi do 
    ''' cesta+"Printer\2003\04\16\0023.txt" to iste plati pre binarny zapis kde pripona je ".bin"</remarks>
    Private Function UlozPoslednyDokladNaDisk(ByVal p_TypZurnalu As eZurnalTyp, ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal CisloParagon As Integer, ByVal CisloDU As Integer, ByVal TypDokladu As eDokladTyp) As Boolean

        Dim ZurnalRiadky_Start = 0
        Dim ZurnalRiadky_End = 0

        Dim Chyba As Boolean = False
        Dim ZurnalContent As String = ""

        Dim subor As System.IO.FileInfo

        Dim OutputContent As String = ""


        Select Case p_TypZurnalu
            Case eZurnalTyp.Text
                ' Both values must be non-empty, otherwise nothing is read or written.
                If String.IsNullOrEmpty(UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred) Or _
                    String.IsNullOrEmpty(UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo) Then Return False

                Try
                    ' A non-numeric value sets Chyba. The path is still built, and the function
                    ' returns False at the check after the Select.
                    ZurnalRiadky_Start = Convert.ToInt32(UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
                    ZurnalRiadky_End = Convert.ToInt32(UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)
                Catch ex As Exception
                    Chyba = True
                End Try

                Select Case TypDokladu

                    Case eDokladTyp.Paragon
                        subor = New System.IO.FileInfo(String.Format("{0}Printer\{1:0000}\{2:00}\{3:00}\{4:0000}.txt", CestaHDD, Rok, Mesiac, Den, CisloParagon))

                    Case eDokladTyp.DennaUzavierka
                        ' Day closings go straight into the year folder and are named by closing
                        ' number, for example DU_0012.txt for closing 12.
                        subor = New System.IO.FileInfo(String.Format("{0}Printer\{1:0000}\DU_{2:0000}.txt", CestaHDD, Rok, CisloDU))

                    Case Else
                        subor = New System.IO.FileInfo(String.Format("{0}Printer\{1:0000}\ERROR_TXT_{2:0000}_{3:0000}.txt", CestaHDD, Rok, CisloParagon, CisloDU))

                End Select


            Case eZurnalTyp.Binary


                If String.IsNullOrEmpty(UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred) Or _
                    String.IsNullOrEmpty(UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo) Then Return False

                Try
                    ZurnalRiadky_Start = Convert.ToInt32(UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred)
                    ZurnalRiadky_End = Convert.ToInt32(UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo)
                Catch ex As Exception
                    Chyba = True
                End Try

                Select Case TypDokladu

                    Case eDokladTyp.Paragon
                        ' Binary journal files are grouped in folders by CisloDU, not by date.
                        ' Both numbers are padded to four digits.
                        subor = New System.IO.FileInfo(String.Format("{0}Journal\{1:0000}\{2:0000}.bin", CestaHDD, CisloDU, CisloParagon))
                    Case Else
                        subor = New System.IO.FileInfo(String.Format("{0}Journal\ERROR_{1:0000}_{2:0000}.bin", CestaHDD, CisloDU, CisloParagon))

                End Select


            Case Else

                Return False

        End Select
        If Chyba Then Return False


        If Not GetJournalLines(p_TypZurnalu, ZurnalRiadky_Start + 1, ZurnalRiadky_End - ZurnalRiadky_Start, ZurnalContent) Then Return False

        'Ak zapisuje blocek do celkoveho SUMARNEHO csv suboru (vsetkych paragonov)
        If ProcessedJournal_Csv AndAlso p_TypZurnalu = eZurnalTyp.Binary And TypDokladu = eDokladTyp.Paragon Then

            CSVPridajBlocek(ZurnalContent)

        End If

        If (p_TypZurnalu = eZurnalTyp.Text And ProcessedJournal_Txt) Or (p_TypZurnalu = eZurnalTyp.Binary And ProcessedJournal_Bin) Then

            Chyba = False
            ' subor is set at this point, because every path that reaches here went through one of
            ' the branches above that assign it.
            If Not My.Computer.FileSystem.DirectoryExists(subor.DirectoryName) Then

                Try
                    My.Computer.FileSystem.CreateDirectory(subor.DirectoryName)
                Catch ex As Exception
                    Chyba = True
                End Try

                If Chyba Then Return False

            End If

            ' The content ends with Chr(0), so the split gives a last empty element and the file
            ' ends with an extra empty line. "a" Chr(0) "b" Chr(0) becomes "a", "b" and "", each
            ' followed by CRLF.
            Dim splitres() As String = ZurnalContent.Split(Chr(0))
            For Each vyres In splitres

                OutputContent = OutputContent & vyres.Replace(Chr(0), "") & vbCrLf

            Next

            Return StrToFile(OutputContent, subor.FullName, True)

        Else
            ' When file output is switched off for this journal, the call counts as success.
            Return True

        End If

    End Function


    Private Sub NacitajDPH()

        Dim p_HodnotaDPH As String = ""
        Dim p_Skupina As String = ""

        If Me.GetVatEntries(1, p_HodnotaDPH, p_Skupina) Then

            ' An unknown group code comes back from GetVatEntries as an empty string, so it is
            ' accepted here like FP_VF_NORMAL. If the read fails, _DPH_A keeps its previous value
            ' and no message is shown.
            If p_Skupina.Equals("FP_VF_NORMAL") Or String.IsNullOrEmpty(p_Skupina) Then

                Me._DPH_A = Val(p_HodnotaDPH)

            Else

                MBx("Nie je možné načítať nastavenie DPH z " & Nazov & "!", "Skupina 1.", "")

            End If

        End If

        p_HodnotaDPH = ""
        p_Skupina = ""

        If Me.GetVatEntries(2, p_HodnotaDPH, p_Skupina) Then

            If p_Skupina.Equals("FP_VF_NORMAL") Or String.IsNullOrEmpty(p_Skupina) Then

                Me._DPH_B = Val(p_HodnotaDPH)

            Else

                MBx("Nie je možné načítať nastavenie DPH z " & Nazov & "!", "Skupina 2.", "")

            End If

        End If

        p_HodnotaDPH = ""
        p_Skupina = ""

        If Me.GetVatEntries(3, p_HodnotaDPH, p_Skupina) Then

            If p_Skupina.Equals("FP_VF_NORMAL") Or String.IsNullOrEmpty(p_Skupina) Then

                Me._DPH_C = Val(p_HodnotaDPH)

            Else

                MBx("Nie je možné načítať nastavenie DPH z " & Nazov & "!", "Skupina 3.", "")

            End If

        End If

        p_HodnotaDPH = ""
        p_Skupina = ""

        If Me.GetVatEntries(4, p_HodnotaDPH, p_Skupina) Then
            If p_Skupina.Equals("FP_VF_NORMAL") Or String.IsNullOrEmpty(p_Skupina) Then
                ' Entry 4 is only checked: a non-zero rate shows a message, but nothing is stored
                ' or changed.
                If Val(p_HodnotaDPH) <> 0 Then MBx("Nie je možné načítať nastavenie DPH z " & Nazov & "!", "Skupina 4 musí byť rovná nule.", "")
            End If
        End If

    End Sub

    Private Function TestPouzitiaVratneObaly() As Boolean

        Dim p_Navrat As Boolean = False

        Dim p_HodnotaDPH As String = ""
        Dim p_Skupina As String = ""

        If Me.GetVatEntries(5, p_HodnotaDPH, p_Skupina) Then

            ' True only when entry 5 reads successfully, its group is the container group or
            ' unknown, and its rate is zero, as SetVatTable writes it.
            If p_Skupina.Equals("FP_VF_CONTAINER") Or String.IsNullOrEmpty(p_Skupina) Then
                If Val(p_HodnotaDPH) = 0 Then
                    p_Navrat = True
                End If
            End If

        End If

        Return p_Navrat
    End Function

    Private Function TestPouzitiaUhradaFa() As Boolean
        Dim p_Navrat As Boolean = False

        Dim p_HodnotaDPH As String = ""
        Dim p_Skupina As String = ""

        If Me.GetVatEntries(6, p_HodnotaDPH, p_Skupina) Then

            ' Same check for entry 6 with the simplified invoice group; SetVatTable writes this
            ' entry with rate 0.
            If p_Skupina.Equals("FP_VF_SIMPINVOICE") Or String.IsNullOrEmpty(p_Skupina) Then
                If Val(p_HodnotaDPH) = 0 Then
                    p_Navrat = True
                End If
            End If

        End If

        Return p_Navrat
    End Function


    Private Sub ZapisErrorLog(ByVal Prikaz As String, ByVal Code As String, ByVal Chyba As String)
        Dim Content As String = ""

        Content &= String.Format("{0}{1}", Now.ToString, vbCrLf)
        Content &= String.Format("Verzia: {0} ({1}), Firmware: {2}{3}", Verzia, VerziaDatum, Me.Firmware, vbCrLf)

        Content &= String.Format("Príkaz: {0}{1}", Prikaz, vbCrLf)

        Content &= String.Format("Kód   : {0}{1}", Code, vbCrLf)
        ' Chyba must be at least two characters long, because Substring(2) drops the first two and
        ' throws on anything shorter.
        Content &= String.Format("Chyba : {0}{1}", Chyba.Substring(2), vbCrLf)

        Content &= String.Format("------{0}", vbCrLf)

        StrToFile(Content, System.IO.Path.Combine(CestaHDD, "error.log"), True)
    End Sub


#End Region

#Region " 2 - Pomocné (interné) funkcie "

    ' Identita.

    ''' <summary>
    ''' Vytvorí unikátne ID o dĺžke 16 znakov.
    ''' </summary>
    ''' <returns>Vygenerované ID</returns>
    ''' <remarks>Kvôli kompatibilite: !Nenahrádzať vrátene medzier a ostatných konverzií inými metódami.</remarks>
    Private Function VratUnikatneID16() As String

        ' Each value is repeated three times before filtering so that at least six characters are
        ' likely to remain. If fewer remain, Left returns them all and the ID is shorter than 16.
        ' Six plus six plus four gives the 16 characters.
        Dim Guid As String = Left(IbaPismena(String.Format("{0}{0}{0}", System.Guid.NewGuid())).ToUpper, 6)
        Dim RndPath As String = Left(IbaPismena(String.Format("{0}{0}{0}", System.IO.Path.GetRandomFileName)).ToUpper, 6)

        Dim Nahodny As String = ""
        For i As Integer = 1 To 4
            Nahodny &= VratNahodnePismeno()
        Next

        Return String.Format("{0}{1}{2}", Guid, RndPath, Nahodny)
    End Function

    Private Function VratNahodnePismeno() As String
        Randomize()
        ' Rnd() * 25 lies between 0 and 25, and CInt rounds it, giving codes 65 to 90, the letters
        ' A to Z.
        Return Chr(CInt(Rnd() * 25) + 65)
    End Function

#End Region

#Region " 3 - Priehodné (verejné) funkcie "

#Region " Dátum a Čas "

    ''' <summary>
    ''' Získa dátum a čas z rozhrania elektronickej registračnej pokladne (ERP).
    ''' </summary>
    ''' <param name="p_TypDatumu">[in] Druh dátuma ktorý požadujeme.</param>
    ''' <param name="p_Datum">[out] Dátum a čas.</param>
    ''' <returns>True-ak sa podarilo, inak vrati false.</returns>
    ''' <remarks>Ak pre daný druh pokladne nie je možné vrátiť požadovaný dátum, vráti hodnotu "Date.MinValue".</remarks>
    Private Function GetDate(ByVal p_TypDatumu As eDatumTyp, ByRef p_Datum As DateTime) As Boolean

        Dim p_Typ As Byte
        Dim Cas As DateTime

        ' Device code 5 is not used here; any other date type reads the current date (4).
        Select Case p_TypDatumu
            Case eDatumTyp.Fiskalizacia
                p_Typ = 1
            Case eDatumTyp.PoslednaDU
                p_Typ = 2
            Case eDatumTyp.PoslednyMasterReset
                p_Typ = 3
            Case eDatumTyp.Aktualny
                p_Typ = 4
            Case eDatumTyp.ZaciatokObchodnehoDna
                p_Typ = 6
            Case Else
                p_Typ = 4
        End Select

        ' Any non-zero result is failure, and p_Datum is then set to Date.MinValue.
        If Me.GetDateTime(p_Typ, Cas) <> 0 Then

            p_Datum = Date.MinValue
            Return False

        Else

            p_Datum = Cas
            Return True

        End If

    End Function

    ''' <summary>
    ''' Nastaví dátum a čas v rozhraní elektronickej registračnej pokladne (ERP).
    ''' </summary>
    ''' <param name="p_DatumCas">[in] Dátum a čas.</param>
    ''' <returns>True-ak sa podarilo, inak vrati false.</returns>
    ''' <remarks></remarks>
    Private Function SetDate(ByVal p_DatumCas As DateTime) As Boolean
        ' A True result from SetDateTime is treated as failure, as with the other device calls in
        ' this class.
        If Me.SetDateTime(p_DatumCas) Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

#Region " Fiskálny blok "

    Private Function PrintFiscalReceipt(ByVal XML As String) As Boolean

        'Ak je definovana cesta k logu na pozadi tlace, zapne sa tlac log-a
        TlaceneLogoZapnut()

        Dim p_Navrat As Boolean = True

        'Ak je definovana cesta k logu na pozadi tlace, vypne sa tlac log-a
        TlaceneLogoVypnut()

        Return p_Navrat

    End Function

    ''' <summary>
    ''' Vytlačí fiskálny blok (paragón, faktúru).
    ''' </summary>
    ''' <param name="p_IdFa">Identifikátor pre fa.</param>
    ''' <param name="p_Hlavicka">Text hlavičky.</param>
    ''' <param name="p_Pata">Text päty.</param>
    ''' <param name="p_Predavac">Meno predávajúceho resp. pokladníka.</param>
    ''' <param name="p_SumaPlatby">Suma platby v hotovosti. Ak je viac ako cena blokú, predpokladá sa že zvyšok je vrátne peniaze (vráti peniaze).</param>
    ''' <param name="p_SposobPlatby">Sposob platby</param>
    ''' <returns>True-ak sa podarilo, inak vrati false.</returns>
    ''' <remarks></remarks>
    Private Function PrintFiscalReceipt(ByVal p_IdFa As String, ByVal p_Hlavicka As String, ByVal p_Pata As String, ByVal p_Predavac As String, ByVal p_SumaPlatby As Double, ByVal p_SposobPlatby As String) As Boolean

        Dim p_Navrat As Boolean = True


        Dim p_NazovPolozky As String
        Dim p_CenaPolozky As Decimal
        Dim p_MnozstvoPolozky As Decimal
        Dim p_JednotkovaCenaPolozky As String
        Dim p_JednotkovaCenaPolozkaDeci As Decimal
        Dim p_NazovMnozstvaPolozky As String

        ' This is declared outside the loop, so an item whose SadzbaDPH matches no case keeps the
        ' code of the previous item. Only the first item falls back to "4".
        Dim p_SadzbaDPH As String = "4"

        Dim p_PoradoveCisloPlatby As Integer = 1

        'Ak je definovana cesta k logu na pozadi tlace, zapne sa tlac log-a
        TlaceneLogoZapnut()

        ' Začiatok blokú (parametre : Číslo faktúry).
        If Me.BeginSaleReceipt(p_IdFa) Then Return False

        ' Text hlavičky (Textový riadok).
        If Not Me.PridajTextoveRiadky(p_Hlavicka) Then Return False

        ' Oddeľovač : Začiatok položiek (Parametre : 4 = Začiatok).
        If Me.PrintRecMessage(4, "") Then Return False

        'Polozky z paragonu
        For Each p_Polozka In Me.Paragon.Obsah

            p_NazovPolozky = IbaPovoleneZnaky(p_Polozka.Nazov)
            If p_NazovPolozky.Length > Me.SirkaTlace Then p_NazovPolozky = Left(p_NazovPolozky, Me.SirkaTlace)

            p_CenaPolozky = p_Polozka.Cena
            p_MnozstvoPolozky = p_Polozka.Mnozstvo
            p_JednotkovaCenaPolozky = Ostatne.Num2Str(p_Polozka.JednotkovaCena, 2, 4)
            p_JednotkovaCenaPolozkaDeci = p_Polozka.JednotkovaCena
            p_NazovMnozstvaPolozky = Ostatne.IbaPovoleneZnaky(p_Polozka.NazovMnozstva)
            If p_NazovMnozstvaPolozky.Length > 0 Then
                ' A unit name that starts with a digit is dropped when the formatted unit price
                ' contains a dot. Whatever remains is cut to three characters.
                If Char.IsDigit(Convert.ToChar(Left(p_NazovMnozstvaPolozky, 1))) And p_JednotkovaCenaPolozky.Contains(".") Then p_NazovMnozstvaPolozky = ""
            End If
            p_NazovMnozstvaPolozky = Left(p_NazovMnozstvaPolozky, 3)

            ' These codes are the VAT table entry numbers written by SetVatTable. A, B and C go to
            ' entries 1 to 3, "0" goes to the zero-rate entry 4 and "5" goes to entry 5.
            Select Case p_Polozka.SadzbaDPH
                Case "A"
                    p_SadzbaDPH = "1"
                Case "B"
                    p_SadzbaDPH = "2"
                Case "C"
                    p_SadzbaDPH = "3"
                Case "0"
                    p_SadzbaDPH = "4"
                Case "5"
                    p_SadzbaDPH = "5"
            End Select

            Select Case p_Polozka.Typ

                Case ePolozkaTyp.Normalna
                    'Polozka fiskalneho bloku - predaj
                    If Me.SaleItem(1, p_NazovPolozky, p_CenaPolozky, p_MnozstvoPolozky, p_SadzbaDPH, p_JednotkovaCenaPolozkaDeci, p_NazovMnozstvaPolozky, "", "") Then Return False
                Case ePolozkaTyp.Zlava
                    'Polozka fiskalneho bloku - zlava
                    If Me.ItemAdjust(1, p_NazovPolozky, p_CenaPolozky, p_SadzbaDPH, "", "") Then Return False
                Case ePolozkaTyp.Prirazka
                    'Polozka fiskalneho bloku - prirazka
                    If Me.ItemAdjust(2, p_NazovPolozky, p_CenaPolozky, p_SadzbaDPH, "", "") Then Return False
                Case ePolozkaTyp.Storno
                    'Polozka fiskalneho bloku - storno poloz.
                    If Me.SaleItem(3, p_NazovPolozky, p_CenaPolozky, p_MnozstvoPolozky, p_SadzbaDPH, p_JednotkovaCenaPolozkaDeci, p_NazovMnozstvaPolozky, "", "") Then Return False
                Case ePolozkaTyp.VratnyObal
                    'Polozka fiskalneho bloku - vratny obal
                    If Me.SaleItem(3, p_NazovPolozky, p_CenaPolozky, p_MnozstvoPolozky, p_SadzbaDPH, p_JednotkovaCenaPolozkaDeci, p_NazovMnozstvaPolozky, "", "") Then Return False
                Case ePolozkaTyp.OpravaPriBlokovani
                    'Polozka fiskalneho bloku - oprava pri blokovani
                    If Me.SaleItem(2, p_NazovPolozky, p_CenaPolozky, p_MnozstvoPolozky, p_SadzbaDPH, p_JednotkovaCenaPolozkaDeci, p_NazovMnozstvaPolozky, "", "") Then Return False
                Case ePolozkaTyp.Zaporna
                    'Polozka fiskalneho bloku - uprava
                    If Me.ItemAdjust(1, p_NazovPolozky, p_CenaPolozky, p_SadzbaDPH, "", "") Then Return False
                Case ePolozkaTyp.Poznamka
                    ' Text v rámci blokú (Textový riadok).
                    If Not Me.PridajTextoveRiadky(p_Polozka.Nazov) Then Return False

            End Select

            ' Text v rámci blokú (Textový riadok).
            If Not Me.PridajTextoveRiadky(p_Polozka.Poznamka) Then Return False

        Next p_Polozka

        ' Platba.

        If p_SumaPlatby > 0 And p_SumaPlatby >= Me.Paragon.SumaCelkom Then

            If Me.Payment(Me.Paragon.SumaCelkom, p_SumaPlatby, p_PoradoveCisloPlatby, p_SposobPlatby, "", "") Then Return False

        Else

            If Me.Payment(Me.Paragon.SumaCelkom, Me.Paragon.SumaCelkom, p_PoradoveCisloPlatby, p_SposobPlatby, "", "") Then Return False

        End If

        'Meno predavajuceho
        Dim p_MenoPredavajuceho As String = Ostatne.IbaPovoleneZnaky(p_Predavac)

        'Text pod fiskalnym poklazkom u predavajuceho
        If Not String.IsNullOrEmpty(p_MenoPredavajuceho.Trim) Then If Me.PrintRecMessage(2, p_MenoPredavajuceho) Then Return False


        ' Text päty (Textový riadok).
        If Not Me.PridajTextoveRiadky(p_Pata) Then Return False
        ' Koniec blokú (pre normálny papier odstrihávame).
        If Me.EndFiscalReceipt(True) Then Return False

        'Ak je definovana cesta k logu na pozadi tlace, vypne sa tlac log-a
        TlaceneLogoVypnut()

        Return p_Navrat

    End Function

    ''' <summary>
    ''' Pridá pole textových riadkov pomocou PrintRecMessage_2StanicaText.
    ''' </summary>
    ''' <param name="pText">Text môže obsahovať riadkovanie.</param>
    ''' <returns>True - ak sa podarilo pridať všetky textové riadky.</returns>
    ''' <remarks></remarks>
    Private Function PridajTextoveRiadky(ByVal pText As String) As Boolean

        ' pText must not be Nothing, because Trim is called on it before any check.
        pText = pText.Trim()

        If String.IsNullOrEmpty(pText) Then Return True ' Ignorujeme prázdne kupóny.

        Dim vRiadok As String

        ' Ešte pridáme možnosť použiť aj riadkovanie.
        For Each vRiadok In pText.Split(Chr(13))

            vRiadok = vRiadok.Replace(Chr(10), "")
            vRiadok = Ostatne.IbaPovoleneZnaky(vRiadok)
            If vRiadok.Length > Me.SirkaTlace Then vRiadok = Left(vRiadok, Me.SirkaTlace)
            If Not String.IsNullOrEmpty(vRiadok.Trim()) Then If Me.PrintRecMessage(2, vRiadok) Then Return False

        Next vRiadok

        Return True
    End Function

    ''' <summary>
    ''' Najde zaciatok a koniec bloku v zurnale
    ''' </summary>
    ''' <param name="p_Rok">[in] Rok paragona.</param>
    ''' <param name="p_Mesiac">[in] Mesiac paragona.</param>
    ''' <param name="p_Den">[in] Den paragona.</param>
    ''' <param name="p_Cislo">[in] Cislo paragona.</param>
    ''' <param name="p_OdRiadku">[out] Prvy riadok bloku.</param>
    ''' <param name="p_PoRiadok">[out] Posledny riadok bloku.</param>
    Private Function RetrieveRecBoundary(ByVal p_Rok As Integer, ByVal p_Mesiac As Integer, ByVal p_Den As Integer, ByVal p_Cislo As Integer, ByRef p_OdRiadku As String, ByRef p_PoRiadok As String) As Boolean


        Dim p_JournalType As Integer = 1
        Dim p_QueryType As Integer = 3

        Dim p_Start As Integer = -1
        Dim p_End As Integer = -1

        ' Day range strings are ddMMyyyy followed by 0000 and 2400, while PrintReport uses 2359 as
        ' the end instead.
        Dim p_ZaciatokDna As String = String.Format("{0:00}{1:00}{2:0000}0000", p_Den, p_Mesiac, p_Rok)
        Dim p_KoniecDna As String = String.Format("{0:00}{1:00}{2:0000}2400", p_Den, p_Mesiac, p_Rok)

        If Me.Journal_RetrieveRecBoundary(p_JournalType, p_QueryType, p_ZaciatokDna, p_KoniecDna, p_Cislo, p_Start, p_End) Then Return False

        ' If the device leaves a value unset, the initial -1 is returned as the text "-1".
        p_OdRiadku = p_Start.ToString

        p_PoRiadok = p_End.ToString

        Return True

    End Function

    ''' <summary>
    ''' Z urceneho zurnalu vytlaci riadky od-do.
    ''' </summary>
    ''' <param name="p_OdRiadku">[in] Cislo prveho riadku.</param>
    ''' <param name="p_PoRiadok">[in] Riadok po ktory sa tlaci.</param>
    Private Function PrintJournalContent(ByVal p_OdRiadku As Integer, ByVal p_PoRiadok As Integer) As Boolean

        If Me.Journal_PrintJournalContent(p_OdRiadku, p_PoRiadok) Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Vráti počet riadkov v journaly
    ''' </summary>
    ''' <param name="p_Zurnal">[in] Zurnal od ktroreho chceme vratit pocet riadkov.</param>
    ''' <param name="p_Navrat">[out] Počet riadkov</param>
    Private Function GetJournalStorageInfoLineCount(ByVal p_Zurnal As eZurnalTyp, ByRef p_Navrat As String) As Boolean


        Dim p_JournalType As Integer
        Dim p_StorageBusinessDayCount As Integer = 0
        Dim p_StorageLineCount As Integer = 0

        If p_Zurnal = eZurnalTyp.Text Then

            p_JournalType = 1

        ElseIf p_Zurnal = eZurnalTyp.Binary Then

            p_JournalType = 2

        Else

            Return False

        End If

        If Me.GetJournalStorageInfo(p_JournalType, p_StorageBusinessDayCount, p_StorageLineCount) Then Return False

        p_Navrat = p_StorageLineCount.ToString

        Return True

    End Function

    ''' <summary>
    ''' Vráti počet obchných dní ktoré su prítomne v pokladni
    ''' </summary>
    ''' <param name="p_Zurnal">[in] Zurnal od ktroreho chceme vratit pocet obch dn.</param>
    ''' <param name="p_Navrat">[out] Počet obch dn</param>
    Private Function GetJournalStorageInfoBusinessDayCount(ByVal p_Zurnal As eZurnalTyp, ByRef p_Navrat As String) As Boolean

        Dim p_JournalType As Integer
        Dim p_StorageBusinessDayCount As Integer = 0
        Dim p_StorageLineCount As Integer = 0

        If p_Zurnal = eZurnalTyp.Text Then

            p_JournalType = 1

        ElseIf p_Zurnal = eZurnalTyp.Binary Then

            p_JournalType = 2

        Else

            Return False

        End If

        If Me.GetJournalStorageInfo(p_JournalType, p_StorageBusinessDayCount, p_StorageLineCount) Then Return False

        p_Navrat = p_StorageBusinessDayCount.ToString

        Return True

    End Function

    ''' <summary>
    ''' Vráti informáciu o obchodnom dni
    ''' </summary>
    ''' <param name="p_Zurnal">[in] Zurnal od ktroreho chceme vratit pocet riadkov.</param>
    ''' <param name="p_PoradoveCisloDna">[in] Poradové číslo chcného dňa</param>
    ''' <param name="p_StartLineNumber">[out] Začiatok obchodného dňa v rámci zúrnalu.</param>
    ''' <param name="p_EndLineNumber">[out] Koniec obchodného dňa v rámci zúrnalu.</param>
    Private Function GetBusinessDayJournalInfo(ByVal p_Zurnal As eZurnalTyp, ByVal p_PoradoveCisloDna As Integer, ByRef p_StartLineNumber As String, ByRef p_EndLineNumber As String) As Boolean

        Dim p_JournalType As Integer
        Dim p_BusinessDayType As Integer = 0
        Dim p_BusinessDayStartLine As Integer = 0
        Dim p_BusinessDayEndLine As Integer = 0
        Dim p_BusinessDayDate As String = String.Empty
        Dim p_BusinessDayIsComplete As Integer = 0


        If p_Zurnal = eZurnalTyp.Text Then

            p_JournalType = 1

        ElseIf p_Zurnal = eZurnalTyp.Binary Then

            p_JournalType = 2

        Else

            Return False

        End If

        If Me.GetBusinessDayJournalInfo(p_JournalType, p_PoradoveCisloDna, p_BusinessDayType, p_BusinessDayStartLine, p_BusinessDayEndLine, p_BusinessDayDate, p_BusinessDayIsComplete) Then Return False

        p_StartLineNumber = p_BusinessDayStartLine.ToString
        p_EndLineNumber = p_BusinessDayEndLine.ToString

        Return True

    End Function

    ''' <summary>
    ''' Vráti riadky z príslušného žurnálu
    ''' </summary>
    ''' <param name="p_Zurnal">[in] Zurnal od ktroreho chceme vratit pocet riadkov.</param>
    ''' <param name="p_OdRiadku">[in] Riadok od ktoreho chceme vratit obsah</param>
    ''' <param name="p_PocetRiadkov">[in] Pocet riadkov ktore chceme vratit.</param>
    ''' <param name="p_Navrat">[out] Obsah príslušných riadkov rozdelený znakom Chr(0)</param>
    Private Function GetJournalLines(ByVal p_Zurnal As eZurnalTyp, ByVal p_OdRiadku As Integer, ByVal p_PocetRiadkov As Integer, ByRef p_Navrat As String) As Boolean

        p_Navrat = String.Empty

        Dim p_JournalType As Integer

        If p_Zurnal = eZurnalTyp.Text Then

            p_JournalType = 1

        ElseIf p_Zurnal = eZurnalTyp.Binary Then

            p_JournalType = 2

        Else

            Return False

        End If

        Dim p_LineContent As String

        ' Reads p_PocetRiadkov lines starting at p_OdRiadku inclusive; a zero or negative count
        ' reads nothing.
        For p_Line As Integer = p_OdRiadku To (p_OdRiadku + p_PocetRiadkov) - 1

            p_LineContent = String.Empty

            ' A line that fails to read is skipped without error, so the function returns True
            ' whenever the journal type is valid.
            If Me.GetJournalLine(p_JournalType, p_Line, p_LineContent) = 0 Then

                If p_JournalType = 1 Then

                    ' Text journal lines lose their first two characters, so every line read from
                    ' journal 1 must be at least two characters long. Each line is followed by
                    ' Chr(0).
                    p_Navrat &= p_LineContent.Substring(2) & Chr(0)

                Else

                    p_Navrat &= p_LineContent & Chr(0)

                End If

            End If

        Next p_Line

        Return True

    End Function

#End Region

#Region " Denná uzávierka "

    ''' <summary>
    ''' Vytlačí X alebo Z zostavu.
    ''' </summary>
    ''' <param name="p_Typ">X alebo Z.</param>
    ''' <param name="p_Poznamka">Text.</param>
    ''' <returns>True - ak sa podarilo vytlačiť.</returns>
    ''' <remarks></remarks>
    Private Function PrintXZReport(ByVal p_Typ As String, ByVal p_Poznamka As String) As Boolean

        Dim p_Vytlacene As Boolean
        Dim p_Navrat As Boolean

        ' Any p_Typ other than "X" or "Z" leaves p_Navrat False, even when printing succeeded.
        If Me.PrintXZReport(p_Typ) = 0 Then p_Vytlacene = True

        If p_Vytlacene Then

            Select Case p_Typ
                Case "X"
                    p_Navrat = True ' Vo vyhovujúcom stave je jedno či je Z prekročená alebo nie.
                Case "Z"
                    ' A Z report counts as done only if the day is closed afterwards. DayOpened
                    ' returns True when the property cannot be read, so a failed read also makes
                    ' this False.
                    p_Navrat = Not Me.DayOpened() ' Ak pri Z je stav deň otvorený, tak sa niečo stalo.
            End Select

        End If

        ' Poznámku kvôli menšej chybovosti tlačíme ako negfiskálny blok.

        If p_Navrat And Not String.IsNullOrEmpty(p_Poznamka) Then

            ' The note is printed only after a successful report, and its own result does not
            ' change the return value.
            Me.PrintNonFiscalReceipt(p_Poznamka)

        End If

        Return p_Navrat
    End Function

#End Region

#Region " Reporty "

    ''' <summary>
    ''' Najde v dátach z pokladne časový úsek ktorý vyhovuje, a vytlačí pomocou funkcie PrintNonFiscalReceipt.
    ''' </summary>
    ''' <param name="p_DatumCasOd">Začiatok obdobia pre tlač.</param>
    ''' <param name="p_DatumCasDo">Koniec obdobia pre tlač.</param>
    ''' <param name="p_Podrobna"></param>
    ''' <param name="p_Poznamka"></param>
    ''' <returns></returns>
    ''' <remarks>poznamka sa tlaci ako negfisk text</remarks>
    Private Function PrintReport(ByVal p_DatumCasOd As DateTime, ByVal p_DatumCasDo As DateTime, ByVal p_Podrobna As Boolean, ByVal p_Poznamka As String) As Boolean

        Dim p_Navrat As Boolean = True

        ' Poznámku kvôli menšej chybovosti tlačíme ako negfiskálny blok.
        Dim p_TlacPoznamky As Boolean = True

        ' Tlač reportu.

        Dim p_DatumCasOd_String As String
        Dim p_DatumCasDo_String As String

        Dim p_PodrobnyReport As Integer
        Dim p_Priebeh As String

        ' Only the date parts are used, so the range always runs from 0000 on the first day to
        ' 2359 on the last.
        p_DatumCasOd_String = Format(p_DatumCasOd, "ddMMyyyy") & "0000"
        p_DatumCasDo_String = Format(p_DatumCasDo, "ddMMyyyy") & "2359"

        If p_Podrobna = True Then p_PodrobnyReport = 1 Else p_PodrobnyReport = 2

        If Me.PrintReport(2, p_PodrobnyReport, p_DatumCasOd_String, p_DatumCasDo_String) Then

            p_Navrat = False

        Else

            p_Navrat = True

        End If

        ' Čakanie kým sa neskončí tlač.

        If p_Navrat Then

            Do
                ' Preset to 100 before each call, so a successful call that does not change the
                ' value ends the wait. There is no time limit: the loop runs until GetProgress
                ' returns 0 together with 100.
                p_Priebeh = 100
                If Me.GetProgress(p_Priebeh) = 0 AndAlso p_Priebeh = 100 Then Exit Do
                System.Threading.Thread.Sleep(ThreadSleepObtainProcess)
            Loop

        End If

        ' Poznámku kvôli menšej chybovosti tlačíme ako negfiskálny blok.

        If p_Navrat And Not String.IsNullOrEmpty(p_Poznamka) Then

            ' Unlike in PrintXZReport, a failed note here makes the whole call return False.
            p_TlacPoznamky = Me.PrintNonFiscalReceipt(p_Poznamka)

        End If

        Return p_Navrat And p_TlacPoznamky
    End Function

#End Region

#Region " Negfiskálne bloky "

    ''' <summary>
    ''' Spracuje textové dáta bez formátovania.
    ''' </summary>
    ''' <param name="p_Text">Text.</param>
    ''' <param name="p_OdstrihnutPapier">Odstrihnúť papier?</param>
    ''' <returns>True - ak sa podarilo vytlačiť celý notfiskálny blok.</returns>
    ''' <remarks></remarks>
    Private Function PrintNonFiscalReceipt(ByVal p_Text As String, Optional ByVal p_OdstrihnutPapier As Boolean = True) As Boolean

        ' Začiatok negfiskálneho bloku.
        If Me.BeginNonFiscal() Then Return False

        ' Spracovanie textu.

        Dim p_Radok As String

        ' Spracujeme textové riadky.
        For Each p_Radok In p_Text.Split(Chr(13))

            ' Same line handling as PridajTextoveRiadky: CR splits lines, LF is removed, blank
            ' lines are dropped and long lines are cut to SirkaTlace.
            p_Radok = p_Radok.Replace(Chr(10), "")
            p_Radok = Ostatne.IbaPovoleneZnaky(p_Radok)
            If p_Radok.Length > Me.SirkaTlace Then p_Radok = Left(p_Radok, Me.SirkaTlace)
            If Not String.IsNullOrEmpty(p_Radok.Trim()) Then If Me.PrintNormal(p_Radok) Then Return False

        Next p_Radok

        ' Ukončenie negfiskálneho bloku.
        If Me.EndNonFiscal(p_OdstrihnutPapier) Then Return False

        Return True
    End Function

#End Region

    Private Function GetVatEntries(ByVal p_KtoraDPH As Integer, ByRef p_HodnotaDPH As String, ByRef p_Skupina As String) As Boolean

        ' Convert.ToByte throws for p_KtoraDPH values outside 0 to 255.
        Dim p_TypDPH As Byte = Convert.ToByte(p_KtoraDPH)
        Dim p_SkupinaDPH As Byte = 0 'fp_VF_NORMAL = 1, fp_VF_NONTAXABLE = 2, fp_VF_CONTAINER = 3, fp_VF_UNUSED = 4, fp_VF_SIMPINVOICE = 5
        Dim p_HodnotaDPH_Deci As Decimal = Nothing

        ' On failure, both outputs are left as the caller passed them.
        If Me.GetVatEntry(p_TypDPH, p_SkupinaDPH, p_HodnotaDPH_Deci) Then Return False

        Select Case p_SkupinaDPH
            Case 1
                p_Skupina = "FP_VF_NORMAL"
            Case 2
                p_Skupina = "FP_VF_NONTAXABLE"
            Case 3
                p_Skupina = "FP_VF_CONTAINER"
            Case 4
                p_Skupina = "FP_VF_UNUSED"
            Case 5
                p_Skupina = "FP_VF_SIMPINVOICE"
            Case Else
                p_Skupina = String.Empty
        End Select

        p_HodnotaDPH = p_HodnotaDPH_Deci.ToString

        Return True
    End Function

    Private Function DayOpened() As Boolean

        Dim p_Property As String = ""
        Dim p_Navrat As Boolean = True

        ' Any value other than "0", or a failed read, counts as the day being opened.
        If Me.GetProperty("DayOpened", p_Property) = 0 Then

            If p_Property = "0" Then p_Navrat = False

        End If

        Return p_Navrat

    End Function

    Private Function SetVatTable(ByVal p_Dan_A As Double, ByVal p_Dan_B As Double, ByVal p_Dan_C As Double) As Boolean

        Dim p_SkupinaDPH_A As Integer = 1
        Dim p_SkupinaDPH_B As Integer = 3
        Dim p_SkupinaDPH_C As Integer = 5

        Dim p_UsedVatEntries As Byte = 0
        Dim p_VatEntryNum As Byte = 0

        If Me.GetVatRatesNum(p_VatEntryNum) Then Return False

        Dim p_DPH_table As New Text.StringBuilder

        ' Each entry is "number;group;rate". The rate is formatted with two decimals and any comma
        ' is turned into a dot, so 20 becomes "20.00" on every locale. Entries 1 to 4 all use
        ' group 1.
        p_DPH_table.Append("1;" & p_SkupinaDPH_A & ";" & p_Dan_A.ToString("0.00").Replace(",", "."))
        p_DPH_table.Append(Chr(9))

        p_DPH_table.Append("2;" & p_SkupinaDPH_A & ";" & p_Dan_B.ToString("0.00").Replace(",", "."))
        p_DPH_table.Append(Chr(9))

        p_DPH_table.Append("3;" & p_SkupinaDPH_A & ";" & p_Dan_C.ToString("0.00").Replace(",", "."))
        p_DPH_table.Append(Chr(9))

        ' Entry 4 is always a zero rate, which NacitajDPH checks when reading it back.
        p_DPH_table.Append("4;" & p_SkupinaDPH_A & ";0")
        p_DPH_table.Append(Chr(9))

        p_UsedVatEntries = 4

        ' Entries 5 and 6 are written only from this firmware level on; older firmware gets four
        ' entries.
        If FirmwareNum >= constFirmware_UhradyFa Then

            ' Groups 3 and 5 are the container and simplified invoice groups listed in
            ' GetVatEntries.
            p_DPH_table.Append("5;" & p_SkupinaDPH_B & ";0")
            p_DPH_table.Append(Chr(9))

            p_DPH_table.Append("6;" & p_SkupinaDPH_C & ";0")

            p_UsedVatEntries = 6

        End If

        ' Vyplň nepoužité.
        For p_Cislo As Integer = (p_UsedVatEntries + 1) To p_VatEntryNum
            p_DPH_table.Append(Chr(9))
            p_DPH_table.Append("")
        Next p_Cislo

        If Me.SetVatTable(p_DPH_table.ToString()) Then Return False

        Return True

    End Function


    Private Function PrintSimpleInvoice(ByVal p_IdFa As String, ByVal p_TextUhrady As String, ByVal p_Suma As Double, ByVal p_Poznamka As String) As Boolean

        Dim p_OperationTyp As Integer

        Dim p_Cena As Decimal
        Dim p_Mnozstvo As Decimal = 1

        ' Entry 6 is the zero-rate simplified invoice entry that SetVatTable writes on newer
        ' firmware.
        Dim p_SadzbaDPH As Integer = 6
        Dim p_JednotkovaCena As Decimal
        Dim p_PoradoveCisloPlatby = 1

        Dim p_SposobPlatby = "Hotovosť"

        ' Začiatok blokú.
        If Me.BeginSimpleInvoice(p_IdFa) Then Return False

        ' Jednoduchá platba.

        If p_Suma >= 0 Then p_OperationTyp = 1 Else p_OperationTyp = 3
        ' A negative amount is sold with operation 3 at its absolute value, while the payment
        ' below keeps the sign. Example: -12.50 gives an item of 12.50 with operation 3 and a
        ' payment total of -12.50 with cash 0.
        p_JednotkovaCena = System.Math.Abs(p_Suma)
        p_Cena = p_JednotkovaCena

        If Me.SaleItem(p_OperationTyp, p_TextUhrady, p_Cena, p_Mnozstvo, p_SadzbaDPH, p_JednotkovaCena, "", "", "") Then Return False

        ' Text v rámci blokú (Textový riadok).
        If Not String.IsNullOrEmpty(p_Poznamka) Then If Me.PrintRecMessage(2, p_Poznamka) Then Return False

        ' Platba.

        Dim p_SumaPlatbyDeci As Decimal
        Dim p_SumaHotovostnejPlatbyDeci As Decimal

        p_SumaPlatbyDeci = CDec(p_Suma)

        ' Nothing for a Decimal is 0, so a negative amount is paid with no cash.
        If p_SumaPlatbyDeci < 0 Then p_SumaHotovostnejPlatbyDeci = Nothing Else p_SumaHotovostnejPlatbyDeci = p_SumaPlatbyDeci

        If Me.Payment(p_SumaPlatbyDeci, p_SumaHotovostnejPlatbyDeci, p_PoradoveCisloPlatby, p_SposobPlatby, "", "") Then Return False

        ' Koniec blokú.
        If Me.EndFiscalReceipt(True) Then Return False

        Return True
    End Function


#End Region

End Class
End Namespace

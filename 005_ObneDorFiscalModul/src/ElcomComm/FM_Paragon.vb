' Handles the life cycle of the single receipt kept in _Paragon. ParagonVytvorit creates it, the
' ParagonPolozkaPridat* wrappers add items, ParagonUzatvorit prints it and copies the journals to
' disk, and ParagonZahodit drops it. Only one receipt can exist at a time, and ParagonUzatvorit
' does not clear _Paragon. ParagonZahodit must therefore be called before the next
' ParagonVytvorit, or creation is refused with a message. The Processed* flags from the
' constructor decide which disk copies are made.
Imports ObneDor.FiscalModul.ElcomComm.Efox.EFox_v2_1
Imports ObneDor.FiscalModul.ElcomComm

Namespace ElcomComm

    Partial Public Class FM

#Region " Metody fiškálnej tlaciarne |6| "

        ''' <summary>
        ''' Funkcia vytvorí kotvu pre vytvorenie bločka.
        ''' </summary>
        Public Function ParagonVytvorit() As Boolean
            Dim pracovnaVlastnost As String = ""

            ' Creation is refused silently when OK is False, with a message when a receipt already
            ' exists, and silently when the printer test or TestDatumJeRozdiel fails.
            If Not Me.OK Then
                ParagonVytvorit = False
            ElseIf Me.Paragon IsNot Nothing Then
                MBx("Už existuje objekt bločku (ParagonVytvorit)!", "", "")
                Return False
            ElseIf TestTlaciarnePredTlacou() = False Then
                ParagonVytvorit = False
            ElseIf (TestDatumJeRozdiel() = False) Then
                ParagonVytvorit = False
            Else
                ' Any PrinterState other than "1", the monitor state, triggers a printer reset
                ' before the new receipt. If the property cannot be read, no reset is done.
                Dim epson_command_result As Integer = GetProperty("PrinterState", pracovnaVlastnost)
                Dim epson_vlastnost_state_1 As Boolean
                If epson_command_result = 0 Then
                    epson_vlastnost_state_1 = (pracovnaVlastnost = "1")
                    If Not epson_vlastnost_state_1 Then
                        ResetFiscalPrinter()
                    End If
                End If

                ' The next receipt and closing numbers are read first. The receipt gets a new
                ' 16-character unique ID, and the printed flag is cleared so a True left from the
                ' previous receipt does not carry over.
                Me.NacitajBuduce_ParagonCislo_CisloDU()
                _Paragon = New Paragon(VratUnikatneID16, Me)
                Me._Paragon_VytlacenyOK = False
                ParagonVytvorit = True
            End If
        End Function

        Public Function ParagonUzatvorit(ByVal p_Hlavicka As String, ByVal p_Pata As String, ByVal p_Predavac As String, ByVal p_SumaPlatby As System.Double, ByVal p_SposobPlatby As String) As Boolean
            Dim xTransaction_ID As String = ""
            Dim xTransactionStatusVysleidok As Boolean
            Dim xPockObsStart, xPockObsKoniec As Integer

            ' Printing requires OK, an existing receipt and at least one item. Each failure
            ' returns False, and the last two also show a message.
            If Me.OK = False Then
                ParagonUzatvorit = False
                Return False
            End If

            If Me.Paragon Is Nothing Then
                MBx("Neexistuje objekt bločku (ParagonUzatvorit)!", "", "")
                ParagonUzatvorit = False
                Return False
            End If

            If Paragon.PolozkyPocet = 0 Then
                MBx("Bloček neobsahuje žiadne položky (ParagonUzatvorit)!", "", "")
                ParagonUzatvorit = False
                Return False
            End If

            ' The numbers are read again so that Paragon_Cislo and Paragon_CisloDU, used for the
            ' disk copies below, belong to this receipt.
            NacitajBuduce_ParagonCislo_CisloDU()

            ' The four line-count fields are cleared first, so a count that is not read this time
            ' is empty instead of holding the previous receipt's value.
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred = ""
            UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo = ""

            ' The "before" counts are taken only when ParagonUlozitTextovuKopiu is set. The text
            ' journal is read when the Txt flag is on, and the binary journal when the Bin or Csv
            ' flag is on, since both of those copies come from the binary journal.
            If Me.ParagonUlozitTextovuKopiu Then
                If ProcessedJournal_Txt Then
                    Me.GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred)
                End If
                If ProcessedJournal_Bin Or ProcessedJournal_Csv Then
                    Me.GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred)
                End If
            End If

            ' The day's receipt count is taken before printing so the status check below can tell
            ' whether exactly one receipt was added.
            xPockObsStart = Me.ZaDenPocetBlockov()
            CashDraverOpen(1)
            ' FormatProfile is set from Paragon_Design unless the design is 3; in that case the
            ' printer keeps its current profile.
            If Paragon_Design <> 3 Then
                SetProperty("FormatProfile", Paragon_Design.ToString())
            End If
            ' Only a successful print, together with ParagonUlozitTextovuKopiu, leads to any disk
            ' copy.
            _Paragon_VytlacenyOK = PrintFiscalReceipt(Paragon_ID, p_Hlavicka, p_Pata, p_Predavac, p_SumaPlatby, p_SposobPlatby)
            If Me.Paragon_VytlacenyOK And Me.ParagonUlozitTextovuKopiu Then
                If Me.ProcessedArchive_Csv = True Then          'Ak je zapnuty ArchiveParagonToCsv
                    Me.Paragon.UlozNaDisk(Me.Paragon_CisloDU, Me.Paragon_Cislo)     'Ulož kópiu textu bločku na disk (operácia sa vykoná, ale nikde sa nezaznamenáva výsledok)
                End If

                If ProcessedJournal_Txt = True Then     'Ak je zapnutý žurnál
                    'Načítanie veľkosti súboru s textovým  žurnálom pred skopírovaním dokladu na disk
                    Me.GetJournalStorageInfoLineCount(eZurnalTyp.Text, UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo)

                    ' The "after" count is read right after printing, and the copy is then filed
                    ' under the PC's current date. A failed save only shows a message and does not
                    ' change the return value.
                    If Me.UlozPoslednyDokladNaDisk(eZurnalTyp.Text, Now.Year, Now.Month, Now.Day, Me.Paragon_Cislo, Me.Paragon_CisloDU, eDokladTyp.Paragon) = False Then
                        MBx("Nie je možné uložiť textový žurnál na disk!", "", "")
                    End If
                End If

                If ProcessedJournal_Bin Or ProcessedJournal_Csv Then     'Ak je zapnutý binárny žurnál
                    'Načítanie veľkosti súboru s binárnym žurnálom pred skopírovaním dokladu na disk
                    Me.GetJournalStorageInfoLineCount(eZurnalTyp.Binary, UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo)

                    If Me.UlozPoslednyDokladNaDisk(eZurnalTyp.Binary, Now.Year, Now.Month, Now.Day, Me.Paragon_Cislo, Me.Paragon_CisloDU, eDokladTyp.Paragon) = False Then
                        MBx("Nie je možné uložiť binárny žurnál na disk!", "", "")
                    End If
                End If
            End If

            If Me.TestPapierSkoroChyba Then MBv(Me.ChybaSkoroPapier, "", "")       'Kontrola, či nedochádza papier

            ' When the status check is enabled and the status reads as something other than
            ' FP_TS_DONE, the day count is read again. The receipt counts as printed only if the
            ' count rose by exactly one: 41 before and 42 after keeps True, while 41 and 41 gives
            ' False. A failed status read leaves the result as it was, and disk copies already
            ' made are not undone.
            If Me.Nastavenia.EnableGetTransactionStatus = 1 Then         '31.3.2016
                xTransactionStatusVysleidok = Me.GetTransactionStatus(Me.Paragon_ID, xTransaction_ID)
                If xTransactionStatusVysleidok = True Then
                    If xTransaction_ID <> "FP_TS_DONE" Then            'FP_TS_DONE
                        xPockObsKoniec = Me.ZaDenPocetBlockov()
                        If xPockObsStart <> (xPockObsKoniec - 1) Then
                            Me._Paragon_VytlacenyOK = False
                        End If
                    End If
                End If
            End If

            ParagonUzatvorit = Me.Paragon_VytlacenyOK
        End Function

        Public Function ParagonZahodit() As Boolean
            ' Always succeeds, even when no receipt exists.
            _Paragon = Nothing
            Return True
        End Function

        Public Function ParagonPolozkaPridat(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As System.Double, ByVal JednotkovaCena As System.Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
            ' Each wrapper passes its own ePolozkaTyp to the eight-parameter ParagonPolozkaPridat,
            ' which does the actual adding.
            Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Normalna)
        End Function

        Public Function ParagonPolozkaPridatZlava(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As System.Double, ByVal JednotkovaCena As System.Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
            Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Zlava)
        End Function

        Public Function ParagonPolozkaPridatPrirazka(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As System.Double, ByVal JednotkovaCena As System.Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
            Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Prirazka)
        End Function

        Public Function ParagonPolozkaPridatZapornaPolozka(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As System.Double, ByVal JednotkovaCena As System.Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
            Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Zaporna)
        End Function

        Public Function ParagonPolozkaPridatStorno(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As System.Double, ByVal JednotkovaCena As System.Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
            Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.Storno)
        End Function

        Public Function ParagonPolozkaPridatVratnyObal(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As System.Double, ByVal JednotkovaCena As System.Double, ByVal MJ As String, ByVal Poznamka As String) As Boolean
            ' Returnable packaging always uses the DPH code "5", whatever the caller wants.
            Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, "5", MJ, Poznamka, ePolozkaTyp.VratnyObal)
        End Function

        Public Function ParagonPolozkaPridatOpravaPriBlokovani(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As System.Double, ByVal JednotkovaCena As System.Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String) As Boolean
            Return ParagonPolozkaPridat(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, ePolozkaTyp.OpravaPriBlokovani)
        End Function

        Public Function ParagonPolozkaPridatPoznamka(ByVal ID As String, ByVal Nazov As String) As Boolean
            ' A note item carries only ID and text; quantity and price are 0, and DPH, unit and
            ' note are empty.
            Return ParagonPolozkaPridat(ID, Nazov, 0, 0, String.Empty, String.Empty, String.Empty, ePolozkaTyp.Poznamka)
        End Function

#End Region

    End Class

End Namespace

' Handles the shop sales grid's toolbar commands that drive the fiscal printer and the payment
' terminal. These commands refund a closed receipt, print or show receipt duplicates, close a
' receipt after a terminal payment, take cash payments of invoices, change payment methods, and
' run closures and service actions. Most handlers first take the grid's selected receipt through
' VratEditParagon and check its Stav and the printer through FiscalInicializacia or Fiscal.OK,
' then work through the shared Fiscal object. Flows that issue a new receipt keep one order: reset
' and create the fiscal document, build the tParagon, let the user settle it in the payment
' window, print with BlocekTlac, copy the printer's counters onto the receipt, commit and refresh
' the grid. A cancelled seller or payment dialog rolls back the Uow transaction before anything is
' printed.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridShopPredaj
        Inherits uPanelGridShopFiscal

#Region "Bločky"
        ''' <summary>
        ''' Creates, prints and stores a refund receipt for the selected closed receipt, and links
        ''' it both ways to the original.
        ''' </summary>
        Private Sub BarButtonItemBlocekVratenie_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBlocekVratenie.ItemClick
            Dim Paragon As tParagon = Nothing
            Dim ParagonVratenie As tParagon = Nothing
            Dim Ok As Boolean
            Dim BlocekTlaceny As Boolean
            Dim Uspech As Boolean
            Dim PoznPrePredavaca As String = String.Empty

            Paragon = VratEditParagon()
            If Paragon Is Nothing Then Exit Sub
            ' Reloads the receipt so the checks below test its stored Stav and refund links rather
            ' than the values the grid loaded earlier.
            Paragon.Reload()

            ' The ElseIf chain refuses, in order: a missing permission, a receipt whose Stav is
            ' not "U", a receipt already refunded, a receipt that is itself a refund, an invoice
            ' payment, and a receipt whose Povod marks it as carried over from another system.
            ' Only a receipt that passes every test reaches the refund path.
            If Not OpravnenieVratenieStorno() Then
                Vystraha("Vrátenie nie je povolené!", String.Format("Nedostatočné oprávnenie používateľa [{0}].", "SHOP_VRATSTORNO"))
            ElseIf Paragon.Stav <> "U"c Then
                Vystraha("Bloček nie je uzatvorený, vrátenie nie je možné!")
            ElseIf Paragon.ParagonVratenie IsNot Nothing Then
                Vystraha("Bloček je už vrátený!", String.Format("Bloček vrátenia: uzávierka {0}, číslo {1}.", Paragon.ParagonVratenie.CisloUzavierky, Paragon.ParagonVratenie.CisloDokladu))
            ElseIf Paragon.ParagonVratenieOriginal IsNot Nothing Then
                Vystraha("Bloček je už bločkom vrátenia!", String.Format("Originál bloček: uzávierka {0}, číslo {1}.", Paragon.ParagonVratenieOriginal.CisloUzavierky, Paragon.ParagonVratenieOriginal.CisloDokladu))
            ElseIf Paragon.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury Then
                Vystraha("Bloček je úhrada faktúry, vrátenie nie je možné!")
            ElseIf Paragon.Povod = tParagon.ePovod.OASIS Then
                Vystraha("Bloček je prevedený z OASIS-u!", "Pre jeho vrátenie je potrebné použiť OASIS.")
            Else
                ' The confirmation depends on the grid view. In the Predaj view the user only
                ' confirms the refund. In the Prehlad view the receipt comes from a closed
                ' business day, and the refund goes into the current one.
                If TypZobrazeniaGridu = eTypZobrazeniaGridu.Predaj Then
                    Ok = YN("Pokračovať vo vytvorení a vytlačení vrátenia?")
                    If Not Ok Then Exit Sub
                End If

                If TypZobrazeniaGridu = eTypZobrazeniaGridu.Prehlad Then
                    Ok = YN("Bloček je z uzatvoreného obchodného dňa!", "Pokračovať vo vrátení do aktuálneho obchodného dňa?")
                    If Not Ok Then Exit Sub
                End If

                ' Both the printer and the sale check must pass before any fiscal document is
                ' opened, so a failure here leaves nothing to roll back.
                If Not FiscalInicializacia(True) Then Exit Sub

                If Not VratJeMoznyPredaj() Then Exit Sub

                Dim ParagonVratenieIdentifikaciaOriginal As String
                ' The reference dialog starts from the original's date, number and Uid. The Uid it
                ' returns is kept as the original's identification, stored on the refund and later
                ' passed to the MNP order.
                Dim S As New ShopPredajReferenciaVratenie(oAplikaciaWin, MyBase.FindForm(), Paragon.Datum, Paragon.CisloDokladu, Paragon.Uid, False, False)
                If S.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
                ParagonVratenieIdentifikaciaOriginal = S.Uid

                ' ParagonZahodit runs before ParagonVytvorit, so the refund is built on a newly
                ' created fiscal document; this is the same pairing the invoice payment uses with
                ' ParagonUhradaFaMultiZahodit.
                Fiscal.ParagonZahodit()
                Ok = Fiscal.ParagonVytvorit()
                If Not Ok Then Exit Sub
                ParagonVratenie = Fiscal.VratParagonVratenie(Paragon, ParagonVratenieIdentifikaciaOriginal)

                ' A Nothing result only shows a warning and ends the handler, and no links are
                ' set.
                If ParagonVratenie Is Nothing Then
                    Vystraha("Debug: BlocekVratenie()")
                Else
                    ' The two-way link makes the "already refunded" check fire for the original on
                    ' a second attempt, and the "is already a refund" check fire if someone tries
                    ' to refund the refund.
                    Paragon.ParagonVratenie = ParagonVratenie
                    ParagonVratenie.ParagonVratenieOriginal = Paragon
                    ParagonVratenie.ParagonVratenieOriginalIdentifikacia = ParagonVratenieIdentifikaciaOriginal

                    ' If the seller is not entered, the transaction is rolled back and the handler
                    ' leaves before the payment window, so nothing is printed.
                    If Not ZadatPredavaca(Me.AWE, MyBase.FindForm(), ParagonVratenie) Then
                        Uow.RollbackTransaction()
                        Exit Sub
                    End If

                    ' The rounding setting picks between the 5-cent payment window and the plain
                    ' one. Both are opened in UzatvoritBlocek mode, and only DialogResult.OK lets
                    ' the refund go on.
                    If FiscalEcoSun.JeZaokruhlovanieNaPatCentov Then
                        Using okno As New ShopPredajKVydaniu5c(oAplikaciaWin, ParagonVratenie,
                                                               ShopPredajKVydaniu5c.eRezimOkna.UzatvoritBlocek)
                            Uspech = okno.ShowDialog() = DialogResult.OK
                        End Using
                    Else
                        Using okno As New ShopPredajKVydaniu(oAplikaciaWin, ParagonVratenie,
                                                             ShopPredajKVydaniu.eRezimOkna.UzatvoritBlocek)
                            Uspech = okno.ShowDialog() = DialogResult.OK
                        End Using
                    End If

                    If Not Uspech Then
                        Uow.RollbackTransaction()
                        Exit Sub
                    End If

                    ' PlatbyDoPoznamky, ZakaznickaKartaDoPoznamky and TerminalDoPoznamky are each
                    ' given PoznPrePredavaca, which BlocekTlac then prints as the seller note.
                    Fiscal.PlatbyDoPoznamky(ParagonVratenie, PoznPrePredavaca)

                    Fiscal.ZakaznickaKartaDoPoznamky(ParagonVratenie, PoznPrePredavaca)

                    Fiscal.TerminalDoPoznamky(ParagonVratenie, PoznPrePredavaca)
                    ' The wait window opens before printing. On this path it is closed only at the
                    ' end, after the commit and grid refresh.
                    WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
                    ' EfoxID is read from the printer object before printing, while the number,
                    ' closure number and Taxis ID are copied only after a successful print.
                    ParagonVratenie.EfoxID = Fiscal.Paragon_ID

                    BlocekTlaceny = Fiscal.BlocekTlac(ParagonVratenie, "Vrátenie", PoznPrePredavaca, "Celkom")
                    ' After a successful print the refund takes the printer's document number,
                    ' closure number and block ID, becomes closed ("U") and gets TlacEfox = 1. A
                    ' failed print marks it "E" instead.
                    If BlocekTlaceny Then
                        ParagonVratenie.DatumUzatvorenia = Now
                        ParagonVratenie.CisloDokladu = Fiscal.Paragon_Cislo
                        ParagonVratenie.CisloUzavierky = Fiscal.Paragon_CisloDU
                        ParagonVratenie.TaxisID = Fiscal.Paragon_BlokCHDU
                        ParagonVratenie.Stav = "U"c
                        ParagonVratenie.TlacEfox = 1
                        Fiscal.NastavParagonuParagonDatumAParagonCislo(ParagonVratenie)
                        ' When the original sale used the Pelmevex discount, the refund lowers
                        ' UplatnenieBodovNaAktualnyNakupPelmevex on the customer card by 1000.
                        If Paragon.UplatnenaZlavaPelmevex Then
                            ParagonVratenie.ZakaznickaKarta.UplatnenieBodovNaAktualnyNakupPelmevex -= 1000
                        End If
                        ' Records the customer-card movement for the refund and passes it the
                        ' original receipt's Oid.
                        ParagonVratenie.ZakaznickaKartaPohybVratenie(Paragon.Oid)
                    Else
                        Vystraha("Debug: nie je možné uzatvoriť bloček!")
                        ParagonVratenie.Stav = "E"c
                    End If

                    ' The commit runs on both branches, so a refund that failed to print is still
                    ' stored, with Stav "E".
                    ParagonVratenie.Uow.CommitChanges()

                    If BlocekTlaceny Then
                        ' The MNP order is created only for a refund that actually printed, only
                        ' outside training and demo modes, and only when MNP is enabled in the
                        ' shared app data.
                        If Not Fiscal.Trening AndAlso Not Fiscal.Demo Then
                            If oAplikaciaData.SpolocneAppData.MNP Then
                                ShopObjednavky.VytvoritObjednavkuMNP(ParagonVratenie.Uow.AplikaciaDataEcoSun, ParagonVratenie.Oid, True, ParagonVratenieIdentifikaciaOriginal)
                            End If
                        End If
                    End If

                    RefreshGrid()

                    WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reprints the selected closed receipt by passing its closing date, split into year, month
        ''' and day, together with its document number to the printer.
        ''' </summary>
        Private Sub BarButtonItemBlocekDuplikat_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDuplikatTlacit.ItemClick
            Dim Paragon As tParagon = Nothing
            Dim Ok As Boolean

            Paragon = VratEditParagon()
            If Paragon Is Nothing Then
                Zakaz("Nie je označený žiadny bloček")
            ElseIf Paragon.Stav <> "U"c Then
                Vystraha("Bloček nie je uzatvorený, tlač duplikátu nie je možná!")
            ElseIf Not FiscalInicializacia(False) Then
                Zakaz("Nepodarilo sa inicializovať fiškálnu tlačiareň")
            Else
                WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
                Fiscal.DisplayText("Duplikát", "")
                Ok = Fiscal.DuplikatParagon(Year(Paragon.DatumUzatvorenia), Month(Paragon.DatumUzatvorenia), DateAndTime.Day(Paragon.DatumUzatvorenia), Paragon.CisloDokladu)
                WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            End If
        End Sub

        ''' <summary>
        ''' Lets the user type in the number, month and year of the receipt to reprint. Only the one
        ''' printer type named in the check supports this; the others are told that they can copy
        ''' only the last receipt.
        ''' </summary>
        Private Sub BarButtonItemDuplikatTlacitSVyberom_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDuplikatTlacitSVyberom.ItemClick
            Dim CisloDokladuDuplikat As Long
            Dim MesiacDuplikat As Long
            Dim RokDuplikat As Long
            Dim Zmena As Boolean

            If Not FiscalInicializacia(False) Then
                Zakaz("Nepodarilo sa inicializovať fiškálnu tlačiareň")
            ElseIf Fiscal.TypFiscal <> FiscalEcoSun.eTypFiscal.Casio2000VZ Then
                Zakaz(String.Format("Na tlačiarni ""{0}"" je podporovaná len tlač kópie z posledného bločku", EnumHelper.GetDescription(Fiscal.TypFiscal)))
            Else
                ' With a receipt selected, its number, closing month and year fill the three
                ' fields. Without one they start at 0.
                Dim Paragon As tParagon = VratEditParagon()
                If Paragon Is Nothing Then
                Else
                    CisloDokladuDuplikat = Paragon.CisloDokladu
                    MesiacDuplikat = Paragon.DatumUzatvorenia.Month
                    RokDuplikat = Paragon.DatumUzatvorenia.Year
                End If
                Zmena = Info.ZadajTriCisla("Duplikát", "Zadajte dátum a číslo hľadaného dokladu",
                        "Číslo bločku", CisloDokladuDuplikat,
                        "Mesiac bločku", MesiacDuplikat,
                        "Rok bločku", RokDuplikat)
                ' ZadajTriCisla returns False when the user cancels, and then nothing is sent to
                ' the printer.
                If Not Zmena Then Exit Sub

                WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)

                Fiscal.DisplayText("Duplikát", "")
                ' The day is passed as 0 because the dialog asks only for month and year. CInt
                ' throws an OverflowException if a typed value exceeds the Integer range.
                Fiscal.DuplikatParagon(CInt(RokDuplikat), CInt(MesiacDuplikat), 0, CInt(CisloDokladuDuplikat))
                WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            End If
        End Sub

        ''' <summary>
        ''' Works like the duplicate print but calls DuplikatParagonZobrazit, and shows no wait
        ''' window around the printer call.
        ''' </summary>
        Private Sub BarButtonItemBlocekDuplikatZobrazit_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDuplikatZobrazit.ItemClick
            Dim Paragon As tParagon = Nothing

            Paragon = VratEditParagon()
            If Paragon Is Nothing Then
                Zakaz("Nie je označený žiadny bloček")
            ElseIf Paragon.Stav <> "U"c Then
                Vystraha("Bloček nie je uzatvorený, zobrazenie duplikátu nie je možné!")
            ElseIf Not FiscalInicializacia(False) Then
                Zakaz("Nepodarilo sa inicializovať fiškálnu tlačiareň")
            Else
                Fiscal.DuplikatParagonZobrazit(Year(Paragon.DatumUzatvorenia), Month(Paragon.DatumUzatvorenia), DateAndTime.Day(Paragon.DatumUzatvorenia), Paragon.CisloDokladu)
            End If
        End Sub

        ''' <summary>
        ''' Works like the print-with-selection handler, with the same printer-type limit, prefill
        ''' and cancel rule, but shows the duplicate instead of printing it.
        ''' </summary>
        Private Sub BarButtonItemDuplikatZobrazitSVyberom_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDuplikatZobrazitSVyberom.ItemClick
            Dim CisloDokladuDuplikat As Long
            Dim MesiacDuplikat As Long
            Dim RokDuplikat As Long
            Dim Zmena As Boolean

            If Not FiscalInicializacia(False) Then
                Zakaz("Nepodarilo sa inicializovať fiškálnu tlačiareň")
            ElseIf Fiscal.TypFiscal <> FiscalEcoSun.eTypFiscal.Casio2000VZ Then
                Zakaz(String.Format("Na tlačiarni ""{0}"" je podporovaná len tlač kópie z posledného bločku", EnumHelper.GetDescription(Fiscal.TypFiscal)))
            Else
                Dim Paragon As tParagon = VratEditParagon()
                If Paragon Is Nothing Then
                Else
                    CisloDokladuDuplikat = Paragon.CisloDokladu
                    MesiacDuplikat = Paragon.DatumUzatvorenia.Month
                    RokDuplikat = Paragon.DatumUzatvorenia.Year
                End If
                Zmena = Info.ZadajTriCisla("Duplikát", "Zadajte dátum a číslo hľadaného dokladu",
                        "Číslo bločku", CisloDokladuDuplikat,
                        "Mesiac bločku", MesiacDuplikat,
                        "Rok bločku", RokDuplikat)
                If Not Zmena Then Exit Sub

                Fiscal.DuplikatParagonZobrazit(CInt(RokDuplikat), CInt(MesiacDuplikat), 0, CInt(CisloDokladuDuplikat))
            End If
        End Sub
#End Region

#Region "Terminál - dodatočné uzavretie (bloček prijatia platby) a duplikát bločka potvrdenia platby"
        ''' <summary>
        ''' Prepares the late closing of a receipt whose card payment went through the terminal. It
        ''' confirms the payment and then opens the receipt for closing in a mode that skips the
        ''' terminal.
        ''' </summary>
        Private Sub BarButtonItemTerminalDodatocneUzatvorenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalDodatocneUzatvorenie.ItemClick
            Dim Ok As Boolean
            If ADE.Nastavenia.PocitacShop.TerminalTyp = FiscalEcoSun.eTypTerminal.Nedefinovany Then
                Zakaz(String.Format("Pri termináli ""{0}"" nie dodatočné uzatvorenie možné", EnumHelper.GetDescription(ADE.Nastavenia.PocitacShop.TerminalTyp)))
            ElseIf VratEditParagon() Is Nothing Then
                Zakaz("Žiadny bloček - je potrebné stáť kurzorom na bločku (mať označený bloček), ktorý sa má uzavrieť")
            ElseIf Not Fiscal.OK Then
                Zakaz("Fiškál nie je inicializovaný")
            Else
                Dim PoznPrePredavaca As String = String.Empty

                Dim PlatobnyTerminal As iPlatobnyTerminal = Nothing
                Dim PlatobnyTerminalNutnoOtvorit As Boolean
                ' The first Select builds the terminal object. Any unhandled type leaves here, so
                ' the second Select below only ever sees the two types handled here.
                Select Case ADE.Nastavenia.PocitacShop.TerminalTyp
                    Case FiscalEcoSun.eTypTerminal.AXA
                        PlatobnyTerminal = New PlatobnyTerminalAXA(ADE,
                                ADE.Nastavenia.PocitacShop.TerminalAxaLanServer, ADE.Nastavenia.PocitacShop.TerminalAxaLanPort, ADE.Nastavenia.PocitacShop.TerminalAxaAplikaciaID, ADE.Nastavenia.PocitacShop.TerminalAxaPosID, ADE.Nastavenia.PocitacShop.TerminalAxaDebug)
                        ' The terminal built in this branch is not initialized or tested, because
                        ' this path never talks to it.
                        PlatobnyTerminalNutnoOtvorit = False
                    Case FiscalEcoSun.eTypTerminal.SonetECR2
                        ' The other branch needs the receipt's stored terminal transaction ID,
                        ' because the confirmation copy is looked up by it.
                        If VratEditParagon.TerminalIdTransakcie.IsEmpty Then
                            Zakaz("Aktuálny bloček nemá žiadnu hodnotu v stĺpci ""ID transakcie terminálu"" - nie je možné pokračovať")
                            Exit Sub
                        End If
                        PlatobnyTerminal = New PlatobnyTerminalSonet(ADE)
                        PlatobnyTerminalNutnoOtvorit = True
                    Case Else
                        Zakaz(String.Format("Pri termináli ""{0}"" nie zatiaľ dodatočné uzatvorenie implementované", EnumHelper.GetDescription(ADE.Nastavenia.PocitacShop.TerminalTyp)))
                        Exit Sub
                End Select

                If PlatobnyTerminalNutnoOtvorit Then
                    If PlatobnyTerminal Is Nothing Then
                        Zakaz(String.Format("Terminál sa nepodarilo inicializovať: {0}", PoznPrePredavaca))
                        Exit Sub
                    End If
                    If Not PlatobnyTerminal.Inicializacia(PoznPrePredavaca) Then
                        Zakaz(String.Format("Nepodarilo sa inicializovať terminál: {0}", PoznPrePredavaca))
                        Exit Sub
                    End If
                    If Not PlatobnyTerminal.Test Then
                        Zakaz("Nepodarilo sa komunikovať s terminálom")
                        Exit Sub
                    End If
                End If

                Select Case ADE.Nastavenia.PocitacShop.TerminalTyp
                    Case FiscalEcoSun.eTypTerminal.AXA
                        ' For the first terminal type no payment is checked. Only the user's Yes
                        ' lets the closing continue.
                        Ok = YN("Táto funkcia už nekontroluje či terminál skutočne prijal platbu ale len uzavrie bloček akokeby ju prijal - uistite sa, že ju naozaj prijal - určite chcete pokračovať?")
                        If Ok Then
                            Ok = True
                        End If
                    Case FiscalEcoSun.eTypTerminal.SonetECR2
                        Dim PoznPotvrd As String = String.Empty
                        ' KopiaPotvrdenia returns a tuple: Item1 reports success and Item2 holds
                        ' the error text. The confirmation text lands in PoznPotvrd and is shown
                        ' to the user before the receipt is reopened.
                        Dim Res = PlatobnyTerminal.KopiaPotvrdenia(VratEditParagon.TerminalIdTransakcie, True, PoznPotvrd)
                        If Not Res.Item1 Then
                            Zakaz(String.Format("Nepodarilo sa dodatočne získať výsledok transakcie/potvrdenie platby - {0}", Res.Item2))
                            Exit Sub
                        End If
                        Info.ZobrazitText("Kópia potvrdenia platby", PoznPotvrd, True, False)
                        Ok = True
                    Case Else
                        ' This branch is not reached, because the first Select already left for
                        ' every other terminal type.
                        Throw New Exception(String.Format("Typ terminálu ""{0}"" zatiaľ neimplementovaný", EnumHelper.GetDescription(ADE.Nastavenia.PocitacShop.TerminalTyp)))
                End Select

                If Ok Then
                    ' The flag pairs True with the selected receipt's Oid, so the skip applies to
                    ' that receipt. PerformClick then runs the edit command as if its button had
                    ' been pressed.
                    PriUzatvariPokracovatUzatvorenimBezTerminalu = (True, VratEditParagonOid())
                    BarButtonItemOprava.PerformClick()
                    Oznam("Pokračujte uzatvorením bločku - pri výbere spôsobu platby platobnou kartou Ecosun preskočí komunikáciu s terminálom")
                End If
            End If
        End Sub

        Private Sub BarButtonItemTerminalDuplikatTlacit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalDuplikatTlacit.ItemClick
            TerminalReceiptReprint(False)
        End Sub

        Private Sub BarButtonItemTerminalDuplikatZobrazit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalDuplikatZobrazit.ItemClick
            TerminalReceiptReprint(True)
        End Sub

        ''' <summary>
        ''' Shared by the terminal duplicate print and show commands. When zobrazNamiestoVytlac is
        ''' True it shows the confirmation text; otherwise the terminal prints it and a notice
        ''' reports that.
        ''' </summary>
        Private Sub TerminalReceiptReprint(zobrazNamiestoVytlac As Boolean)
            ' Only one terminal type passes this check, so of the Select cases below only its case
            ' builds the terminal object.
            If ADE.Nastavenia.PocitacShop.TerminalTyp <> FiscalEcoSun.eTypTerminal.SonetECR2 Then
                Zakaz(String.Format("Pri termináli ""{0}"" nie je kópia podporovaná", EnumHelper.GetDescription(ADE.Nastavenia.PocitacShop.TerminalTyp)))
            ElseIf VratEditParagon() Is Nothing Then
                Zakaz("Žiadny bloček - je potrebné stáť kurzorom na bločku (mať označený bloček), ktorému sa má vytlačiť kópia potvrdenia platby")
            ElseIf VratEditParagon.TerminalIdTransakcie.IsEmpty Then
                Zakaz("Aktuálny bloček nemá žiadnu hodnotu v stĺpci ""ID transakcie terminálu"" - nie je možné pokračovať")
            ElseIf Not Fiscal.OK Then
                Zakaz("Fiškál nie je inicializovaný")
            Else
                Dim PoznPrePredavaca As String = String.Empty

                Dim PlatobnyTerminal As iPlatobnyTerminal
                Select Case ADE.Nastavenia.PocitacShop.TerminalTyp
                    Case FiscalEcoSun.eTypTerminal.AXA
                        PlatobnyTerminal = New PlatobnyTerminalAXA(ADE,
                                                                   ADE.Nastavenia.PocitacShop.TerminalAxaLanServer, ADE.Nastavenia.PocitacShop.TerminalAxaLanPort, ADE.Nastavenia.PocitacShop.TerminalAxaAplikaciaID, ADE.Nastavenia.PocitacShop.TerminalAxaPosID, ADE.Nastavenia.PocitacShop.TerminalAxaDebug)
                    Case FiscalEcoSun.eTypTerminal.SonetECR2
                        PlatobnyTerminal = New PlatobnyTerminalSonet(ADE)
                    Case Else
                        PlatobnyTerminal = Nothing
                End Select

                ' The terminal must initialize and then pass Test before the copy is requested.
                ' Each failure shows its own message and stops.
                If PlatobnyTerminal Is Nothing Then
                    Zakaz(String.Format("Terminál sa nepodarilo inicializovať: {0}", PoznPrePredavaca))
                Else
                    If Not PlatobnyTerminal.Inicializacia(PoznPrePredavaca) Then
                        Zakaz(String.Format("Nepodarilo sa inicializovať terminál: {0}", PoznPrePredavaca))
                    ElseIf Not PlatobnyTerminal.Test Then
                        Zakaz("Nepodarilo sa komunikovať s terminálom")
                    Else
                        Dim PoznPotvrd As String = String.Empty
                        ' The copy is looked up by the receipt's terminal transaction ID. Item1 of
                        ' the result reports success and Item2 carries the error text used in the
                        ' message.
                        Dim Res = PlatobnyTerminal.KopiaPotvrdenia(VratEditParagon.TerminalIdTransakcie, zobrazNamiestoVytlac, PoznPotvrd)
                        If Not Res.Item1 Then
                            Zakaz(String.Format("Nepodarilo sa vytvoriť kópiu potvrdenia platby - {0}", Res.Item2))
                        Else
                            If zobrazNamiestoVytlac Then
                                Info.ZobrazitText("Kópia potvrdenia platby", PoznPotvrd, True, True)
                            Else
                                Info.Oznam("Kópia potvrdenia platby vytlačená")
                            End If
                        End If
                    End If
                End If
            End If

        End Sub

#End Region

#Region "Hotovostná úhrada faktúry"
        ''' <summary>
        ''' Takes a cash payment of an invoice on its own fiscal receipt. It follows the refund's
        ''' order but has no seller step, and it saves with SaveAndCommit.
        ''' </summary>
        Private Sub BarButtonItemUhradaFaktury_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUhradaFaktury.ItemClick
            Dim Ok As Boolean
            Dim PoznamkaPrePredavaca As String = String.Empty
            Dim PoznamkaOdberatela As String = String.Empty
            Dim ParagonUhradaFaktury As tParagon
            Dim UhradaFakturyFormCislo As ShopUhradaFaktury
            Dim BlocekTlaceny As Boolean

            If Not FiscalInicializacia(True) Then Exit Sub
            If Not VratJeMoznyPredaj() Then Exit Sub

            ' The multi-payment fiscal document is reset and recreated first. If creation fails,
            ' no form is opened.
            Fiscal.ParagonUhradaFaMultiZahodit()
            Ok = Fiscal.ParagonUhradaFaMultiVytvorit()
            If Not Ok Then Exit Sub
            UhradaFakturyFormCislo = New ShopUhradaFaktury(oAplikaciaWin, Me.ParentForm)
            If UhradaFakturyFormCislo.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

            Dim Uspech As Boolean
            ' The default tuple (DateTime.MinValue, 0, empty string) is passed when no reversal is
            ' involved. For example, a Suma of -20 fetches the original's data from the saldo
            ' panel, while a Suma of 20 keeps the default.
            Dim StornoOriginal As (Datum As DateTime, CisloDokladu As Integer, Identifikacia As String) = (DateTime.MinValue, 0, String.Empty)

            If UhradaFakturyFormCislo.Suma < 0 Then
                StornoOriginal = uPanelGridSaldoPol.DajStornoInfoPriHotovostnychUhradach(AWE)
            End If

            ParagonUhradaFaktury = Fiscal.VratParagonUhradaFakturyShop(Uow, UhradaFakturyFormCislo.Cislo, UhradaFakturyFormCislo.Suma, StornoOriginal)
            If ParagonUhradaFaktury Is Nothing Then
                Vystraha("Debug: VratParagonUhradaFaktury()")
            Else
                'platby z Cistu uhradovu faktury
                Uow.Delete(ParagonUhradaFaktury.Platby)

                ' The payment window is chosen by the 5-cent rounding setting, and only OK
                ' continues. Cancelling rolls back Uow, which also drops the payment deletion
                ' above.
                If FiscalEcoSun.JeZaokruhlovanieNaPatCentov Then
                    Using okno As New ShopPredajKVydaniu5c(oAplikaciaWin, ParagonUhradaFaktury,
                                                           ShopPredajKVydaniu5c.eRezimOkna.UzatvoritBlocek)
                        Uspech = okno.ShowDialog = DialogResult.OK
                    End Using
                Else
                    Using okno As New ShopPredajKVydaniu(oAplikaciaWin, ParagonUhradaFaktury,
                                                         ShopPredajKVydaniu.eRezimOkna.UzatvoritBlocek)
                        Uspech = okno.ShowDialog = DialogResult.OK
                    End Using
                End If


                If Not Uspech Then
                    Uow.RollbackTransaction()
                    Exit Sub
                End If


                Fiscal.PlatbyDoPoznamky(ParagonUhradaFaktury, PoznamkaPrePredavaca)

                WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
                ParagonUhradaFaktury.EfoxID = Fiscal.ParagonUhradaFa_ID
                ' The customer note passed here is still empty, and the closing label differs from
                ' the refund's.
                BlocekTlaceny = Fiscal.BlocekTlac(ParagonUhradaFaktury, PoznamkaOdberatela, PoznamkaPrePredavaca, "Uhradené")
                ' As with the refund, the printer's counters are copied only after a successful
                ' print, and ParagonUzatvorit_NastavUid then also sets the receipt's Uid.
                If BlocekTlaceny Then
                    ParagonUhradaFaktury.DatumUzatvorenia = Now
                    ParagonUhradaFaktury.CisloDokladu = Fiscal.Paragon_Cislo
                    Fiscal.NastavParagonuParagonDatumAParagonCislo(ParagonUhradaFaktury)
                    ParagonUhradaFaktury.CisloUzavierky = Fiscal.Paragon_CisloDU
                    ParagonUhradaFaktury.TaxisID = Fiscal.Paragon_BlokCHDU
                    ParagonUhradaFaktury.Stav = "U"c
                    ParagonUhradaFaktury.TlacEfox = 1
                    Fiscal.ParagonUzatvorit_NastavUid(ParagonUhradaFaktury)
                Else
                    Vystraha("Debug: nie je možné uzatvoriť bloček!")
                    ParagonUhradaFaktury.Stav = "E"c
                End If
                ' The receipt is saved on both branches, so a failed print stays recorded with
                ' Stav "E".
                ParagonUhradaFaktury.SaveAndCommit()

                RefreshGrid()

                WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            End If
        End Sub

#End Region

        Private Sub BarButtonItemParagon_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemParagon.ItemClick
            ' _SpracovanieDokladu is set before the edit form opens, so the form handles the new
            ' document as a Paragon.
            _SpracovanieDokladu = EditShopPredaj.eSpracovanieDoklad.Paragon
            uPanelGridShopPredaj_PredEditForm(ObneDor.Fw.Win.EditMod.ModNormalVNovom,
                                              True
                                              )
            RefreshGrid()
        End Sub

        Private Sub BarButtonItemZasuvkaStav_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZasuvkaStav.ItemClick
            ' The drawer-state dialog opens only after the printer initializes, and it runs on the
            ' panel's Uow.
            If Not FiscalInicializacia(False) Then Exit Sub
            Dim F As New ShopZasuvkaStav(oAplikaciaWin, Me.ParentForm, Uow, Nothing)
            F.ShowDialog()
        End Sub

        ''' <summary>
        ''' Replaces the payment methods of a closed receipt without printing anything.
        ''' </summary>
        Private Sub BarButtonItemZmenaPlatidiel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenaPlatidiel.ItemClick
            Dim Uspech As Boolean

            Dim Oid As Guid = VratEditParagonOid()
            If Oid.IsEmpty Then Exit Sub

            ' A separate UnitOfWorkEcoSun is used so the payment deletion and the save stay apart
            ' from the panel's Uow. If the user cancels, the deletion is never committed.
            Dim F As New UnitOfWorkEcoSun(ADE)
            Dim Paragon As tParagon = F.FindObjectByOid(Of tParagon)(Oid, False)
            If Paragon Is Nothing Then Exit Sub
            If Paragon.Stav <> "U"c Then
                Vystraha("Bloček nie je uzatvorený, zmena platidiel nie je možná!")
            Else
                If Not FiscalInicializacia(False) Then Exit Sub
                ' The old payments are deleted before the window opens. In LenZmenitData mode the
                ' window then records the new ones.
                F.Delete(Paragon.Platby)

                If FiscalEcoSun.JeZaokruhlovanieNaPatCentov Then
                    Using okno As New ShopPredajKVydaniu5c(oAplikaciaWin, Paragon,
                                                           ShopPredajKVydaniu5c.eRezimOkna.LenZmenitData)
                        Uspech = okno.ShowDialog = DialogResult.OK
                    End Using
                Else
                    Using okno As New ShopPredajKVydaniu(oAplikaciaWin, Paragon,
                                                         ShopPredajKVydaniu.eRezimOkna.LenZmenitData)
                        Uspech = okno.ShowDialog = DialogResult.OK
                    End Using
                End If


                If Not Uspech Then Exit Sub
                ' SetModified marks the receipt itself as changed before the save, since only its
                ' payment collection was rebuilt.
                Paragon.SetModified()
                Paragon.SaveAndCommit()
                RefreshGrid()
            End If
        End Sub

        Private Sub BarButtonItemDennaUzavierkaPriebezna_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDennaUzavierkaPriebezna.ItemClick
            ' Prints the running daily closure.
            TlacPriebeznaUzavierka()
        End Sub

        Private Sub BarButtonItemIntervalovaUzavierka_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIntervalovaUzavierka.ItemClick
            ' Prints the closure for a chosen interval.
            TlacIntervalovaUzavierka()
        End Sub


        Private Sub BarButtonItemPlatobnyTerminalMedzisucet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPlatobnyTerminalMedzisucet.ItemClick
            ' Requests the payment terminal's subtotal.
            PlatobnyTerminalMedzisucet()
        End Sub


#Region "SERVIS *SHOP"
        Private Sub BarButtonItemSERVIS_UzatvoritData_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSERVIS_UzatvoritData.ItemClick
            ' Service action that closes the shop data.
            SERVIS_UzatvoritData()
        End Sub

        Private Sub BarButtonItemSERVIS_ZobrazitDennyBinZurnal_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSERVIS_ZobrazitDennyBinZurnal.ItemClick
            ' Service action that shows the daily binary journal.
            SERVIS_ZobrazitDennyBinZurnal()
        End Sub

        Private Sub BarButtonItemSERVIS_OpravitPlatby_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSERVIS_OpravitPlatby.ItemClick
            ' Service action that repairs payments.
            SERVIS_OpravitPlatby()
        End Sub

        Private Sub BarButtonItemSERVIS_OpravitZakladDph_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSERVIS_OpravitZakladDph.ItemClick
            ' Runs the tax-base repair on the app data with True, then refreshes the grid so the
            ' corrected values appear.
            DatoveFunkcieEcosun.SHOP_SERVIS_OpravitZakladDph(ADE, True)
            RefreshGrid()
        End Sub
#End Region

    End Class
End Namespace

' s17 g002x: the FiscalEcoSun calls 002's shop sale window (EditShopPredaj.3 / .11) and its receipt list
' (uPanelGridShopPredaj.4: refund, invoice payment) make that this class lacks.
Imports ObneDor.Fw.Data

Partial Public Class FiscalEcoSun

    ''' <summary>
    ''' Whether tenders were used on the open multi invoice-payment receipt, dispatched to the drivers'
    ''' ParagonUhradaFaMulti_PlatidlaPouzite as ParagonPlatidlaPouzite (FiscalEcoSun.6) does for an ordinary receipt;
    ''' a driver without the member gives False.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaPouzite() As Boolean
        If Not OKObjekt Then Return False
        Select Case TypDLL
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_PlatidlaPouzite
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_PlatidlaPouzite
            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaPouzite
            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaPouzite
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Prints the receipt the callers have opened on the device (ParagonVytvorit, or ParagonUhradaFaMultiVytvorit for
    ''' an invoice payment): each line of pParagon in its order through the driver call of its type, then closes the
    ''' receipt with the header text pHlavicka, the footer note pPata (payments, discounts, card... the callers
    ''' collect) and the payment text pSposobPlatby ("Zaplatené", "Celkom", "Uhradené"). The seller is the receipt's
    ''' responsible user, else the logged-in user. False as soon as the device refuses a line or the close.
    ''' </summary>
    Public Function BlocekTlac(pParagon As tParagon, pHlavicka As String, pPata As String, pSposobPlatby As String) As Boolean
        If pParagon Is Nothing OrElse Not OKObjekt Then Return False

        Dim Predavac As String = If(pParagon.Zodpovedny?.CeleMeno, If(ADE?.AktualnyUzivatel?.CeleMeno, String.Empty))
        Dim QrSuma As Decimal = If(String.IsNullOrEmpty(pParagon.QrKodTransakciaID), 0D, pParagon.Celkom)
        Dim Polozky As List(Of tParagonPol) = pParagon.Polozky.OfType(Of tParagonPol)().OrderBy(Function(p) p.Poradie).ToList()

        If pParagon.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury Then
            ' An invoice payment: the multi invoice-payment receipt takes each paid amount as a line.
            For Each Pol As tParagonPol In Polozky
                If Not ParagonUhradaFaMultiPolozkaPridat(Pol.NazovPolozky, CDbl(Pol.CenaCelkomDph), Pol.Poznamka) Then Return False
            Next
            Return ParagonUhradaFaMultiUzatvorit(pHlavicka, pPata, Predavac, pParagon.QrKodTransakciaID, pParagon.QrKodTransakciaDatum, QrSuma)
        End If

        For Each Pol As tParagonPol In Polozky
            Dim ID As String = Pol.CisloPolozky
            Dim Nazov As String = Pol.NazovPolozky
            Dim Mnozstvo As Double = CDbl(Pol.Vydaj)
            Dim Cena As Double = CDbl(Pol.CenaDph)
            Dim DPH As Char = VratPolozkaDphIndex(Pol.DphSadzba)
            Dim MJ As String = If(Pol.MJ?.Kod, String.Empty)
            Dim Ok As Boolean = True
            Select Case Pol.TypPolozky
                Case tParagonPol.eTypPolozky.Normalna, tParagonPol.eTypPolozky.NormalnaStorno
                    Ok = ParagonPolozkaPridat(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Pol.Poznamka)
                Case tParagonPol.eTypPolozky.ZlavaIndividualna
                    Ok = ParagonPolozkaPridatZlava(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Pol.Poznamka)
                Case tParagonPol.eTypPolozky.Prirazka
                    Ok = ParagonPolozkaPridatPrirazka(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Pol.Poznamka)
                Case tParagonPol.eTypPolozky.ZapornaPolozka
                    Ok = ParagonPolozkaPridatZapornaPolozka(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Pol.Poznamka)
                Case tParagonPol.eTypPolozky.Storno
                    Ok = ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Pol.Poznamka)
                Case tParagonPol.eTypPolozky.Vratenie
                    Ok = ParagonPolozkaPridatVratenie(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Pol.Poznamka, Pol.RefVratUid)
                Case tParagonPol.eTypPolozky.VratnyObal
                    Ok = ParagonPolozkaPridatVratnyObal(ID, Nazov, Mnozstvo, Cena, MJ, Pol.Poznamka)
                Case tParagonPol.eTypPolozky.PredajObal
                    Ok = ParagonPolozkaPridatPredajObal(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Pol.Poznamka)
                Case tParagonPol.eTypPolozky.Poznamka
                    Ok = ParagonPolozkaPridatPoznamka(ID, Nazov)
                Case tParagonPol.eTypPolozky.Kupon
                    ' A coupon lowers the receipt: one discount line per VAT rate of the receipt.
                    BlocekTlacPolozkaRozpocitajKuponPodlaSadziebDPH(pParagon, Pol)
                Case tParagonPol.eTypPolozky.Zaloha
                    Ok = ParagonPolozkaPridatZaloha(ID, Nazov, Cena, DPH, Pol.Poznamka)
            End Select
            If Not Ok Then Return False
        Next

        ' The older Elcom/Bowa drivers keep no receipt UID: the close is told so by Nothing (ParagonUzatvorit_NastavUid).
        Dim Blocek As tParagon = If(TypDLL = eTypDLL.EFoxTcp OrElse TypDLL = eTypDLL.EFoxComm OrElse TypDLL = eTypDLL.BowaComm, Nothing, pParagon)
        Return ParagonUzatvorit(Blocek, pHlavicka, pPata, Predavac, CDbl(pParagon.Celkom), pSposobPlatby, pParagon.ParagonCislo, pParagon.ParagonDatum,
                                pParagon.QrKodTransakciaID, pParagon.QrKodTransakciaDatum, QrSuma)
    End Function

End Class

Imports DevExpress.XtraEditors
Imports Elcomm
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridVe
        Inherits uPanelGrid
        Implements iFiscalSelneRixForm

#Region "EDI"
        ''' <summary>
        ''' Builds the TXT line: the tag followed by nine 70-wide text fields. Only the first and
        ''' the last carry text; the seven in between are always empty.
        ''' </summary>
        Private Function VratTXT_TXT(ByVal Faktura As tDokladVE, modifikacia As Integer) As String
            Dim NastAplik As NastaveniaSelneRix = DirectCast(Me.Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia
            Dim org As tOrganizacia = NastAplik.Global.VlastnaOrganizacia
            Dim strRiadok As String = ""
            Dim strPom As String = ""
            ' Velvovik handling needs both the application flag and a customer name containing this
            ' literal. ToLower uses the current culture. Faktura.Organizacia and its Nazov must be
            ' set, or this line throws.
            Dim bVelvovik As Boolean = (oAplikaciaData.SpolocneAppData.Velvovik AndAlso Faktura.Organizacia.Nazov.ToLower.Contains("metro"))
            strRiadok = "TXT"
            ' Value 2 takes the own organization's register text, falling back to a fixed label.
            ' Values 5 and 7 take the global register text, which may be empty. Replace removes
            ' only CR+LF pairs, so a lone line feed stays in the text.
            If modifikacia = 2 Then
                strPom = If(org.ObchodnyRegister.IsNotEmpty, org.ObchodnyRegister.Replace(ControlChars.NewLine, String.Empty), "Obchodný register.")
            ElseIf modifikacia.IsInList(5, 7) Then 'obchodny register vlozeny do txt line 1
                strPom = If(NastAplik.Global.ObchodnyRegister.IsNotEmpty, NastAplik.Global.ObchodnyRegister.Replace(ControlChars.NewLine, String.Empty), "")
            Else
                ' Galratro and Velvovik customers get an empty first field; all others get the
                ' reverse-charge note.
                If oAplikaciaData.SpolocneAppData.Galratro Or bVelvovik Then
                    strPom = ""
                Else
                    strPom = "Reverse Charge"
                End If
            End If
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            strPom = ""
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            strPom = ""
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            strPom = ""
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            strPom = ""
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            strPom = ""
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            strPom = ""
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            strPom = ""
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            ' The last field carries the reverse-charge note only for Telbevel invoices with a
            ' nonzero zero-rate base.
            If Faktura.ZakladNulova <> 0 And oAplikaciaData.SpolocneAppData.Telbevel Then
                strPom = "Reverse charge"
            Else
                strPom = ""
            End If
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)

            Return strRiadok
        End Function

        ''' <summary>
        ''' Builds the REG line with exactly one 70-wide field. It holds the reverse-charge wording
        ''' for every customer except Velvovik customers, who get an empty field of the same width.
        ''' </summary>
        Private Function VratTXT_REG(ByVal Faktura As tDokladVE, modifikacia As Integer) As String
            Dim NastAplik As NastaveniaSelneRix = DirectCast(Me.Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia
            Dim org As tOrganizacia = NastAplik.Global.VlastnaOrganizacia
            Dim bVelvovik As Boolean = (oAplikaciaData.SpolocneAppData.Velvovik AndAlso Faktura.Organizacia.Nazov.ToLower.Contains("metro"))
            Dim strRiadok As String = ""
            Dim strPom As String = ""
            strRiadok = "REG"
            If bVelvovik = False Then
                strPom = "Prenesenie daňovej povinnosti"
                strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            Else
                strPom = ""
                strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            End If

            Return strRiadok
        End Function

        ''' <summary>
        ''' Template SUM line holding labels in place of values, with the same widths in the same
        ''' order as VratTXT_SUM. Labels number fields from 2, with the SUM tag as field 1. Each
        ''' label fits its width, so the output shows where each field starts.
        ''' </summary>
        Private Function VratTXT_SUM12() As String
            Dim strRiadok As String = ""
            Dim strPom As String = ""
            strRiadok = "SUM"
            strPom = "SUM2_bez0"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM3_bezm"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM4_bezv"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM5_bezs"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM6"
            strRiadok += EdiNastavDlzkuLeft(strPom, 5, True, True)
            strPom = "SUM7"
            strRiadok += EdiNastavDlzkuLeft(strPom, 5, True, True)
            strPom = "SUM8_scm"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM9_scv"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM10_scs"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM11_sd"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM12_mno"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM13_dphs"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM14__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM15_zl0"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM16__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM17_zlm"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM18__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM19_zlv"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM20__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM21_zl"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM22__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM23_pr0"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM24__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM25_prm"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM26__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM27_prv"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM28__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM29_pr"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM30_dphs"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM31__"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "SUM32 zaloha"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM33 zaloha"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM34 uhradi"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM35 zaok"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "SUM36_"
            strRiadok += EdiNastavDlzkuLeft(strPom, 6, True, True)
            strPom = "Sum37"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "Sum38"
            strRiadok += EdiNastavDlzkuLeft(strPom, 5, True, True)
            strPom = "Sum39"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "Sum40"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "Sum41"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "Sum42"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = "Sum43"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "Sum44"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "Sum45"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)
            strPom = "Sum46"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)

            Return strRiadok
        End Function

        ''' <summary>
        ''' Builds the SUM line. Each field's position depends on every earlier width, so adding,
        ''' removing or reordering a call moves all later fields. The zakladPDP_* arguments are the
        ''' reverse-charge bases per rate, and zakladPDPpredZlavou is the base before discount.
        ''' VratTXT_SUM12 holds the same widths in the same order.
        ''' </summary>
        Private Function VratTXT_SUM(ByVal Faktura As tDokladVE, ByVal pocitadlo As Integer, ByVal zakladPDP_zakladna As Decimal, ByVal zakladPDP_znizena1 As Decimal, ByVal zakladPDP_znizena2 As Decimal, ByVal zakladPDPpredZlavou As Decimal, ByVal modifikacia As Integer) As String
            Dim NastAplik As NastaveniaSelneRix = DirectCast(Me.Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia
            Dim bVelvovik As Boolean = (oAplikaciaData.SpolocneAppData.Velvovik AndAlso Faktura.Organizacia.Nazov.ToLower.Contains("metro"))
            Dim strRiadok As String = ""
            Dim strPom As String = ""
            strRiadok = "SUM"

            Dim zakladPDP_telbevel As Decimal = 0
            Dim zakladOO As Decimal = zakladPDP_zakladna + zakladPDP_znizena1 + zakladPDP_znizena2 'o.o. = odvodovo oslobodene = v tlaci zakladna nulova
            ' Example: PDP bases 100 + 50 + 20 give zakladOO 170. With zakladPDPpredZlavou 500,
            ' zakladPDP_telbevel is 330. It is written at 236 only when positive and is subtracted
            ' from the total discount at 251.
            zakladPDP_telbevel = zakladPDPpredZlavou - zakladOO 'rozdiel od zakladu PDP = oblast (1.2.3.4.5) v tlaci musi zostat : na EDI sa PDP posiela v samostanom riadku, preto sa nemusi odcitavat

            ' With modifikacia 5 and the Telbevel flag, the zero-rate base is written without
            ' removing the PDP bases. The basic-rate PDP field at 331 is then left blank, so that
            ' amount does not also appear there.
            If modifikacia = 5 AndAlso oAplikaciaData.SpolocneAppData.Telbevel Then
                strPom = If(Faktura.CudziaMena, Faktura.CmZakladNulova, Faktura.ZakladNulova).ToStringInvariant(2)
                strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad nulovej sadzby
            Else
                Dim zakladPDP_nulova As Decimal = If(bVelvovik, zakladOO, 0)    'bez odvodovo oslobodenych - iba zaklad pred zlavou
                ' Example: ZakladNulova 400 and zakladOO 170 give 230 here for most customers. For
                ' an Velvovik customer zakladPDP_nulova is also 170, so the written value stays
                ' 400.
                strPom = (If(Faktura.CudziaMena, Faktura.CmZakladNulova, Faktura.ZakladNulova) - zakladOO + zakladPDP_nulova).ToStringInvariant(2)
                strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad nulovej sadzby
            End If

            Dim pridavokZnizena2 As Decimal = 0
            strPom = (If(Faktura.CudziaMena, Faktura.CmZakladZnizena2, Faktura.ZakladZnizena2) + pridavokZnizena2).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad znizenej sadzby2
            Dim pridavokZakladna As Decimal = 0
            strPom = (If(Faktura.CudziaMena, Faktura.CmZakladZakladna, Faktura.ZakladZakladna + pridavokZakladna)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad zakladnej sadzby
            strPom = (If(Faktura.CudziaMena, (Faktura.CmZakladNulova + Faktura.CmZakladZnizena + Faktura.CmZakladZakladna), (Faktura.ZakladNulova + Faktura.ZakladZnizena + Faktura.ZakladZakladna))).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Zaklad dane spolu (v cudzej mene, ak je nastavena mena)
            ' The rates are fixed text here and are not read from the invoice. Changing a rate
            ' means editing these literals together with 309.
            strPom = "19.00"
            strRiadok += EdiNastavDlzkuLeft(strPom, 5, True, True) 'znizena sadzba dane
            strPom = "23.00"
            strRiadok += EdiNastavDlzkuLeft(strPom, 5, True, True) 'zakladna sadzba dane
            strPom = (If(Faktura.CudziaMena, Faktura.CmDphZnizena2, Faktura.DphZnizena2)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'znizena2 sadzba dane
            strPom = (If(Faktura.CudziaMena, Faktura.CmDphZakladna, Faktura.DphZakladna)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zakladna sadzba dane
            strPom = (If(Faktura.CudziaMena, Faktura.CmDphZnizena + Faktura.CmDphZakladna, Faktura.DphZnizena + Faktura.DphZakladna)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Suma dane spolu (v cudzej mene, ak je nastavena mena)
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'hmotnost ziada sa prazdne
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'mnozstvo dodavok
            strPom = (If(Faktura.CudziaMena, Faktura.CmZakladNulova + Faktura.CmZakladZnizena + Faktura.CmZakladZakladna, Faktura.ZakladNulova + Faktura.ZakladZnizena + Faktura.ZakladZakladna)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota tovaru pred zlavami s DPH (v cudzej mene, ak je nastavena mena)
            ' A zero percentage leaves the field empty instead of writing 0.000.
            If Faktura.ZlavySpoluPercento <> 0 Then
                strPom = Faktura.ZlavySpoluPercento.ToStringInvariant(3)
            Else
                strPom = ""
                If modifikacia = 10 Then
                End If
            End If
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'celkova zlava pred zostavami v %
            ' This checks the application-wide Velvovik flag, not bVelvovik, so the field is blank
            ' for every customer while that flag is set.
            If (zakladPDP_telbevel > 0) AndAlso oAplikaciaData.SpolocneAppData.Velvovik = False Then
                strPom = zakladPDP_telbevel.ToStringInvariant(2)
            Else
                strPom = ""
                If modifikacia = 10 Then strPom = "0.00"
            End If
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Doplnok k celkovej zlave, pri cene 0 DPH 0%
            strPom = ""
            ' Modifikacia 10 writes explicit zeros where other modes leave the field empty.
            If modifikacia = 10 Then strPom = "0.000"
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'Percenta celkovej zlavy z DPH s nulovou sadzbou
            strPom = ""
            If modifikacia = 10 Then strPom = "0.00"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota celkovej zlavy pri cene 0 DPH 0% - len pre oddelenie v tlaci
            If Faktura.ZlavySpoluPercento <> 0 Then
                strPom = Faktura.ZlavySpoluPercento.ToStringInvariant(3)
            Else
                strPom = ""
                If modifikacia = 10 Then strPom = "0.000"
            End If
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'Percenta celkovej zlavy
            If Faktura.ZlavySpolu <> 0 Then
                ' Example: ZlavySpolu 350 with zakladPDP_telbevel 330 writes 20.00. The same
                ' discount appears in full at 270.
                strPom = (Faktura.ZlavySpolu - zakladPDP_telbevel).ToStringInvariant(2)
            Else
                strPom = ""
            End If
            ' For modifikacia 10 this writes 0.00 even when ZlavySpolu is nonzero.
            If modifikacia = 10 Then strPom = "0.00"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota celkovej zlavy-bez zlavy v percentach, len v sume v tlaci
            If Faktura.ZlavySpoluPercento <> 0 Then
                Dim ZlavySpoluPercento As String = Faktura.ZlavySpoluPercento.ToStringInvariant(3)
                ' Under the Velvovik flag this percent is left blank if its text already appears in
                ' the line, to avoid repeating it. Contains searches the whole line built so far,
                ' so a match in any earlier field also blanks it.
                If oAplikaciaData.SpolocneAppData.Velvovik AndAlso strRiadok.Contains(ZlavySpoluPercento) Then
                    strPom = ""
                Else
                    strPom = ZlavySpoluPercento
                End If
            Else
                strPom = ""
                If modifikacia = 10 Then strPom = "0.000"
            End If
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'Percenta celkovej zlavy
            If Faktura.ZlavySpolu <> 0 Then
                strPom = (Faktura.ZlavySpolu).ToStringInvariant(2)
            Else
                strPom = ""
                If modifikacia = 10 Then strPom = "0.00"
            End If
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota celkovej zlavy-bez zlavy v percentach, len v sume v tlaci
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'Percenta celkovej zlavy na polozke
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota celkovej zlavy na polozke
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'Percenta celkovej zlavy na polozke
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota celkovej zlavy na polozke
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'Percenta celkovej zlavy na polozke
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota celkovej zlavy na polozke
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'Percenta celkovej zlavy na polozke
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota celkovej zlavy na polozke
            strPom = (If(Faktura.CudziaMena, Faktura.CmCelkom, Faktura.Celkom)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Celkova suma v EUR (ak je nastavena cudzia mena v CudzejMene)
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True) 'Zaokruhlenie na polozke
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Suma zaokruhlenia
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Mena v ktorej su vyjadrene sumy
            strPom = (If(Faktura.CudziaMena, Faktura.CmCelkom, Faktura.Celkom)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Celkova suma v EUR + DPH (ak je nastavena cudzia mena v CudzejMene)
            strPom = "0.00"
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Zaloha
            ' The item count written is pocitadlo minus one: 6 writes "5", and 0 writes "-1".
            strPom = (pocitadlo - 1).ToString
            strRiadok += EdiNastavDlzkuLeft(strPom, 6, True, True) 'Pocet poloziek v danom dokumente
            Dim zakladPDP_nulovaSpolu As Decimal = 0
            strPom = (If(Faktura.CudziaMena, Faktura.CmZakladZnizena1, Faktura.ZakladZnizena1)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Zaklad dane znizena sadzba1 DPH
            strPom = "5.00"
            strRiadok += EdiNastavDlzkuLeft(strPom, 5, True, True) 'Sadzba dane znizena sadzba1 DPH
            strPom = (If(Faktura.CudziaMena, Faktura.CmDphZnizena1, Faktura.DphZnizena1)).ToStringInvariant(2)
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Hodnota dane znizena sadzba1 DPH
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)

            strPom = ""
            strRiadok += EdiNastavDlzkuLeft(strPom, 7, True, True)
            strPom = ""

            strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True)

            ' Every branch appends three 12-wide fields, so the line length stays the same whether
            ' or not the PDP bases are sent.
            If bVelvovik = False Then
                strPom = zakladPDP_znizena1.ToStringInvariant(2)
                strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad PDP znizena sadzba 1
                strPom = zakladPDP_znizena2.ToStringInvariant(2)
                strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad PDP znizena sadzba 2
                If modifikacia = 5 And oAplikaciaData.SpolocneAppData.Telbevel Then
                    strPom = ""
                    strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad PDP zakladna sadzba
                ElseIf modifikacia = 10 Then 'FAKE
                    strPom = ""
                    strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad PDP zakladna sadzba
                Else
                    strPom = zakladPDP_zakladna.ToStringInvariant(2)
                    strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'zaklad PDP zakladna sadzba
                End If
            Else
                strPom = ""
                strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'Linka Red13 - PDP nemusi
                strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'byt posielana v DOKL
                strRiadok += EdiNastavDlzkuLeft(strPom, 12, True, True) 'po tomto riadku
            End If
            Return strRiadok
        End Function
#Region "HDR"
        ''' <summary>
        ''' Template HDR line holding labels in place of values. Each label fits within its width,
        ''' so the output shows the start and extent of every field.
        ''' </summary>
        Private Function vratTXTD_HDR12() As String
            Dim strRiadok As String = ""
            Dim strPom As String = ""
            strRiadok = "HDR"
            strPom = "HDR2_cisloDL"
            strRiadok += EdiNastavDlzkuRight(strPom, 15, True, True)
            strPom = "HD3vyst"
            strRiadok += EdiNastavDlzkuRight(strPom, 8, True, True)
            strPom = "HD4odj"
            strRiadok += EdiNastavDlzkuRight(strPom, 8, True, True)
            strPom = "HD5_"
            strRiadok += EdiNastavDlzkuRight(strPom, 4, True, True)
            strPom = "HD6pri"
            strRiadok += EdiNastavDlzkuRight(strPom, 8, True, True)
            strPom = "HD7_"
            strRiadok += EdiNastavDlzkuRight(strPom, 4, True, True)
            strPom = "HD8doprava"
            strRiadok += EdiNastavDlzkuRight(strPom, 17, True, True)
            strPom = "HD9objed"
            strRiadok += EdiNastavDlzkuRight(strPom, 15, True, True)
            strPom = "HD10faktura"
            strRiadok += EdiNastavDlzkuRight(strPom, 15, True, True)
            strPom = "HDR11eanKupuj"
            strRiadok += EdiNastavDlzkuRight(strPom, 17, True, True)
            strPom = "HDR12eanDodan"
            strRiadok += EdiNastavDlzkuRight(strPom, 17, True, True)
            strPom = "HDR13eanFakt"
            strRiadok += EdiNastavDlzkuRight(strPom, 17, True, True)
            strPom = "HDR14eanDodav"
            strRiadok += EdiNastavDlzkuRight(strPom, 17, True, True)
            strPom = "HDR15eanDistr"
            strRiadok += EdiNastavDlzkuRight(strPom, 17, True, True)
            strPom = "HDR16NazovKupuj1"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR17NazovKupuj2"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR18NazovPreva1"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR19NazovPreva2"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR20NazovFaktur1"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR21NazovFaktur2"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR22NazovDodav1"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR23NazovDodav2"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR24NazovDodPR1"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR25NazovDodPR2"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR26volnyText"
            strRiadok += EdiNastavDlzkuRight(strPom, 70, True, True)
            strPom = "HDR27DodUlica1"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR28DodUlica2"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR29DodMesto"
            strRiadok += EdiNastavDlzkuRight(strPom, 35, True, True)
            strPom = "HDR30"
            strRiadok += EdiNastavDlzkuRight(strPom, 6, True, True)
            strPom = "HDR31DodICO"
            strRiadok += EdiNastavDlzkuRight(strPom, 15, True, True)
            strPom = "HDR32DodDIC"
            strRiadok += EdiNastavDlzkuRight(strPom, 15, True, True)
            strPom = "HDR33DodObchodnyRegister"
            strRiadok += EdiNastavDlzkuRight(strPom, 140, True, True)

            strPom = "HDR34___"
            strRiadok += EdiNastavDlzkuRight(strPom, 8, True, True)
            Return strRiadok
        End Function

#End Region

#End Region

    End Class
End Namespace

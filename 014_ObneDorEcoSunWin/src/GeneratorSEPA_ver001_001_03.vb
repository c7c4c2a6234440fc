' Builds an ISO 20022 customer credit transfer initiation XML for a bank payment order held in
' oPrikazHB, written into three string buffers. PripravPrvyHlavickovyRiadok fills
' NavratovyPrvyRiadok with the XML prolog, the group header and the initiating party.
' PripravHlRiadok adds one PmtInf block per order item to NavratovyRiadok.
' PripravPoslednyHlavickovyRiadok fills NavratovyPoslednyRiadok with the closing tags. For home
' banking type B7500_02H, both the header and the footer write nothing. Text comparison mode makes
' the string Select Case below case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class GeneratorSEPA_ver001_001_03
    Inherits GeneratorHomeBankingBase

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    ''' <summary>
    ''' Only type B7500_01P selects a report; for any other type, InyTypReportu and oreportName keep
    ''' whatever values they already had.
    ''' </summary>
    Public Overrides Sub VyberReport(ByVal ltypHB As tCisHomeBank)
        Select Case oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B7500_01P
                InyTypReportu = 0
                oreportName = "PrikUhr_7500"
        End Select
    End Sub

    Public Overrides Sub GenerujTlacak()
    End Sub

    Public Overrides Sub PripravPrvyHlavickovyRiadok()
        ' Type B7500_02H returns early, so it gets no XML prolog or group header.
        Select Case oPrikazHB.otypHB.XTypHB.IdTypeHB

            Case eTypyHomeBank.B7500_02H
                Return
        End Select

        SpojRiadok(NavratovyPrvyRiadok, DajXMLHlavicku, True)
        SpojRiadok(NavratovyPrvyRiadok, DajXMLDocType, True)

        SpojRiadok(NavratovyPrvyRiadok, "<CstmrCdtTrfInitn>", True)

        'Group Header
        SpojRiadok(NavratovyPrvyRiadok, "<GrpHdr>", True)
        ' MsgId is "MCCT" followed by the 16-digit due date, down to ten-thousandths of a second,
        ' giving 20 characters; two orders with the same due timestamp would share an id.
        SpojRiadok(NavratovyPrvyRiadok, $"<MsgId>MCCT{oPrikazHB.oPrikazHlavicka.DatumSplatnosti.ToString("yyMMddHHmmssffff")}</MsgId>", True)
        ' The "s" format gives yyyy-MM-ddTHH:mm:ss, so the creation time shown is the due date,
        ' not the moment of generation.
        SpojRiadok(NavratovyPrvyRiadok, $"<CreDtTm>{oPrikazHB.oPrikazHlavicka.DatumSplatnosti.ToString("s")}</CreDtTm>", True)
        ' This count matches the number of PmtInf blocks, because PripravHlRiadok writes exactly
        ' one block per item.
        SpojRiadok(NavratovyPrvyRiadok, $"<NbOfTxs>{oPrikazHB.oPrikazHlavicka.Polozky.Count.ToString()}</NbOfTxs>", True)
        ' DajCiastku pads the amount to width 16 with spaces; Trim removes the padding so the
        ' element holds only the figure.
        SpojRiadok(NavratovyPrvyRiadok, $"<CtrlSum>{DajCiastku(oPrikazHB.oPrikazHlavicka.CelkovaCiastka, "CelkovaCiastka", eAkyTyp.typ1, 16, " ").Trim()}</CtrlSum>", True)

        SpojRiadok(NavratovyPrvyRiadok, "<InitgPty>", True)
        SpojRiadok(NavratovyPrvyRiadok, $"<Nm>{oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Organizacia?.Nazov}</Nm>", True)

        SpojRiadok(NavratovyPrvyRiadok, "<PstlAdr>", True)
        SpojRiadok(NavratovyPrvyRiadok, $"<Ctry>{DajAdresuStatKod(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial)}</Ctry>", True)
        SpojRiadok(NavratovyPrvyRiadok, $"<AdrLine>{DajAdresuUlicaCislo(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial)}</AdrLine>", True)
        SpojRiadok(NavratovyPrvyRiadok, $"<AdrLine>{DajAdresu(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial)?.Mesto}</AdrLine>", True)
        SpojRiadok(NavratovyPrvyRiadok, "</PstlAdr>", True)
        SpojRiadok(NavratovyPrvyRiadok, "<Id>", True)
        ' An organisation is identified by ICO under OrgId, and otherwise a Kmen by RodneCislo
        ' under PrvtId; if neither exists, an empty Id element is written.
        If oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Organizacia IsNot Nothing Then
            SpojRiadok(NavratovyPrvyRiadok, "<OrgId>", True)
            SpojRiadok(NavratovyPrvyRiadok, "<Othr>", True)
            SpojRiadok(NavratovyPrvyRiadok, $"<Id>{oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Organizacia?.ICO}</Id>", True)
            SpojRiadok(NavratovyPrvyRiadok, "<SchmeNm>", True)
            SpojRiadok(NavratovyPrvyRiadok, "<Cd>TXID</Cd>", True)
            SpojRiadok(NavratovyPrvyRiadok, "</SchmeNm>", True)
            SpojRiadok(NavratovyPrvyRiadok, "</Othr>", True)
            SpojRiadok(NavratovyPrvyRiadok, "</OrgId>", True)
            'FO
        ElseIf oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Kmen IsNot Nothing Then
            SpojRiadok(NavratovyPrvyRiadok, "<PrvtId>", True)
            SpojRiadok(NavratovyPrvyRiadok, "<Othr>", True)
            SpojRiadok(NavratovyPrvyRiadok, $"<Id>{oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial?.Kmen?.RodneCislo}</Id>", True)
            SpojRiadok(NavratovyPrvyRiadok, "<SchmeNm>", True)
            SpojRiadok(NavratovyPrvyRiadok, "<Cd>TXID</Cd>", True)
            SpojRiadok(NavratovyPrvyRiadok, "</SchmeNm>", True)
            SpojRiadok(NavratovyPrvyRiadok, "</Othr>", True)
            SpojRiadok(NavratovyPrvyRiadok, "</PrvtId>", True)
        End If
        SpojRiadok(NavratovyPrvyRiadok, "</Id>", True)

        SpojRiadok(NavratovyPrvyRiadok, "</InitgPty>", True)

        SpojRiadok(NavratovyPrvyRiadok, "</GrpHdr>", True)

    End Sub

    Public Overrides Sub PripravPoslednyHlavickovyRiadok()

        ' The buffer is cleared before the type check, so B7500_02H ends with an empty footer
        ' rather than stale text.
        NavratovyPoslednyRiadok = String.Empty

        Select Case oPrikazHB.otypHB.XTypHB.IdTypeHB

            Case eTypyHomeBank.B7500_02H
                Return
        End Select

        SpojRiadok(NavratovyPoslednyRiadok, "</CstmrCdtTrfInitn>", True)
        SpojRiadok(NavratovyPoslednyRiadok, "</Document>", False)

    End Sub

    ''' <summary>
    ''' The base preparation runs first; then each item becomes its own payment information block.
    ''' </summary>
    Public Overrides Sub PripravHlRiadok()
        MyBase.PripravHlRiadok()

        ' The counter starts at 1 and numbers the PmtInf ids in item order.
        Dim lPocitadlo As Integer = 0

        For Each polozka As tPrikazPolozka In oPrikazHB.oPrikazHlavicka.Polozky
            lPocitadlo += 1

            Dim PlatitelaIBAN As String
            SpojRiadok(NavratovyRiadok, "<PmtInf>", True)
            ' PmtInfId = Poskladame si ho z Dátumu a Počitadla platieb:
            SpojRiadok(NavratovyRiadok, $"<PmtInfId>{DateTime.Now.ToString("yyMMdd")}{lPocitadlo.ToString().PadLeft(5, "0"c)}</PmtInfId>", True)

            ' PmtMtd = TRF – pevná hodnota
            SpojRiadok(NavratovyRiadok, "<PmtMtd>TRF</PmtMtd>", True)

            ' Podľa kódu banky meníme hodnotu BtchBookg
            PlatitelaIBAN = PlatitelaUcet(eCoDatUcet.kodBanky, eAkyTyp.typ1, 4, "0", "")
            ' BtchBookg is false for bank codes 0900 and 7500 and true for 1100; for any other
            ' code the element is left out.
            Select Case PlatitelaIBAN
                Case "0900", "7500"
                    SpojRiadok(NavratovyRiadok, "<BtchBookg>false</BtchBookg>", True)
                Case "1100"
                    SpojRiadok(NavratovyRiadok, "<BtchBookg>true</BtchBookg>", True)
            End Select

            ' NbOfTxs = 1
            SpojRiadok(NavratovyRiadok, "<NbOfTxs>1</NbOfTxs>", True)

            ' CtrlSum - celková suma platby v rámci Dávky (v danom prípade - len jeden príkaz v dávke)
            SpojRiadok(NavratovyRiadok, $"<CtrlSum>{DajCiastku(polozka.Ciastka, "Čiastka v dávke", eAkyTyp.typ1, 11, " ").Trim()}</CtrlSum>", True)

            SpojRiadok(NavratovyRiadok, "<PmtTpInf>", True)
            SpojRiadok(NavratovyRiadok, "<InstrPrty>NORM</InstrPrty>", True)
            SpojRiadok(NavratovyRiadok, "<SvcLvl>", True)
            SpojRiadok(NavratovyRiadok, "<Cd>SEPA</Cd>", True)
            SpojRiadok(NavratovyRiadok, "</SvcLvl>", True)

            ' The INST local instrument is written only when OkamzitaPlatbaInstant is set;
            ' otherwise PmtTpInf holds just the priority and service level.
            If OkamzitaPlatbaInstant Then
                SpojRiadok(NavratovyRiadok, "<LclInstrm>", True)
                SpojRiadok(NavratovyRiadok, "<Cd>INST</Cd>", True)
                SpojRiadok(NavratovyRiadok, "</LclInstrm>", True)
            End If

            SpojRiadok(NavratovyRiadok, "</PmtTpInf>", True)

            ' ReqdExctnDt - požadovaný dátum vykonania
            SpojRiadok(NavratovyRiadok, $"<ReqdExctnDt>{DateTime.Now.ToString("yyyy-MM-dd")}</ReqdExctnDt>", True)

            SpojRiadok(NavratovyRiadok, "</PmtInf>", True)

        Next

    End Sub

End Class

' Builds employee attachment rows for the mvpp2026 XML export of a social insurance report, and
' computes a pay date in the month after the reporting period. PridajPrilohuMVPPTrieda2026 copies
' one report attachment into an XML-serializable row: identity, employee type, assessment bases
' and premiums. Items that depend on the period are gated by the reporting year and month held in
' uow.AplikaciaData.ROT. Optional elements follow the XmlSerializer convention, where a field is
' written only when its matching Specified flag is True. DajDatumVyplaty reads the global payroll
' settings, may first fill in an account and reload them, and then places the configured pay day
' in the following month.
Imports System.Xml.Serialization
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.QueryObject

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' Pridaj prilohu.
    ''' </summary>
    ''' <param name="prilohaVykazu">The priloha vykazu.</param>
    ''' <returns>PoistneZamestnancovTypePoistneZamestnanca.</returns>
    Private Function PridajPrilohuMVPPTrieda2026(ByVal prilohaVykazu As tVykazSocialnaPoistovnaPriloha, ByVal porc As Integer) As mvpp2026.PoistneZamestnancovTypePoistneZamestnanca

        ' A new row is built on each call, and porc becomes its sequence number pc, so the caller
        ' supplies the numbering.
        Dim subjekt As New mvpp2026.PoistneZamestnancovTypePoistneZamestnanca()

        subjekt.pc = porc.ToString()

        If prilohaVykazu.PracovnyPomer IsNot Nothing Then
            If prilohaVykazu.PracovnyPomer.Zamestnanec IsNot Nothing Then
                ' The birth number is set only when both the employment and the employee exist;
                ' otherwise rc stays unset. The employee is cast to tOsoba to reach RodneCislo.
                subjekt.rc = CType(prilohaVykazu.PracovnyPomer.Zamestnanec, tOsoba).RodneCislo.Trim()
            End If
        End If

        '1. prílohy - zamestnanci
        If String.IsNullOrEmpty(prilohaVykazu.PracovnyPomer.ICPVznec) Then
            '2020-10 na základe žiadosti Sociálnej poisťovne
            subjekt.icpv = "000000000000"
        Else
            ' The value is trimmed and left-padded with zeros, so "12345" becomes "000000012345".
            ' Values already longer than 12 characters are not cut. An empty value gets twelve
            ' zeros instead.
            subjekt.icpv = prilohaVykazu.PracovnyPomer.ICPVznec.Trim().PadLeft(12, "0"c)
        End If

        subjekt.pocDni = prilohaVykazu.KalenarneDni.ToString()

        '16.11.2016 RLFO
        '18.01.2017 RLFO
        If prilohaVykazu.PracovnyPomer IsNot Nothing AndAlso prilohaVykazu.PracovnyPomer.Parametre IsNot Nothing _
            AndAlso prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then
            'DPP a SD zamestnanci SK
            If prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP = "ZECDDPP" Then
                ' Codes are matched between pipe delimiters so only whole codes count: "|ZECD1|"
                ' is not a substring of "|ZECD1B|ZECD1DPP|". ZECDDPP maps to ZECD3V with no
                ' further check. The 1 and 2 groups also need a positive employee SP base. Any
                ' other code, or those codes with a zero base, goes to DajTypZecRLFO_MVPP. Without
                ' DruhRLFO, typZec keeps its default.
                subjekt.typZec = mvpp2026.ZamestnanecType.ZECD3V
            ElseIf "|ZECD1B|ZECD1DPP|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") _
                  AndAlso prilohaVykazu.VZSPZamestnanec > 0D Then
                subjekt.typZec = mvpp2026.ZamestnanecType.ZECD1V
            ElseIf "|ZECD2B|ZECD2DPP|".Contains("|" & prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP & "|") _
                  AndAlso prilohaVykazu.VZSPZamestnanec > 0D Then
                subjekt.typZec = mvpp2026.ZamestnanecType.ZECD2V
            Else
                subjekt.typZec = DajTypZecRLFO_MVPP(prilohaVykazu.PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP)
            End If
        End If

        subjekt.vynimkaVZ = CType(IIf(String.IsNullOrEmpty(prilohaVykazu.VynimkaVZ), mvpp2026.PoistneZamestnancaTypeVynimkaVZ.Item0, mvpp2026.PoistneZamestnancaTypeVynimkaVZ.Item0), mvpp2026.PoistneZamestnancaTypeVynimkaVZ)

        If Not String.IsNullOrEmpty(prilohaVykazu.RozsahSPstr) Then
            ' Because the string is not empty here, "2".Contains is true only for exactly "2". So
            ' rozsahSP is written just in that case and is otherwise left unset.
            If "2".Contains(prilohaVykazu.RozsahSPstr) Then
                subjekt.rozsahSP = prilohaVykazu.RozsahSPstr
            End If
        End If

        ' Employer assessment bases are copied per fund, and the employee-side bases follow.
        subjekt.vzNp = prilohaVykazu.VZNPZamestnavatel
        subjekt.vzSp = prilohaVykazu.VZSPZamestnavatel
        subjekt.vzIp = prilohaVykazu.VZIPZamestnavatel
        subjekt.vzPvn = prilohaVykazu.VZPvNZamestnavatel
        subjekt.vzUp = prilohaVykazu.VZUPZamestnavatel
        subjekt.vzGp = prilohaVykazu.VZGPZamestnavatel
        subjekt.vzRfs = prilohaVykazu.VZRFSZamestnavatel '2022/08 RFS
        subjekt.vzZecNp = prilohaVykazu.VZNPZamestnanec '09/2017 RLFO
        subjekt.vzZecSp = prilohaVykazu.VZSPZamestnanec '09/2017 RLFO

        subjekt.vzZecIp = prilohaVykazu.VZIPZamestnanec 'iba pre zamestnanca RSSP napr. opatrovateľka
        subjekt.vzZecPvn = prilohaVykazu.VZPvNZamestnanec '09/2017 RLFO
        ' The employee UP, GP and RFS bases are fixed at zero, whatever the attachment holds.
        subjekt.vzZecUp = 0D '05/2021 RLFO
        subjekt.vzZecGp = 0D '05/2021 RLFO
        subjekt.vzZecRfs = 0D '2022/08 RFS

        ' The OSP base is written only for a municipal police employee whose insurer has municipal
        ' police, and only when the period's first day (month Obdobie of year AppRok.Rok) is not
        ' before the cutoff in the condition. For example, a period one month before the cutoff
        ' month is excluded.
        If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt _
            AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu _
             AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
            subjekt.vzZecOsp = prilohaVykazu.VZOSPZamestnanec '09/2019
            ' Without this flag XmlSerializer leaves vzZecOsp out of the output.
            subjekt.vzZecOspSpecified = True '09/2019
        End If


        ' Premium amounts for employer and employee; the employee UP, GP and RFS premiums are
        ' zeroed just like their bases.
        subjekt.npZamtel = prilohaVykazu.NPZamestnavatel
        subjekt.npZamnec = prilohaVykazu.NPZamestnanec
        subjekt.spZamtel = prilohaVykazu.SPZamestnavatel
        subjekt.spZamnec = prilohaVykazu.SPZamestnanec
        subjekt.ipZamtel = prilohaVykazu.IPZamestnavatel
        subjekt.ipZamnec = prilohaVykazu.IPZamestnanec
        subjekt.pvnZamtel = prilohaVykazu.PvNZamestnavatel
        subjekt.pvnZamnec = prilohaVykazu.PvNZamestnanec
        subjekt.upZamtel = prilohaVykazu.UPZamestnavatel
        subjekt.upZamnec = 0D '02/2021 prestáva byť poistencom ÚP
        subjekt.gpZamtel = prilohaVykazu.GPZamestnavatel
        subjekt.gpZamnec = 0D '02/2021 prestáva byť poistencom GP
        subjekt.rfsZamtel = prilohaVykazu.RFSZamestnavatel '08/2022 RFS
        subjekt.rfsZamnec = 0D '08/2022 RFS
        ' This uses the same three-part condition as the OSP base above, so the base and the
        ' premium are either both written or both omitted.
        If prilohaVykazu.PracovnyPomer.Parametre.ObecPolicajt AndAlso prilohaVykazu.Vykaz.SocPoistovna.MaObecnuPoliciu _
            AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then
            subjekt.ospZamnec = prilohaVykazu.OSPZamestnanec '09/2019
            subjekt.ospZamnecSpecified = True '09/2019
        End If

        'ak som PFP poistencom
        If prilohaVykazu.PracovnyPomer.PoistenecPFP _
            AndAlso Not uow.AplikaciaData.ROT.ObdobieRokMesiac < 202203 Then

            subjekt.vzPfp = prilohaVykazu.VZPfpZamestnavatel 'VZ
            subjekt.pfpZamtel = prilohaVykazu.PfpZamestnavatel '05/2021

            subjekt.vzPfpSpecified = True
            subjekt.pfpZamtelSpecified = True
        End If

        ' Strike days are always written, as "0" when there are none, whereas the period-day count
        ' below is omitted when it is zero.
        subjekt.pocDniStrajku = prilohaVykazu.DniStrajku.ToString()

        If prilohaVykazu.DniObdPar26 > 0 Then
            subjekt.pocDniObdobia = prilohaVykazu.DniObdPar26.ToString()
        End If
        ' Date.MinValue marks an unset bound; a set bound is written as day.month.year text.
        If prilohaVykazu.VylucDobyObdobieOd <> Date.MinValue Then
            subjekt.vylucDobyObdobieOd = prilohaVykazu.VylucDobyObdobieOd.ToString("dd.MM.yyyy")
        End If
        If prilohaVykazu.VylucDobyObdobieDo <> Date.MinValue Then
            subjekt.vylucDobyObdobieDo = prilohaVykazu.VylucDobyObdobieDo.ToString("dd.MM.yyyy")
        End If

        subjekt.vylucDobyTrva = prilohaVykazu.VylucDobyTrva

        ' Worked hours are included only for periods from 202301 onward.
        If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202301 Then
            subjekt.pocetHodin = prilohaVykazu.OdpracovaneHodiny
        End If

        '08/2019
        subjekt.vzZecUpSpecified = True
        ' These flags are set unconditionally, so the zero employee UP, GP and RFS values are
        ' still serialized rather than dropped.
        subjekt.vzZecGpSpecified = True
        subjekt.vzZecRfsSpecified = True '2022/08 RFS
        subjekt.upZamnecSpecified = True
        subjekt.gpZamnecSpecified = True '05/2020
        subjekt.rfsZamnecSpecified = True


        '09/2017
        subjekt.vylucDobyTrvaSpecified = True

        subjekt.sumaVyplNahradyMzdy = 0D
        ' With the flag False, the wage compensation amount is not serialized.
        subjekt.sumaVyplNahradyMzdySpecified = False

        If subjekt.sumaVyplNahradyMzdySpecified Then
            subjekt.obdobieVyplNahradyMzdyOd = String.Empty
            subjekt.obdobieVyplNahradyMzdyDo = String.Empty
        End If

        ' trener becomes 1 or 0 from TrenerRFO and is always emitted through trenerSpecified.
        If prilohaVykazu.PracovnyPomer.TrenerRFO Then
            subjekt.trener = 1
        Else
            subjekt.trener = 0
        End If
        subjekt.trenerSpecified = True


        Return subjekt

    End Function

    ''' <summary>
    ''' Returns a date in the month after the reporting period, on the configured pay day or on that
    ''' month's last day.
    ''' </summary>
    Private Function DajDatumVyplaty(ByVal lAktualnyZamestnavatel As tOrganizacia) As Date

        Dim vyplatnyDen As Integer

        Dim nastaveniaGlobal As tNastaveniaPamGlobal = CType(uow.AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPam
        ' When no report account is configured and the employer has a main account, that account
        ' is stored and the settings object is reloaded, so later reads see it. With no main
        ' account, nothing changes.
        If nastaveniaGlobal.PamUcetNaVykazy Is Nothing Then
            If lAktualnyZamestnavatel.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(lAktualnyZamestnavatel.HlavnyUcet.Oid, uow.AplikaciaData)
                nastaveniaGlobal.Reload()
            End If
        End If

        'DatumVyplaty
        If nastaveniaGlobal.VyplatnyDen > 0 AndAlso nastaveniaGlobal.VyplatnyDen <= 31 Then
            ' Only values from 1 to 31 are taken as a day. Zero, negative or larger values fall
            ' back to 31, which the clamp below turns into the month's last day.
            vyplatnyDen = nastaveniaGlobal.VyplatnyDen
        Else
            vyplatnyDen = 31 'posledný deň v danom mesiaci
        End If

        'Zistenie koľko má daný mesiac dní
        Dim rokObdobie As New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
        ' The first day of the period month, plus two months, minus one day, is the last day of
        ' the following month. A January period in a leap year gives the 29th of February, so days
        ' is 29; a December period gives the 31st of January of the next year.
        rokObdobie = rokObdobie.AddMonths(2)
        rokObdobie = rokObdobie.AddDays(-1)
        Dim days As Integer = rokObdobie.Day

        Dim datumVyplaty As Date

        ' A pay day beyond the month's length is clamped to its last day; for example, day 31 in a
        ' 30-day month gives the 30th. In both branches, a December period rolls into January of
        ' the next year.
        If vyplatnyDen > days Then
            datumVyplaty = New Date(CType(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, CInt(uow.AplikaciaData.ROT.AppRok.Rok)), Integer), CType(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1), Integer), days)
        Else
            datumVyplaty = New Date(CType(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, uow.AplikaciaData.ROT.AppRok.Rok), Integer), CType(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1), Integer), vyplatnyDen)
        End If

        Return datumVyplaty

    End Function

End Class
End Namespace

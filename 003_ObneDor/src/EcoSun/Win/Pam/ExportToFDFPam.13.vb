' Fills the fields of an FDF form for one employment relationship from payroll data: employer and
' employee identity, employment type and dates, health status, absence periods, monthly assessment
' bases and deductions. PripravPotvrdenieNezam reads the record held in sourceObject. It runs XPO
' queries through the unit of work uow and writes each value by name through lFdf.Nahrad. The
' absence and wage queries share a date window derived from the end of the employment. The form
' therefore reflects the last years before that end date.
Imports DevExpress.XtraRichEdit.Model
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.Linq.Expressions
Imports DevExpress.Xpo


Namespace EcoSun.Win.Pam

Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam


#Region "tPamPracPomer"

    ''' <summary>
    ''' Requires sourceObject, lFdf and uow to be set before the call. Field names are built by
    ''' concatenation, so each prefix and index must match the form's field names exactly.
    ''' </summary>
    Public Sub PripravPotvrdenieNezam()
        Dim a = TryCast(sourceObject, tPamPracovnyPomer)
        ' Any other source type leaves the form untouched.
        If a Is Nothing Then Exit Sub
        lFdf.Nahrad("Zamestnavatel", a.Zamestnavatel.Nazov)
        lFdf.Nahrad("Ico", a.Zamestnavatel.ICO, False)
        lFdf.Nahrad("Icz", a.Zamestnanec.SocPoistovna.SpCisloPlatitela)
        ' The employer address is written only when the employer has at least one address.
        If a.Zamestnavatel.Adresy.Count > 0 Then
            lFdf.Nahrad("AdresaZamestnavatela", a.Zamestnavatel?.FakturacnaAdresa.CelaAdresa)
        End If
        lFdf.Nahrad("RodneCislo", a.Zamestnanec.RodneCislo)
        lFdf.Nahrad("Zamestnanec", a.Zamestnanec.CeleMeno)
        lFdf.Nahrad("AdresaZamestnanca", a.Zamestnanec?.PostovaAdresa?.CelaAdresa)
        ' The defaults (prefix "DPC", suffix "1", type 2) apply to any TypZamestnancaSP in neither
        ' list below. For example, "DPC1OdDen" is the start-day field for that case.
        Dim c As String = "1"
        Dim bdPrac As String = "DPC"
        Dim druhPP = 2
        ' Wrapping both the list and the code in pipes forces a whole-code match. "ZEC" matches
        ' only "|ZEC|" and not the start of "|ZECDN|".
        If "|ZECDNDP|ZECDNSDP|ZECDNNPDPPVN|ZECDN|ZECN|ZEC|".Contains("|" & a.Parametre.DruhRLFO.TypZamestnancaSP & "|") Then
            bdPrac = "PP"
            c = String.Empty
            druhPP = 1
            ' A fixed-term employment is written as 1, and any other duration as 2.
            lFdf.Nahrad("PracDoba", IIf(a.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Určitú, 1, 2).ToString, False)
        ElseIf "|ZECD1N|ZECD1|".Contains("|" & a.Parametre.DruhRLFO.TypZamestnancaSP & "|") Then
            bdPrac = "DVP"
            druhPP = 3
        End If
        ' With an empty suffix the prefix "PP" yields names such as "PPOdDen", while "DVP" keeps
        ' the suffix and yields "DVP1OdDen".
        lFdf.Nahrad(bdPrac & c & "OdDen", a.Zaciatok.ToString("dd"))
        lFdf.Nahrad(bdPrac & c & "OdMes", a.Zaciatok.ToString("MM"))
        lFdf.Nahrad(bdPrac & c & "OdRok", a.Zaciatok.ToString("yyyy"))
        ' An empty end date or Date.MinValue leaves the "Do" fields blank.
        If a.Koniec.HasValue AndAlso a.Koniec <> Date.MinValue Then
            lFdf.Nahrad(bdPrac & c & "DoDen", a.Koniec.Value.ToString("dd"))
            lFdf.Nahrad(bdPrac & c & "DoMes", a.Koniec.Value.ToString("MM"))
            lFdf.Nahrad(bdPrac & c & "DoRok", a.Koniec.Value.ToString("yyyy"))
        End If
        lFdf.Nahrad("DruhPP", druhPP.ToString, False)
        ' ZdravotnyStavOd compared with Nothing tests for the default Date value, so the block
        ' runs only when a start date is set.
        If a.Parametre.VNezamestnanosti = False AndAlso a.Zamestnanec.PamKmenParametre.ZdravotnyStavOd <> Nothing Then
            Dim dov As Integer = 0
            ' Health states not listed here leave the reason code at 0.
            Select Case a.Zamestnanec.PamKmenParametre.ZdravotnyStav
                Case enumZdravotnyStav.z1_vyplaca_invalidka_bez_III
                    dov = 1
                Case enumZdravotnyStav.z2_vyplaca_invalidku_3
                    dov = 2
                Case enumZdravotnyStav.z3_nevyplaca_invalidku_1
                    dov = 3
                Case enumZdravotnyStav.z4_nevyplaca_invalidku_2
                    dov = 4
                Case enumZdravotnyStav.z5_nevyplaca_invalidku_3
                    dov = 5
                Case enumZdravotnyStav.z7_ina_osobitna_situacia
                    dov = 6
            End Select
            lFdf.Nahrad("PvNOdDen", a.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.ToString("dd"), False)
            lFdf.Nahrad("PvNOdMes", a.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.ToString("MM"), False)
            lFdf.Nahrad("PvNOdRok", a.Zamestnanec.PamKmenParametre.ZdravotnyStavOd.ToString("yyyy"), False)
            lFdf.Nahrad("DovodPvN", dov.ToString, False)
        End If
        ' For an end date in 2023, od3r is 1 Jan 2020 and od is the end date. Without an end date,
        ' both keep the default Date value.
        Dim od3r As Date = Nothing
        Dim od As Date = Nothing
        If a.Koniec.HasValue Then
            od3r = New Date(a.Koniec.Value.Year - 3, 1, 1)
            od = a.Koniec.Value
        End If
        ' Selects this employment's absences that start by od and either end on or after od3r or
        ' are open-ended (year 1), newest first. For open-ended absences the day count runs to od.
        Dim np = New XPQuery(Of tPamNepritomnost)(uow)
        Dim pNep = (From x In np
                   Where x.PracPomer.Oid = a.Oid AndAlso
                   x.ObdobieOd <= od AndAlso
                   (x.ObdobieDo.Year = 1 OrElse x.ObdobieDo >= od3r)
                   Order By x.ObdobieOd Descending
                   Select DruhNep = DajDovodNepritomnosti(x.DruhNepritomnosti),
                    x.ObdobieOd, x.ObdobieDo, PocKalDni = DajPocKalDni(x.ObdobieOd, CDate(IIf(x.ObdobieDo.Year = 1, od, x.ObdobieDo))), x.DruhNepritomnosti).ToList

        pNep = pNep.FindAll(Function(x) "|1|514|590|5|1017|1014|1015|17|18|61|221|72|".Contains("|" & CInt(x.DruhNepritomnosti).ToString & "|"))
        Dim i = 1
        ' npV is typed Object, so its members are resolved late. The "Do" fields print the stored
        ' ObdobieDo, not the od used for the day count.
        For Each npV As Object In pNep
            lFdf.Nahrad("PrerusDovod" & i.ToString, npV.DruhNep, False)
            lFdf.Nahrad("Prerus" & i.ToString & "OdDen", npV.ObdobieOd.ToString("dd"), False)
            lFdf.Nahrad("Prerus" & i.ToString & "OdMes", npV.ObdobieOd.ToString("MM"), False)
            lFdf.Nahrad("Prerus" & i.ToString & "OdRok", npV.ObdobieOd.ToString("yyyy"), False)
            lFdf.Nahrad("Prerus" & i.ToString & "DoDen", npV.ObdobieDo.ToString("dd"), False)
            lFdf.Nahrad("Prerus" & i.ToString & "DoMes", npV.ObdobieDo.ToString("MM"), False)
            lFdf.Nahrad("Prerus" & i.ToString & "DoRok", npV.ObdobieDo.ToString("yyyy"), False)
            lFdf.Nahrad("PrerusDni" & i.ToString, npV.PocKalDni.ToString, False)
            i += 1
            ' After the third row i is 4, so at most three interruption rows are written.
            If i > 3 Then Exit For
        Next

        Dim npVyl = (From x In np
                    Where x.PracPomer.Oid = a.Oid AndAlso
                    x.ObdobieOd <= od AndAlso
                    (x.ObdobieDo.Year = 1 OrElse x.ObdobieDo >= od3r)
                    Order By x.ObdobieOd Descending
                    Select DruhNep = DajDovodNepritomnosti(x.DruhNepritomnosti),
                     x.ObdobieOd, x.ObdobieDo, PocKalDni = DajPocKalDni(x.ObdobieOd, CDate(IIf(x.ObdobieDo.Year = 1, od, x.ObdobieDo))), x.DruhNepritomnosti).ToList

        ' Same query as above, filtered by a different code list for the exclusion rows.
        npVyl = npVyl.FindAll(Function(x) "|0|1|514|590|2|3|4|1086|".Contains("|" & CInt(x.DruhNepritomnosti).ToString & "|"))
        i = 1
        For Each npV As Object In npVyl
            lFdf.Nahrad("VylucDovod" & i.ToString, npV.DruhNep, False)
            lFdf.Nahrad("Vyluc" & i.ToString & "OdDen", npV.ObdobieOd.ToString("dd"), False)
            lFdf.Nahrad("Vyluc" & i.ToString & "OdMes", npV.ObdobieOd.ToString("MM"), False)
            lFdf.Nahrad("Vyluc" & i.ToString & "OdRok", npV.ObdobieOd.ToString("yyyy"), False)
            lFdf.Nahrad("Vyluc" & i.ToString & "DoDen", npV.ObdobieDo.ToString("dd"), False)
            lFdf.Nahrad("Vyluc" & i.ToString & "DoMes", npV.ObdobieDo.ToString("MM"), False)
            lFdf.Nahrad("Vyluc" & i.ToString & "DoRok", npV.ObdobieDo.ToString("yyyy"), False)
            lFdf.Nahrad("VylucDni" & i.ToString, npV.PocKalDni.ToString, False)
            i += 1
            ' Allows up to four exclusion rows.
            If i > 4 Then Exit For
        Next

        ' Only absence code 4 in the same window feeds the three "MD" rows.
        Dim npMD = From x In np
                Where x.PracPomer.Oid = a.Oid AndAlso
                x.ObdobieOd <= od AndAlso
                (x.ObdobieDo.Year = 1 OrElse x.ObdobieDo >= od3r) AndAlso
                CInt(x.DruhNepritomnosti) = 4
                Order By x.ObdobieOd Descending
                Select x.ObdobieOd, x.ObdobieDo, PocKalDni = DajPocKalDni(x.ObdobieOd, CDate(IIf(x.ObdobieDo.Year = 1, od, x.ObdobieDo)))
        i = 1
        For Each npVo In npMD.Take(3).ToList
            lFdf.Nahrad("MD" & i.ToString & "OdDen", npVo.ObdobieOd.ToString("dd"), False)
            lFdf.Nahrad("MD" & i.ToString & "OdMes", npVo.ObdobieOd.ToString("MM"), False)
            lFdf.Nahrad("MD" & i.ToString & "OdRok", npVo.ObdobieOd.ToString("yyyy"), False)
            lFdf.Nahrad("MD" & i.ToString & "DoDen", npVo.ObdobieDo.ToString("dd"), False)
            lFdf.Nahrad("MD" & i.ToString & "DoMes", npVo.ObdobieDo.ToString("MM"), False)
            lFdf.Nahrad("MD" & i.ToString & "DoRok", npVo.ObdobieDo.ToString("yyyy"), False)
            lFdf.Nahrad("MDDni" & i.ToString, npVo.PocKalDni.ToString, False)
            i += 1
        Next
        ' The reference year is the application year, or the end year when the employment has
        ' ended.
        Dim rok As Integer = uow.AplikaciaData.ROT.AppRok.Rok.ToInteger
        If a.Koniec.HasValue Then rok = a.Koniec.Value.Year
        Dim mq = New XPQuery(Of tPamMzdyVypocet)(uow)
        ' Only months with a positive assessment base up to the reference year are read, newest
        ' year first and months ascending within a year.
        Dim var = From x In mq
                  Where x.PracPomer.Oid = a.Oid AndAlso x.Rok <= rok AndAlso x.VymeriavaciZakladPvNZamestnanec > 0
                  Order By x.Rok Descending, x.Mesiac
                  Select RokMzdy = x.Rok, x.Mesiac, x.VymeriavaciZakladPvNZamestnanec

        ' rok is raised by one so the first row's year counts as a change. For example, with
        ' reference year 2023, rok becomes 2024. The first 2023 row lowers it to 2023 and sets pc
        ' to 1, so 2023 fills Rok1 and Mes01_1. A 2022 row then gives pc 2.
        Dim pc As Integer = 0
        rok += 1
        For Each va In var.ToList
            ' Stops once the year counter has passed 3.
            If pc > 3 Then Exit For
            If va.RokMzdy <> rok Then
                rok -= 1
                If va.RokMzdy = rok Then pc += 1
            End If
            lFdf.Nahrad("Rok" & pc.ToString, va.RokMzdy.ToString, False)
            lFdf.Nahrad("Mes" & va.Mesiac.ToString("00") & "_" & pc.ToString, IIf(va.VymeriavaciZakladPvNZamestnanec > 0, va.VymeriavaciZakladPvNZamestnanec, 0).ToString, False)
        Next
        Dim zra = New XPQuery(Of tPamZrazky)(uow)
        ' Takes at most three deductions of type 0, in row order, and splits DlznaSuma into one
        ' column by kind. Kinds 0 to 1 go to Vyzivne, 2 to 4 to Exekucie, and 5 and above to
        ' Ostatne. For example, kind 3 puts the full amount in Exekucie and 0 in the others.
        Dim zrq = From x In zra
                  Where x.Zamestnanec.Oid = a.Zamestnanec.Oid
                  Where CInt(x.TypZrazky) = 0
                  Order By x.PoradieRiadku
                  Select x.PoradieRiadku, x.DlznaSuma, Vyzivne = IIf(x.DruhZrazky < 2, x.DlznaSuma, 0), Ostatne = IIf(x.DruhZrazky > 4, x.DlznaSuma, 0), Exekucie = IIf(x.DruhZrazky > 1 And x.DruhZrazky < 5, x.DlznaSuma, 0), Vprospech = x.Veritel.Nazov
                  Take 3

        Dim poc = 1
        For Each zrV In zrq.ToList
            ' The order field shows the running counter 1 to 3, not PoradieRiadku.
            lFdf.Nahrad("Poradie" & poc.ToString, poc.ToString, False)
            lFdf.Nahrad("Vyzivne" & poc.ToString, zrV.Vyzivne.ToString, False)
            lFdf.Nahrad("Ostatne" & poc.ToString, zrV.Ostatne.ToString, False)
            lFdf.Nahrad("Exekucie" & poc.ToString, zrV.Exekucie.ToString, False)
            lFdf.Nahrad("ExekuciePre" & poc.ToString, zrV.Vprospech, False)
            poc += 1
        Next

        If a.Zamestnavatel.Adresy.Count > 0 Then
            lFdf.Nahrad("Mesto", a.Zamestnavatel?.FakturacnaAdresa?.Mesto, True)
        End If
        ' The form is dated with the current local date. The filler line is written only when
        ' PouzivatelPam is set.
        lFdf.Nahrad("Dna", Now.ToString("dd.MM.yyyy"), False)
        If Not PouzivatelPam Is Nothing Then
            lFdf.Nahrad("Vyplnil", (PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko & " " & PouzivatelPam.Telefon & " " & PouzivatelPam.Mail), True)
        End If
    End Sub

#End Region

End Class
End Namespace

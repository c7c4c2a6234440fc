' Imports one payroll period from a FoxPro payroll directory into the application's own payroll
' objects. A single OLE DB query reads each employee's results for the period, adding totals built
' from the contribution and attendance tables. All existing calculation records for that month and
' year are deleted. Each source row is then matched to an employee by birth number and to an
' employment by its number. The matched employment's parameters are refreshed through the helper
' methods, and a locked calculation record is created and committed per row. The application's
' current period is switched to the imported one during the work, then restored before the
' class-level dataset is released.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Data.Pam
Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    Private Sub ImportujObdobie(ByVal lEcoSunCestaPam As String, ByVal lRok As Integer, ByVal lMesiac As Integer)

        Dim tConStr As String

        ' The path points at the FoxPro data directory, so the table names in the query are
        ' resolved relative to it, for example subor\kmenvyp and cisel\cis_poi.
        tConStr = "Provider=VFPOLEDB.1;Data Source=" & lEcoSunCestaPam

        Dim tSelKmen As String = String.Empty

        Dim tTypOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie

        'Array ktory mi donho vlozi data
        Using con As New System.Data.OleDb.OleDbConnection(tConStr)

            con.Open()

            Dim tRokObdobie As Integer

            ' Builds a year-month key by concatenating the year and the zero-padded month, then
            ' converting implicitly to Integer, e.g. year 2023 and month 5 give "202305" and then
            ' 202305. It is compared with each employment's start later on.
            tRokObdobie = lRok.ToString.ToString.Trim & lMesiac.ToString.Trim.PadLeft(2, "0")


            Dim tCmd As OleDb.OleDbCommand

            ' The FoxPro command SET DELETED ON makes the provider hide records marked as deleted,
            ' so the query that follows sees only live rows.
            tCmd = New System.Data.OleDb.OleDbCommand("Set Deleted On", con)
            tCmd.ExecuteNonQuery()

            ' String.Format puts the month in {0} and the year in {1}. Each correlated subquery
            ' totals or counts one employee's rows for that period, and Nvl turns a missing total
            ' into zero. IIf(Type(...)='U', ...) yields zero when the m2_zp197 or m2_vz197 column
            ' does not exist in the joined tables. Only kmenvyp rows with vsetko = .t. are read.
            ' Any literal brace added to this text would have to be doubled for String.Format.
            tSelKmen = String.Format("SELECT deleted() as del_zaznam,uplopprezp,m2_m104,m2_m102,m2_m1_1022,m2_m105, akyzakon,m145,m2_1454,m001,m004,m009,m010, m029,stred,miesto,druhzames,dohmeshod,spvynimka,koddss1,ciszmdss,vyskadss1,m057,m058,m059,m1_082,m060,m1_088,m1_084,m1_086,fondy_ruc,m024,m023,nepravid," & _
            "kontocas,cis_poi.kodpoi as zdrpoist,sptypdoh,kmenvyp.Osc,m2_629, m2_205, " & _
            "m2_250, m112, M2_9101, rodcislo,meno,priez,titul,M999,m101,m131,m128,m1281,m2_123,m126,m127,m2_9123," & _
            "m103,m107,m998," & _
            "Nvl((select Sum(vymzaklad) As vymzaknem from subor\odvody " & _
            "where odvody.osc = kmenvyp.osc.And.Val(zaobdmes) = {0}" & _
                     ".And.Val(zaobdrok) = {1}" & _
                     ".And.Fondpoist = 'NEM'), 00000.00) as vymzaknem," & _
            "Nvl((select Max(dnipoist) As vymzakNem from subor\odvody " & _
            "where odvody.osc = kmenvyp.osc " & _
                     ".And. Val(zaobdmes) = {0} " & _
                     ".And. Val(zaobdrok) = {1} " & _
                     ".And. Fondpoist = 'NEM'), 00000.00) as dnipoist," & _
            "Nvl((select Cnt(kmcas1.osc) As m040 " & _
            "from subor\kmen_cas As kmcas1 " & _
            "where kmcas1.osc = kmenvyp.osc.and.Val(kmcas1.cmes) = {0}" & _
                     ".and.Val(kmcas1.crok) = {1}" & _
                     ".and. ((!Empty(kmcas1.cplan)" & _
                     ".and. (!Empty(kmcas1.c127)" & _
                     ".or. !Empty(kmcas1.c139)" & _
                     ".or. !Empty(kmcas1.c919))" & _
                     ".and.kmcas1.evidstav = '0')" & _
                     ".or. (!inlist(kmcas1.c_typdna, 's', 'n')" & _
                     ".and.kmcas1.evidstav = '1'))), 00000000.00) As m040 " & _
            ",Nvl((select Cnt(kmcas2.osc) As m039 " & _
                     "from subor\kmen_cas As kmcas2 " & _
                     "where kmcas2.osc = kmenvyp.osc.and.Val(kmcas2.cmes) = {0}" & _
                     ".and.Val(kmcas2.crok) = {1}" & _
                     ".and. ((!inlist(kmcas2.c_typdna, 's', 'n')" & _
                     ".and.inlist(kmcas2.evidstav, '2', '3', '6', '7'))" & _
                     ".or. (!Empty(kmcas2.cplan)" & _
                     ".and.inlist(kmcas2.ckod_odch, '2    ', '3    ', '4    ', '72   ', '73   ', '14   ', '15   ', '1511 ', '1512 ', '17   ')))), " & _
                "00000000.00) As m039 " & _
            ",Nvl((select Sum(kmcas3.c180 + kmcas3.c165 + kmcas3.c2_1453) As m046 " & _
                     "from subor\kmen_cas As kmcas3 " & _
                     "where kmcas3.osc = kmenvyp.osc.and.Val(kmcas3.cmes) = {0}" & _
                     ".and.Val(kmcas3.crok) = {1}" & _
                     ".and. !Empty(kmcas3.cplan).and. " & _
                     "((!Empty(kmcas3.c180).and.kmcas3.c180 <> kmcas3.cplan)" & _
                     ".or. (!Empty(kmcas3.c165).and.kmcas3.c165 <> kmcas3.cplan)" & _
                     ".or. (!Empty(kmcas3.c2_1453).and.kmcas3.c2_1453 <> kmcas3.cplan))), " & _
                "00000000.00) As m046 ," & _
            "m104, " & _
            "m102, " & _
            "m1_1022, " & _
            "m105, " & _
            "m108, " & _
            "m106, " & _
            "m1_1062, " & _
            "m109, " & _
            "m1_1065, " & _
            "m1_1063, " & _
            "m1_1064, " & _
            "m996, " & _
            "m995, " & _
            "m1_992, " & _
            "m997, " & _
            "m1_994, " & _
            "m1_991, " & _
            "m1_993, " & _
            "m119, " & _
            "m121, " & _
            "m120, " & _
            "m122, " & _
            "m123, " & _
            "m915, " & _
            "m970 + m971 + m973 As ostzrazky, " & _
            "m972, " & _
            "pois_p + pois_p2 As ddszamnec, " & _
            "pois_z+pois_z2 As ddszamtel, " & _
            "m2_1271,m2_1261, " & _
            "m919, " & _
            "IIf(Type('m2_zp197')='U', 00000000.00, m2_zp197) as m2_zp197, " & _
            "IIf(Type('m2_vz197')='U', 000000000.00, m2_vz197) as m2_vz197, " & _
            "m138, " & _
            "m1_138, " & _
            "Nvl((select Sum(vymzaklad) As vymzaknem from subor\odvody " & _
             "where odvody.osc = kmenvyp.osc.and.Val(zaobdmes) = {0}" & _
             ".and.Val(zaobdrok) = {1}.and.Fondpoist = 'SP'), 00000.00) as vymzaksp, " & _
            "m139, " & _
            "m101-m2_400-m2_410 As hmbezup, " & _
            "m013," & _
            "cast(m014 As N(6,1)) As m014, " & _
            "m049, " & _
            "cast(m015 As N(6, 1)) as m015, " & _
            "vyskadss1, m010, " & _
            "m016, " & _
            "m017, " & _
            "m047," & _
            "m023, " & _
            "m048, " & _
            "cast(m018 as N(6,1)) as m018" & _
            " From subor\kmenvyp " & _
            "Left Join subor\kmvyp2 on kmvyp2.osc = kmenvyp.osc " & _
            "Left Join subor\kmen1vyp on kmen1vyp.osc = kmenvyp.osc " & _
            "left join cisel\cis_poi on cis_poi.poist = kmenvyp.m021 " & _
            "where kmenvyp.vsetko = .t.", lMesiac, lRok)


            ' adapter and ObneDorDSKmen are class fields; the dataset is cleared again at the end
            ' of the method.
            adapter = New System.Data.OleDb.OleDbDataAdapter(tSelKmen, con)
            ObneDorDSKmen = New DataSet
            adapter.Fill(ObneDorDSKmen, "kmenvyp")

            ' The table was filled as "kmenvyp"; DataSet table lookup ignores case here, so
            ' "Kmenvyp" finds it.
            Dim tTabKmen As DataTable = ObneDorDSKmen.Tables("Kmenvyp")

            ' Saves the application's current period and year so they can be put back once the
            ' import finishes.
            Dim tObdobie As Integer = AplikaciaData.ROT.Obdobie
            Dim tRok As String = AplikaciaData.ROT.AppRok.Rok

            Dim tPocLoziek As Integer = tTabKmen.Rows.Count

            Using tUow As New UnitOfWorkEcoSun(AplikaciaData)

                Dim tPocetPriebeh As Integer = 0

                ' Announces the start of the import with code -1 and the row count as the total.
                ' Progress messages below use -3, and the completion message uses -2.
                RaiseEvent Informuj(String.Format("Import obdobia : {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -1, tTabKmen.Rows.Count)

                'zmazeme vypocitane polozky

                Dim tPolozkyNaMazanie As List(Of tPamMzdyVypocet) = New List(Of tPamMzdyVypocet)()
                Dim tParamVypocet As ObneDor.Fw.Data.XPCollectionSun

                ' Loads every existing calculation record for the imported month and year, so that
                ' re-importing a period replaces rather than duplicates it.
                tParamVypocet = New ObneDor.Fw.Data.XPCollectionSun(tUow, GetType(tPamMzdyVypocet), CriteriaOperator.Parse("Mesiac=? And Rok=?", lMesiac, lRok))

                If Not tParamVypocet Is Nothing Then
                    ' The records are copied into a list first, so the deletions in the next loop
                    ' do not alter the sequence being iterated.
                    For Each tPol As tPamMzdyVypocet In tParamVypocet
                        tPolozkyNaMazanie.Add(tPol)
                    Next
                    For Each tPoloz As tPamMzdyVypocet In tPolozkyNaMazanie
                        tPoloz.Delete()
                        tPocetPriebeh += 1
                        RaiseEvent Informuj(String.Format("Mazanie údajov za obdobie {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -3, tPocetPriebeh)
                    Next
                    ' The deletions are committed before any new records are created, so the new
                    ' rows never coexist with the old ones in one commit.
                    tUow.CommitChanges()
                End If

                Dim tMes As Integer = 0


                'udaje sa importuju vzdy zo zvoleneho obdobia a roka
                tPocetPriebeh = 0

                ' Switches the period seen through the unit of work to the imported month and
                ' year. Code that reads the current period during the import then works on this
                ' period; it is restored after the unit of work ends.
                tUow.AplikaciaData.ROT.Obdobie = lMesiac
                tUow.AplikaciaData.ROT.AppRok.Rok = lRok.ToString.Trim

                Dim tUvazok As Decimal

                Dim tUvazokDF As Decimal

                Dim tUvazokOperativa As Decimal

                ' These are assigned inside the loop before each use, under the same condition as
                ' the use.
                tUvazok = 0

                tUvazokDF = 0

                tUvazokOperativa = 0

                For Each row As DataRow In tTabKmen.Rows

                    RaiseEvent Informuj(String.Format("Importujem vypočítané mzdové údaje obdobia : {0} / {1}", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -3, tPocetPriebeh)

                    Dim tOsc As Integer

                    ' The employment number is converted implicitly from text to Integer; a
                    ' non-numeric value raises an exception.
                    tOsc = row.Item("osc").ToString.Trim()

                    Dim tRodneCislo As String

                    ' Slashes are stripped so the birth number matches the stored form, e.g.
                    ' "123456/7890" becomes "1234567890".
                    tRodneCislo = row.Item("rodcislo").ToString.Trim.Replace("/", String.Empty)

                    tPocetPriebeh += 1

                    Dim tZamKmen As tPamKmen

                    tZamKmen = tUow.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", tRodneCislo))

                    ' An unknown employee is reported and the row skipped; no parameters are
                    ' changed and no record is created.
                    If tZamKmen Is Nothing Then
                        RaiseEvent Informuj(String.Format("Zamestnanec {0} {1} {2} s rodným číslom {3} sa nenachádza v tabuľke zamestnancov!", row.Item("titul"), row.Item("meno"), row.Item("priez"), tRodneCislo), String.Empty, String.Empty, -3, 0)
                        Continue For
                    End If

                    Dim tPopPracPomer As tPamPracovnyPomer

                    ' The employment is matched by its number, the osc column, independently of
                    ' the employee found above.
                    tPopPracPomer = tUow.FindObject(Of tPamPracovnyPomer) _
                           (CriteriaOperator.Parse("Cislo=?", tOsc))

                    If tPopPracPomer Is Nothing Then
                        RaiseEvent Informuj(String.Format("Pracovný pomer číslo {0} sa nenachádza v tabuľke pracovných pomerov!", tOsc.ToString), String.Empty, String.Empty, -3, 0)
                        Continue For
                    End If


                    ' The employee and employment parameters are updated before the start-date
                    ' check below, so they are refreshed even for employments that get no
                    ' calculation record for this period.
                    ZadajOdborovuOrganizaciu(tUow, tZamKmen, row.Item("m029").ToString.Trim)

                    ' Only the first two characters of the health insurer code are passed on.
                    NastavZdravotnuPoistovnu(tUow, tZamKmen, Left(row.Item("zdrpoist").ToString.Trim, 2))

                    NastavDruhRLFO(tUow, tPopPracPomer, row.Item("sptypdoh"))

                    tPopPracPomer.Parametre.UvazokHodin = CDec(row.Item("m010").ToString.Trim)

                    tPopPracPomer.Parametre.UvazokHodinZP = CDec(row.Item("m009").ToString.Trim)

                    NastavVynimkaStudent(tPopPracPomer, row.Item("spvynimka"))
                    NastavIndetifikatoryPoistneho(tPopPracPomer, row.Item("m057"), row.Item("m058"), row.Item("m059"), row.Item("m1_082"), row.Item("m060"), row.Item("m1_088"), row.Item("m1_084"), row.Item("m1_086"), row.Item("fondy_ruc"))

                    ' Membership in a union recorded on the employee also marks the employment as
                    ' paying union dues.
                    If tZamKmen.PamKmenParametre.OdborovyZvaz IsNot Nothing Then
                        tPopPracPomer.Parametre.PrispevokOdbody = True
                    End If

                    NastavDanovyBonus(tPopPracPomer, row.Item("m024"))

                    NastavNezdanitMinimum(tPopPracPomer, row.Item("m023"))

                    NastavStupenNarocnosti(tPopPracPomer, tTypOrganizacie, row.Item("m004").ToString.Trim)

                    NastavDruhPracovnehoPomeru(tPopPracPomer, row.Item("m001").ToString.Trim)

                    NastavSOLLATRA(tUow, tPopPracPomer, row.Item("koddss1").ToString.Trim, row.Item("ciszmdss").ToString.Trim, row.Item("vyskadss1").ToString.Trim)

                    NastavHospodarskeStredisko(tUow, tPopPracPomer, row.Item("stred").ToString.Trim)

                    ' A positive amount in m1281, which is also stored as NaUcet on the record,
                    ' marks the employment as paid to an account.
                    If CDec(row.Item("m1281")) > 0 Then
                        tPopPracPomer.Parametre.NaUcet = True
                    End If

                    tPopPracPomer.Parametre.VyplatneMiesto = CInt(row.Item("miesto").ToString.Trim)

                    NastavOdmenovanieDohody(tUow, tPopPracPomer, row.Item("druhzames"), row.Item("dohmeshod").ToString.Trim)

                    NastavUplatnenieOPZP(tPopPracPomer, row.Item("uplopprezp"))


                    'Ziskame rocnik a mesiac vzniku prac. pomeru

                    Dim tInteger As Integer

                    Dim tRokMesiacZiskania As String

                    tRokMesiacZiskania = tPopPracPomer.Zaciatok.Year.ToString.Trim & tPopPracPomer.Zaciatok.Month.ToString.Trim.PadLeft(2, "0")

                    tInteger = CInt(tRokMesiacZiskania)

                    ' Employments starting after the imported period get no record, e.g. a start
                    ' in July 2023 gives 202307, which is above an imported key of 202305.
                    If tRokObdobie < tInteger Then
                        Continue For
                    End If

                    Dim tVypocet As tPamMzdyVypocet

                    ' Each record is created locked, with the gross, net and payout amounts
                    ' converted implicitly from the row values.
                    tVypocet = New tPamMzdyVypocet(tUow) With {.PracPomer = tPopPracPomer _
                                                   , .Mesiac = lMesiac _
                                                   , .Rok = lRok _
                                                   , .Uzamknute = True _
                                                   , .HrubaMzda = row.Item("m101") _
                                                   , .CistyPrijem = row.Item("m131") _
                                                   , .NaUcet = row.Item("m1281") _
                                                   , .NaVyplatu = row.Item("m128")}

                    ' When M2_123 is null, this whole group of fields is set to zero together
                    ' rather than read from the row.
                    If Not IsDBNull(row.Item("M2_123")) Then

                        tVypocet.DanovyBonus = row?.Item("M2_123")
                        tVypocet.ZakladMesacnejDane = row.Item("m2_9123")
                        ' The fund combines the hours in m2_1271 and m919.
                        tVypocet.Fond = CDec(row.Item("m2_1271")) + CDec(row.Item("m919"))
                        tVypocet.FondDni = row.Item("m2_1261")

                        tVypocet.VymeriavaciZakladZPDividendy = row.Item("m2_vz197")

                        tVypocet.ZdravotnePoistenieZamestnanecDividendy = row.Item("m2_zp197")

                        tVypocet.HrubaMzdaBezPrispevkuUP = row.Item("hmbezup")
                    Else
                        tVypocet.DanovyBonus = 0
                        tVypocet.ZakladMesacnejDane = 0
                        tVypocet.Fond = 0
                        tVypocet.FondDni = 0
                        tVypocet.VymeriavaciZakladZPDividendy = 0
                        tVypocet.ZdravotnePoistenieZamestnanecDividendy = 0
                        tVypocet.HrubaMzdaBezPrispevkuUP = 0
                    End If

                    ' IIf evaluates both branches and returns Object. Each null column therefore
                    ' maps to 0, and the result is converted on assignment to the property.
                    tVypocet.KalenarneDni = IIf(IsDBNull(row.Item("m112")) = True, 0, row.Item("m112"))

                    tVypocet.OdpracovaneDni = IIf(IsDBNull(row.Item("M126")) = True, 0 _
                                                  , row.Item("M126"))

                    tVypocet.OdpracovaneHodiny = IIf(IsDBNull(row.Item("M127")) = True, 0 _
                                                     , row.Item("M127"))

                    tVypocet.ZdravotnePoistenieZamestnanec = IIf(IsDBNull(row.Item("m103")) _
                        = True, 0, row.Item("m103"))

                    tVypocet.ZdravotnePoistenieZamestnavatel = IIf(IsDBNull(row.Item("m107")) _
                                                                   = True, 0, row.Item("m107"))

                    tVypocet.VymeriavaciZakladZP = IIf(IsDBNull(row.Item("m998")) _
                        = True, 0, row.Item("m998"))

                    tVypocet.VymeriavaciZakladNPZamestnanec = IIf(IsDBNull(row.Item("vymzaknem")) _
                       = True, 0, row.Item("vymzaknem"))

                    tVypocet.PocetDniNemocenskehoPoistenia = IIf(IsDBNull(row.Item("dnipoist")) _
                       = True, 0, row.Item("dnipoist"))


                    ' Daily hours are the employment's hours divided by 5, e.g. 37.5 gives 7.5.
                    ' Hours in m145 or m2_1454 are then also expressed as days: 15 hours at 7.5 a
                    ' day gives 2.00, with midpoints rounded away from zero.
                    If tPopPracPomer.Parametre.UvazokHodin <> 0 Then

                        tUvazok = tPopPracPomer.Parametre.UvazokHodin / 5

                        tVypocet.PlanovanyDennyFond = tUvazok

                        tUvazokDF = IIf(IsDBNull(row.Item("m145")) = True, 0, row.Item("m145"))

                        tUvazokOperativa = IIf(IsDBNull(row.Item("m2_1454")) = True, 0, row.Item("m2_1454"))

                        If tUvazokDF <> 0 Then
                            tVypocet.PracovneVolnoSnahradouHodiny = tUvazokDF
                            tVypocet.PracovneVolnoSnahradouDni = Math.Round(tUvazokDF / tUvazok, 2, MidpointRounding.AwayFromZero)
                        End If

                        If tUvazokOperativa <> 0 Then
                            tVypocet.SprevadzanieClenaRodinyHodiny = tUvazokOperativa
                            tVypocet.SprevadzanieClenaRodinyDni = Math.Round(tUvazokOperativa / tUvazok, 2, MidpointRounding.AwayFromZero)
                        End If

                    End If

                    ' The dividend share is read first, because the next statement subtracts it
                    ' from the total.
                    tVypocet.NpOdvodZamestnanecDividendy = IIf(IsDBNull(row.Item("m2_m104")) _
                        = True, 0, row.Item("m2_m104"))

                    ' The employee contribution excludes the dividend part, e.g. m104 of 120.00
                    ' and m2_m104 of 20.00 give 100.00. If m104 is null, both terms are 0. The
                    ' same pattern follows for the SP, IP and PvN contributions.
                    tVypocet.NpOdvodZamestnanec = CDec(IIf(IsDBNull(row.Item("m104")) _
                        = True, 0, row.Item("m104"))) - IIf(IsDBNull(row.Item("m104")) _
                        = True, 0, tVypocet.NpOdvodZamestnanecDividendy)

                    tVypocet.SpOdvodZamestnanecDividendy = IIf(IsDBNull(row.Item("m2_m102")) _
                                                       = True, 0, row.Item("m2_m102"))

                    tVypocet.SpOdvodZamestnanec = CDec(IIf(IsDBNull(row.Item("m102")) _
                        = True, 0, row.Item("m102"))) - IIf(IsDBNull(row.Item("m102")) _
                        = True, 0, tVypocet.SpOdvodZamestnanecDividendy)

                    tVypocet.IpOdvodZamestnanecDividendy = IIf(IsDBNull(row.Item("m2_m1_1022")) _
                                                       = True, 0, row.Item("m2_m1_1022"))

                    tVypocet.IpOdvodZamestnanec = CDec(IIf(IsDBNull(row.Item("m1_1022")) _
                        = True, 0, row.Item("m1_1022"))) - IIf(IsDBNull(row.Item("m1_1022")) _
                        = True, 0, tVypocet.IpOdvodZamestnanecDividendy)

                    tVypocet.PvnOdvodZamestnanecDividendy = IIf(IsDBNull(row.Item("m2_m105")) _
                                                       = True, 0, row.Item("m2_m105"))

                    tVypocet.PvnOdvodZamestnanec = CDec(IIf(IsDBNull(row.Item("m105")) _
                        = True, 0, row.Item("m105"))) - IIf(IsDBNull(row.Item("m105")) _
                        = True, 0, tVypocet.PvnOdvodZamestnanecDividendy)

                    ' Employer contributions and the assessment bases below are copied as they
                    ' are, with null mapped to 0.
                    tVypocet.NpOdvodZamestnavatel = IIf(IsDBNull(row.Item("m108")) _
                                                        = True, 0, row.Item("m108"))

                    tVypocet.SpOdvodZamestnavatel = IIf(IsDBNull(row.Item("m106")) _
                        = True, 0, row.Item("m106"))

                    tVypocet.IpOdvodZamestnavatel = IIf(IsDBNull(row.Item("m1_1062")) _
                        = True, 0, row.Item("m1_1062"))

                    tVypocet.PvnOdvodZamestnavatel = _
                       IIf(IsDBNull(row.Item("m109")) = True, 0, row.Item("m109"))

                    tVypocet.UpOdvodZamestnavatel = IIf(IsDBNull(row.Item("m1_1065")) _
                        = True, 0, row.Item("m1_1065"))

                    tVypocet.GpOdvodZamestnavatel = IIf(IsDBNull(row.Item("m1_1063")) _
                        = True, 0, row.Item("m1_1063"))

                    tVypocet.RfsOdvodZamestnavatel = IIf(IsDBNull(row.Item("m1_1063")) _
                                                         = True, 0, row.Item("m1_1064"))


                    tVypocet.VymerZakladNPZamestnavatel = IIf(IsDBNull(row.Item("m996")) _
                        = True, 0, row.Item("m996"))

                    tVypocet.VymerZakladSPZamestnavatel = IIf(IsDBNull(row.Item("m995")) _
                        = True, 0, row.Item("m995"))

                    tVypocet.VymerZakladIPZamestnavatel = IIf(IsDBNull(row.Item("m1_992")) _
                        = True, 0, row.Item("m1_992"))

                    tVypocet.VymerZakladPvNZamestnavatel = IIf(IsDBNull(row.Item("m997")) _
                        = True, 0, row.Item("m997"))

                    tVypocet.VymerZakladUPZamestnavatel = IIf(IsDBNull(row.Item("m1_994")) _
                        = True, 0, row.Item("m1_994"))

                    tVypocet.VymerZakladGPZamestnavatel = IIf(IsDBNull(row.Item("m1_991")) _
                        = True, 0, row.Item("m1_991"))

                    tVypocet.VymerZakladRFSZamestnavatel = IIf(IsDBNull(row.Item("m1_993")) _
                        = True, 0, row.Item("m1_993"))

                    tVypocet.DennyVymeriavaciZaklad = IIf(IsDBNull(row.Item("m119")) _
                        = True, 0, row.Item("m119"))

                    tVypocet.PravdepodobnyDVZ = IIf(IsDBNull(row.Item("m121")) _
                        = True, 0, row.Item("m121"))

                    ' Uses m120 when it is not null and not zero. Otherwise the fallback
                    ' expression applies, which yields 0 when m121 is null.
                    tVypocet.PriemerNaNahradu = IIf(Not IsDBNull(row.Item("m120")) AndAlso CDec(row.Item("m120")) <> 0, CDec(row.Item("m120")), CDec(IIf(IsDBNull(row.Item("m121")) _
                        = True, 0, row.Item("m122"))))

                    tVypocet.Dan = IIf(IsDBNull(row.Item("m123")) = True, 0, row.Item("m123"))

                    ' The tax base is the sum of m2_9101 and m999, each with null treated as 0.
                    tVypocet.VymeriavaciZakladDane = CDec(IIf(IsDBNull(row.Item("m2_9101")) _
                        = True, 0, row.Item("m2_9101"))) + CDec(IIf(IsDBNull(row.Item("m999")) _
                        = True, 0, row.Item("m999"))) 'Pripocitane moremne prijmy


                    ' This value is converted directly, without a null check.
                    tVypocet.NezdanitelnaSumaNaDanovnika = CDec(row.Item("m023"))

                    tVypocet.ZrazkySpolu = IIf(IsDBNull(row.Item("m915")) = True, 0, row.Item("m915"))

                    tVypocet.OstatneZrazky = IIf(IsDBNull(row.Item("ostzrazky")) = True, 0, row.Item("ostzrazky"))

                    tVypocet.Stravne = IIf(IsDBNull(row.Item("m972")) = True, 0, row.Item("m972"))

                    tVypocet.DDSZamestnanec = IIf(IsDBNull(row.Item("ddszamnec")) = True, 0, row.Item("ddszamnec"))

                    tVypocet.DDSZamestnavatel = IIf(IsDBNull(row.Item("ddszamtel")) = True, 0, row.Item("ddszamtel"))

                    tVypocet.PocetHodNahrZaSviatok = IIf(IsDBNull(row.Item("m919")) = True, 0, row.Item("m919"))

                    tVypocet.DniNahradaPrijmu = IIf(IsDBNull(row.Item("m1_138")) = True, 0, row.Item("m1_138"))

                    tVypocet.PnOsetrovMater = IIf(IsDBNull(row.Item("m138")) = True, 0, row.Item("m138"))

                    tVypocet.VymeriavaciZakladSPZamestnanec = IIf(IsDBNull(row.Item("vymzaksp")) = True, 0, row.Item("vymzaksp"))

                    tVypocet.VymeriavaciZakladIPZamestnanec = IIf(IsDBNull(row.Item("vymzaksp")) = True, 0, row.Item("vymzaksp"))

                    tVypocet.VymeriavaciZakladPvNZamestnanec = IIf(IsDBNull(row.Item("vymzaksp")) = True, 0, row.Item("vymzaksp"))

                    tVypocet.PocetHodinDovolenka = IIf(IsDBNull(row.Item("m139")) = True, 0, row.Item("m139"))

                    tVypocet.ZaklVymeraDovTyzdne = IIf(IsDBNull(row.Item("m013")) = True, 0, row.Item("m013"))

                    tVypocet.DovolenkaZostatokMinulyRok = IIf(IsDBNull(row.Item("m014")) = True, 0, row.Item("m014"))

                    tVypocet.DodatocnaDovolenka = IIf(IsDBNull(row.Item("m049")) = True, 0, row.Item("m049"))

                    ' The entitlement is set only when a remainder from last year exists, as m015
                    ' minus that remainder, e.g. 25.0 - 5.0 = 20.0. Otherwise the property keeps
                    ' its default.
                    If tVypocet.DovolenkaZostatokMinulyRok > 0 Then
                        tVypocet.DovolenkaNarok = CDec(IIf(IsDBNull(row.Item("m015")) = True, 0, row.Item("m015"))) - tVypocet.DovolenkaZostatokMinulyRok
                    End If

                    tVypocet.DovolenkaCerpanie = IIf(IsDBNull(row.Item("m016")) = True, 0, row.Item("m016"))

                    tVypocet.PrispevokSOLLATRA = IIf(IsDBNull(row.Item("vyskadss1")) = True, 0, row.Item("vyskadss1"))

                    ' Daily hours are again derived from m010 divided by 5, e.g. 40 gives 8. A
                    ' zero here disables the day conversions below.
                    Dim tPocetHodinVDni As Double = CDec(IIf(IsDBNull(row.Item("m010")) = True, 0, row.Item("m010"))).ToString.Trim / 5

                    Dim tCerpPoEvOdch As Decimal = 0

                    Dim tCerpPoObmedzeni As Decimal = 0

                    ' If either the daily hours or the holiday hours are zero, drawn vacation is
                    ' reset to 0. Otherwise the hours in m017 are converted to days and added,
                    ' e.g. 16 hours at 8 a day adds 2.
                    If tPocetHodinVDni <> 0 AndAlso tVypocet.PocetHodinDovolenka <> 0 Then

                        If Not IsDBNull(row.Item("m017")) AndAlso CDec(row.Item("m017")) > 0 Then
                            tCerpPoEvOdch = CDec(row.Item("m017")) / tPocetHodinVDni
                            tVypocet.DovolenkaCerpanie += tCerpPoEvOdch
                        End If


                    Else
                        tVypocet.DovolenkaCerpanie = 0
                    End If

                    tVypocet.DovolenkaKratene = IIf(IsDBNull(row.Item("m047")) = True, 0, row.Item("m047"))

                    ' The days in m048 are multiplied by the daily hours and added to the
                    ' shortened vacation, e.g. 2 × 8 adds 16.
                    If Not IsDBNull(row.Item("m048")) AndAlso CDec(row.Item("m048")) > 0 Then
                        tCerpPoObmedzeni = tPocetHodinVDni * CDec(row.Item("m048"))

                        tVypocet.DovolenkaKratene += tCerpPoObmedzeni
                    End If

                    ' The remaining vacation is m018 less both amounts added above; each is 0 when
                    ' its branch did not run.
                    tVypocet.DovolenkaZostatok = CDec(IIf(IsDBNull(row.Item("m018")) = True, 0, row.Item("m018"))) - tCerpPoEvOdch - tCerpPoObmedzeni
                    If tPocetHodinVDni <> 0 Then
                        ' Adds the holiday hours and the m919 hours, each converted to days and
                        ' rounded by CInt, to the worked days. For example, 18 days, 16 and 8
                        ' hours at 8 a day give 18 + 2 + 1 = 21.
                        tVypocet.DovOdpracovaneDni = tVypocet.OdpracovaneDni + CInt((CDec(row.Item("m139")) / tPocetHodinVDni) + CInt(CDec(row.Item("m919")) / tPocetHodinVDni))
                    Else
                        tVypocet.DovOdpracovaneDni = tVypocet.OdpracovaneDni
                    End If
                    ' Each employee is committed on its own, so rows processed before a failure
                    ' stay saved.
                    tUow.CommitChanges()
                Next

                RaiseEvent Informuj(String.Format("Import obdobia : {0} / {1} ukončený - OK", lMesiac.ToString, lRok.ToString), String.Empty, String.Empty, -2, 0)

                ' The calculated payroll items for the same directory and period are imported
                ' next, while the unit of work and the connection are still open.
                ImportVypocitanychMzdovychPoloziek(lEcoSunCestaPam, lRok, lMesiac)

            End Using

            ' Puts back the period and year saved before the import.
            AplikaciaData.ROT.Obdobie = tObdobie
            AplikaciaData.ROT.AppRok.Rok = tRok
        End Using
        ' Releases the dataset held in the class field once the connection is closed.
        ObneDorDSKmen = Nothing
    End Sub

End Class
End Namespace

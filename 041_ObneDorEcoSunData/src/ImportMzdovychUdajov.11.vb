' Imports one month of already computed payroll from a Visual FoxPro payroll database into the
' application's own persistent objects. ImportujObdobie opens an OLE DB connection to the FoxPro
' folder and loads one row per employee into the class fields adapter and ObneDorDSKmen. It
' deletes every tPamMzdyVypocet stored for that month and year, then matches each row to a
' tPamKmen by birth number and a tPamPracovnyPomer by personal number. It refreshes their
' parameters through the Nastav* helpers and creates a new locked tPamMzdyVypocet. The
' application's current period is switched to the imported month while this runs and written back
' afterwards; ImportVypocitanychMzdovychPoloziek runs last, while the imported period is still
' set.
Imports VfpOleDb
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    Private Sub ImportujObdobie(lEcoSunCestaPam As String, lRok As Integer, lMesiac As Integer)

        Dim lProviderString As String
        ' The folder passed in becomes the FoxPro data source, and the query below reaches its
        ' tables through the relative prefixes subor\ and cisel\, so both subfolders must exist
        ' under it.
        lProviderString = "Provider=VFPOLEDB.1;Data Source=" + lEcoSunCestaPam
        Dim lSQL As String = String.Empty

        Dim lTypOrganizacie As EnumTypOrganizacie
        ' Read once before the loop and passed unchanged to NastavStupenNarocnosti for every
        ' employee.
        lTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie

        '-------------------------------------- Import Kmenov ---------------------------------------------------------
        Using lConnection As New OleDbConnection(lProviderString)
            lConnection.Open()


            ' Builds a yyyymm number so periods compare numerically: year 2023 and month 7 give
            ' "2023" & "07" = 202307. The zero padding matters, because without it July would give
            ' 20237 and would sort below October's 202310.
            Dim lRocObdobie As Integer = CInt(lRok.ToString().ToString().Trim() & lMesiac.ToString().Trim().PadLeft(2, CChar("0")))
            ' SET DELETED ON is a FoxPro session setting, so rows marked as deleted are hidden
            ' from every later query on this connection; it has to run before the SELECT.
            Dim lCommand As New OleDbCommand("Set Deleted On", lConnection)


            lCommand.ExecuteNonQuery()


            ' One row per employee from kmenvyp with rows from kmvyp2, kmen1vyp and the insurer
            ' code list left-joined by personal number. {0} is the month and {1} the year,
            ' compared through Val() on character columns, so '07' and ' 7' both match 7. Each
            ' correlated subquery is wrapped in Nvl, so an employee with no matching rows gets
            ' zero instead of null. Type(...)='U' returns a zero literal when m2_zp197 or m2_vz197
            ' is undefined in the session. Only rows with vsetko = .t. are returned.
            lSQL = String.Format("SELECT deleted() as del_zaznam,uplopprezp,m2_m104,m2_m102,m2_m1_1022,m2_m105, akyzakon," +
            "m145,m2_1454,m001,m004,m009,m010, m029,stred,miesto,druhzames,dohmeshod,spvynimka,koddss1,ciszmdss,vyskadss1,m057,m058,m059,m1_082,m060,m1_088,m1_084,m1_086,fondy_ruc," +
            "m024,m023,nepravid,kontocas,cis_poi.kodpoi as zdrpoist,sptypdoh,kmenvyp.Osc,m2_629, m2_205, m2_250, m112, M2_9101, rodcislo,meno,priez,titul,M999,m101,m131,m128,m1281,m2_123,m126,m127,m2_9123,m103,m107,m998," +
            "Nvl((select Sum(vymzaklad) As vymzaknem from subor\odvody where odvody.osc = kmenvyp.osc.And.Val(zaobdmes) = {0}.And.Val(zaobdrok) = {1}.And.Fondpoist = 'NEM'), 00000.00) as vymzaknem," +
            "Nvl((select Max(dnipoist) As vymzakNem from subor\odvody where odvody.osc = kmenvyp.osc .And. Val(zaobdmes) = {0} .And. Val(zaobdrok) = {1} .And. Fondpoist = 'NEM'), 00000.00) as dnipoist," +
            "Nvl((select Cnt(kmcas1.osc) As m040 from subor\kmen_cas As kmcas1 where kmcas1.osc = kmenvyp.osc.and.Val(kmcas1.cmes) = {0}.and.Val(kmcas1.crok) = {1}.and. ((!Empty(kmcas1.cplan).and. (!Empty(kmcas1.c127).or. !Empty(kmcas1.c139).or. !Empty(kmcas1.c919)).and.kmcas1.evidstav = '0').or. (!inlist(kmcas1.c_typdna, 's', 'n').and.kmcas1.evidstav = '1'))), 00000000.00) As m040 ,Nvl((select Cnt(kmcas2.osc) As m039 from subor\kmen_cas As kmcas2 where kmcas2.osc = kmenvyp.osc.and.Val(kmcas2.cmes) = {0}.and.Val(kmcas2.crok) = {1}.and. ((!inlist(kmcas2.c_typdna, 's', 'n').and.inlist(kmcas2.evidstav, '2', '3', '6', '7')).or. (!Empty(kmcas2.cplan).and.inlist(kmcas2.ckod_odch, '2    ', '3    ', '4    ', '72   ', '73   ', '14   ', '15   ', '1511 ', '1512 ', '17   ')))), 00000000.00) As m039 ,Nvl((select Sum(kmcas3.c180 + kmcas3.c165 + kmcas3.c2_1453) As m046 from subor\kmen_cas As kmcas3 where kmcas3.osc = kmenvyp.osc.and.Val(kmcas3.cmes) = {0}.and.Val(kmcas3.crok) = {1}.and. !Empty(kmcas3.cplan).and. ((!Empty(kmcas3.c180).and.kmcas3.c180 <> kmcas3.cplan).or. (!Empty(kmcas3.c165).and.kmcas3.c165 <> kmcas3.cplan).or. (!Empty(kmcas3.c2_1453).and.kmcas3.c2_1453 <> kmcas3.cplan))), 00000000.00) As m046 ," + _
             "m104, m102, m1_1022, m105, m108, m106, m1_1062, m109, m1_1065, m1_1063, m1_1064, m996, m995, m1_992, m997, m1_994, m1_991, m1_993, m119, m121, m120, m122, m123, m915, m970 + m971 + m973 As ostzrazky, m972, pois_p + pois_p2 As ddszamnec, pois_z+pois_z2 As ddszamtel, m2_1271,m2_1261, m919, IIf(Type('m2_zp197')='U', 00000000.00, m2_zp197) as m2_zp197, IIf(Type('m2_vz197')='U', 000000000.00, m2_vz197) as m2_vz197, m138, m1_138, Nvl((select Sum(vymzaklad) As vymzaknem from subor\odvody where odvody.osc = kmenvyp.osc.and.Val(zaobdmes) = {0}.and.Val(zaobdrok) = {1}.and.Fondpoist = 'SP'), 00000.00) as vymzaksp, m139, m101-m2_400-m2_410 As hmbezup," + _
            " m013,cast(m014 As N(6,1)) As m014, m049, cast(m015 As N(6, 1)) as m015, vyskadss1, m010, m016, m017, m047,m023, m048, cast(m018 as N(6,1)) as m018 " + _
            "From subor\kmenvyp " + _
            "Left Join subor\kmvyp2 on kmvyp2.osc = kmenvyp.osc " + _
            "Left Join subor\kmen1vyp on kmen1vyp.osc = kmenvyp.osc " + _
            "left join cisel\cis_poi on cis_poi.poist = kmenvyp.m021 " + _
            "where kmenvyp.vsetko = .t.", lMesiac, lRok)

            ' adapter and ObneDorDSKmen are class fields, and the result is stored under the table
            ' name "kmenvyp".
            adapter = New OleDbDataAdapter(lSQL, lConnection)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "kmenvyp")

            ' DataSet table lookup falls back to a case-insensitive match, so "Kmenvyp" finds the
            ' table filled as "kmenvyp".
            Dim lEcoSunTable As DataTable = ObneDorDSKmen.Tables("Kmenvyp")

            ' Saves the application's current ROT.Obdobie and AppRok.Rok before the loop
            ' overwrites them; each is written back to the same property after the unit of work is
            ' disposed.
            Dim lRokAktualny As Integer = CType(AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie
            Dim lObdobieAktualne As String = CType(AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok

            Dim lCount As Integer = lEcoSunTable.Rows.Count

            Dim lRowIndex As Integer = 0
            ' A single unit of work serves both the deletion of the old month's records and the
            ' creation of the new ones.
            Using lUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lInformujCountImport As Integer = 0
                ' Informuj is raised with -1 and the total row count here, with -3 and a running
                ' counter for progress and per-row messages, and with -2 when the period is done.
                RaiseEvent Informuj(String.Format("Import obdobia : {0} / {1}", lMesiac.ToString(), lRok.ToString()), String.Empty, String.Empty, -1, lEcoSunTable.Rows.Count)
                ' pamatove udaje mesaca

                Dim lListPamMzdyVypocet As New List(Of tPamMzdyVypocet)
                ' Selects every stored tPamMzdyVypocet whose Mesiac and Rok equal the imported
                ' period, with no sort order.
                Dim lXPCollectionPamMzdyVypocet As XPCollectionSun = _
                    New XPCollectionSun(lUnitOfWork, GetType(tPamMzdyVypocet),
                                        DevExpress.Data.Filtering.CriteriaOperator.Parse("Mesiac=? And Rok=?", lMesiac, lRok),
                                        New DevExpress.Xpo.SortProperty() {})

                If lXPCollectionPamMzdyVypocet IsNot Nothing Then
                    ' The objects are copied into a separate list first, so the Delete calls below
                    ' run while enumerating that list rather than the live collection.
                    For Each lItemMzdyVypocet As tPamMzdyVypocet In lXPCollectionPamMzdyVypocet
                        lListPamMzdyVypocet.Add(lItemMzdyVypocet)
                    Next

                    'mazanie všetkých vypočítaných mzdových údajov za zadané obdobie
                    For Each lItemPamMzdyVypocet In lListPamMzdyVypocet
                        lItemPamMzdyVypocet.Delete()
                        lInformujCountImport += 1
                        RaiseEvent Informuj(String.Format("Mazanie údajov za obdobie {0} / {1}", lMesiac.ToString(), lRok.ToString()), String.Empty, String.Empty, -3, lInformujCountImport)
                    Next
                    ' A single commit for all deletions, so the old month's records are removed
                    ' before any replacement is created; the progress counter is then reset for
                    ' the import loop.
                    lUnitOfWork.CommitChanges()
                End If

                Dim lRodneCisloZamestnanca As String 'rodné číslo zamestnanca
                Dim lOsc As Integer 'osobné číslo zamestnanca
                Dim lObdobieZamestnanca As Integer = 0
                Dim lNezratanyUvazok1 As Decimal = 0
                Dim lNezratanyUvazok2 As Decimal = 0

                Dim lNezratanyUvazok3 As Decimal = 0

                '---------------------------------------------Cyklus pre prácu s väzbami -----------------------------------------------------

                lInformujCountImport = 0
                ' Sets the unit of work's application data to the imported month and year for the
                ' whole loop, including the helper calls and the final line-item import.
                lUnitOfWork.AplikaciaData.ROT.Obdobie = lMesiac
                lUnitOfWork.AplikaciaData.ROT.AppRok.Rok = lRok.ToString.Trim

                For Each lRowKmen As DataRow In lEcoSunTable.Rows
                    ' pre každého zamestnanca, ak zamentsnanec pacuje
                    ' a obdobie pracovneho pomeru


                    RaiseEvent Informuj(String.Format("Importujem vypočítané mzdové údaje obdobia : {0} / {1}", lMesiac.ToString(), lRok.ToString()), String.Empty, String.Empty, -3, lInformujCountImport)
                    ' lOsc is an Integer filled from a trimmed string through implicit conversion,
                    ' so a non-numeric osc value throws here and aborts the rest of the import.
                    lOsc = lRowKmen("osc").ToString.Trim
                    ' Slashes are removed, so stored RodneCislo values must be saved without the
                    ' slash for the lookup to match.
                    lRodneCisloZamestnanca = lRowKmen("rodcislo").ToString.Trim.Replace("/", String.Empty)
                    lInformujCountImport += 1

                    ' When no tPamKmen is found the employee is reported and skipped, before any
                    ' parameter is changed.
                    Dim lPamKmen As tPamKmen = lUnitOfWork.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", lRodneCisloZamestnanca))

                    If lPamKmen Is Nothing Then
                        RaiseEvent Informuj(String.Format("Zamestnanec {0} {1} {2} s rodným číslom {3} sa nenachádza v tabuľke zamestnancov!", lRowKmen("titul"), lRowKmen("meno"), lRowKmen("priez"), lRodneCisloZamestnanca), String.Empty, String.Empty, -3, 0)
                        Continue For
                    End If
                    'získanie funkcie pracovný pomer zo súboru SQL Server podľa PN
                    Dim lPracovnyPomerSQL As tPamPracovnyPomer = lUnitOfWork.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lOsc))

                    If lPracovnyPomerSQL Is Nothing Then
                        RaiseEvent Informuj(String.Format("Pracovný pomer číslo {0} sa nenachádza v tabuľke pracovných pomerov!", lOsc.ToString), String.Empty, String.Empty, -3, 0)
                        Continue For
                    End If

                    ' These helpers change tPamKmen and tPamPracovnyPomer in the unit of work even
                    ' when the row is skipped later by the start-date check; those changes are
                    ' saved only by a later CommitChanges call in this loop.
                    Call ZadajOdborovuOrganizaciu(lUnitOfWork, lPamKmen, lRowKmen("m029").ToString.Trim)
                    ' Only the first two characters of the joined insurer code are passed.
                    Call NastavZdravotnuPoistovnu(lUnitOfWork, lPamKmen, Left(lRowKmen("zdrpoist").ToString.Trim, 2))

                    Call NastavDruhRLFO(lUnitOfWork, lPracovnyPomerSQL, CStr(lRowKmen("sptypdoh")))
                    ' m010 is stored as UvazokHodin and later divided by 5 to get hours per day;
                    ' CDec on the trimmed text uses the current culture's number format.
                    lPracovnyPomerSQL.Parametre.UvazokHodin = CDec(lRowKmen("m010").ToString.Trim)
                    lPracovnyPomerSQL.Parametre.UvazokHodinZP = CDec(lRowKmen("m009").ToString.Trim)
                    Call NastavVynimkaStudent(lPracovnyPomerSQL, CInt(lRowKmen("spvynimka")))
                    Call NastavIndetifikatoryPoistneho(lPracovnyPomerSQL, CInt(lRowKmen("m057")), CInt(lRowKmen("m058")), CInt(lRowKmen("m059")), CInt(lRowKmen("m1_082")), CInt(lRowKmen("m060")), CInt(lRowKmen("m1_088")), CInt(lRowKmen("m1_084")), CInt(lRowKmen("m1_086")), CInt(lRowKmen("fondy_ruc")))
                    ' PrispevokOdbody is only ever set to True here, never reset, so an earlier
                    ' True survives when the union is later missing.
                    If lPamKmen.PamKmenParametre.OdborovyZvaz IsNot Nothing Then lPracovnyPomerSQL.Parametre.PrispevokOdbody = True
                    Call NastavDanovyBonus(lPracovnyPomerSQL, CInt(lRowKmen("m024")))
                    Call NastavNezdanitMinimum(lPracovnyPomerSQL, CInt(lRowKmen("m023")))
                    Call NastavStupenNarocnosti(lPracovnyPomerSQL, lTypOrganizacie, CDec(lRowKmen("m004").ToString.Trim))
                    Call NastavDruhPracovnehoPomeru(lPracovnyPomerSQL, lRowKmen("m001").ToString.Trim)
                    Call NastavSOLLATRA(lUnitOfWork, lPracovnyPomerSQL, lRowKmen("koddss1").ToString.Trim, lRowKmen("ciszmdss").ToString.Trim, CDec(lRowKmen("vyskadss1").ToString.Trim))
                    Call NastavHospodarskeStredisko(lUnitOfWork, lPracovnyPomerSQL, lRowKmen("stred").ToString.Trim)
                    ' NaUcet is likewise only switched on, when the m1281 amount is positive.
                    If CDec(lRowKmen("m1281")) > 0D Then lPracovnyPomerSQL.Parametre.NaUcet = True
                    lPracovnyPomerSQL.Parametre.VyplatneMiesto = CInt(lRowKmen("miesto").ToString.Trim)
                    Call NastavOdmenovanieDohody(lUnitOfWork, lPracovnyPomerSQL, CStr(lRowKmen("druhzames")), lRowKmen("dohmeshod").ToString.Trim)
                    Call NastavUplatnenieOPZP(lPracovnyPomerSQL, CStr(lRowKmen("uplopprezp")))

                    ' Employment start in the same yyyymm form. A start in September 2023 gives
                    ' 202309, so importing July 2023 (202307) skips the employee and creates no
                    ' payroll record.
                    Dim lVypocitaneObdobieZamestnanca As Integer = CInt(lPracovnyPomerSQL.Zaciatok.Year.ToString.Trim & lPracovnyPomerSQL.Zaciatok.Month.ToString.Trim.PadLeft(2, CChar("0")))

                    If lRocObdobie < lVypocitaneObdobieZamestnanca Then Continue For

                    ' The new record is tied to the employment relation and period and created
                    ' locked (Uzamknute = True).
                    Dim lPamMzdyVypocet As New tPamMzdyVypocet(lUnitOfWork)
                    lPamMzdyVypocet.PracPomer = lPracovnyPomerSQL
                    lPamMzdyVypocet.Mesiac = lMesiac
                    lPamMzdyVypocet.Rok = lRok
                    lPamMzdyVypocet.Uzamknute = True

                    lPamMzdyVypocet.HrubaMzda = CDec(lRowKmen("m101"))
                    lPamMzdyVypocet.CistyPrijem = CDec(lRowKmen("m131"))
                    lPamMzdyVypocet.NaUcet = CDec(lRowKmen("m1281"))
                    lPamMzdyVypocet.NaVyplatu = CDec(lRowKmen("m128"))


                    ' A null M2_123 zeroes all seven fields in this group together. When it is not
                    ' null, the other six columns are converted without their own null checks, so
                    ' a null among them makes CDec throw.
                    If Not IsDBNull(lRowKmen("M2_123")) Then
                        lPamMzdyVypocet.DanovyBonus = CDec(lRowKmen("M2_123"))
                        lPamMzdyVypocet.ZakladMesacnejDane = CDec(lRowKmen("m2_9123"))
                        lPamMzdyVypocet.Fond = CDec(lRowKmen("m2_1271")) + CDec(lRowKmen("m919"))
                        lPamMzdyVypocet.FondDni = CDec(lRowKmen("m2_1261"))
                        lPamMzdyVypocet.VymeriavaciZakladZPDividendy = CDec(lRowKmen("m2_vz197"))
                        lPamMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy = CDec(lRowKmen("m2_zp197"))
                        lPamMzdyVypocet.HrubaMzdaBezPrispevkuUP = CDec(lRowKmen("hmbezup"))
                    Else
                        lPamMzdyVypocet.DanovyBonus = 0
                        lPamMzdyVypocet.ZakladMesacnejDane = 0
                        lPamMzdyVypocet.Fond = 0
                        lPamMzdyVypocet.FondDni = 0
                        lPamMzdyVypocet.VymeriavaciZakladZPDividendy = 0
                        lPamMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy = 0
                        lPamMzdyVypocet.HrubaMzdaBezPrispevkuUP = 0
                    End If
                    ' From here on, each null column maps to 0 through IIf before conversion.
                    lPamMzdyVypocet.KalenarneDni = CInt(IIf(IsDBNull(lRowKmen("m112")) = True, 0, lRowKmen("m112")))
                    lPamMzdyVypocet.OdpracovaneDni = CDec(IIf(IsDBNull(lRowKmen("M126")) = True, 0, lRowKmen("M126")))
                    lPamMzdyVypocet.OdpracovaneHodiny = CDec(IIf(IsDBNull(lRowKmen("M127")) = True, 0, lRowKmen("M127")))
                    lPamMzdyVypocet.ZdravotnePoistenieZamestnanec = CDec(IIf(IsDBNull(lRowKmen("m103")) = True, 0, lRowKmen("m103")))
                    lPamMzdyVypocet.ZdravotnePoistenieZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m107")) = True, 0, lRowKmen("m107")))
                    lPamMzdyVypocet.VymeriavaciZakladZP = CDec(IIf(IsDBNull(lRowKmen("m998")) = True, 0, lRowKmen("m998")))
                    lPamMzdyVypocet.VymeriavaciZakladNPZamestnanec = CDec(IIf(IsDBNull(lRowKmen("vymzaknem")) = True, 0, lRowKmen("vymzaknem")))
                    lPamMzdyVypocet.PocetDniNemocenskehoPoistenia = CDec(IIf(IsDBNull(lRowKmen("dnipoist")) = True, 0, lRowKmen("dnipoist")))

                    ' Day-based values need a nonzero weekly load; this check also keeps the
                    ' divisions below from dividing by zero.
                    If lPracovnyPomerSQL.Parametre.UvazokHodin <> 0D Then

                        ' Daily hours are the weekly load over a five-day week: 40 hours gives 8
                        ' per day.
                        Dim lPlanovanyDennyFond As Decimal = lPracovnyPomerSQL.Parametre.UvazokHodin / 5

                        lPamMzdyVypocet.PlanovanyDennyFond = lPlanovanyDennyFond

                        Dim lPracovneVolnoSnahradouHodiny As Decimal
                        Dim lSprevadzanieClenaRodinyHodiny As Decimal
                        lPracovneVolnoSnahradouHodiny = IIf(IsDBNull(lRowKmen("m145")) = True, 0, lRowKmen("m145"))
                        lSprevadzanieClenaRodinyHodiny = IIf(IsDBNull(lRowKmen("m2_1454")) = True, 0, lRowKmen("m2_1454"))
                        If lPracovneVolnoSnahradouHodiny <> 0 Then
                            lPamMzdyVypocet.PracovneVolnoSnahradouHodiny = lPracovneVolnoSnahradouHodiny
                            ' Hours are converted to days and rounded to two decimals, half away
                            ' from zero: 12 hours at 8 per day gives 1.5 days, and 10 hours at 7.5
                            ' per day gives 1.33.
                            lPamMzdyVypocet.PracovneVolnoSnahradouDni = Math.Round(lPracovneVolnoSnahradouHodiny / lPlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)

                        End If
                        If lSprevadzanieClenaRodinyHodiny <> 0 Then
                            lPamMzdyVypocet.SprevadzanieClenaRodinyHodiny = lSprevadzanieClenaRodinyHodiny
                            lPamMzdyVypocet.SprevadzanieClenaRodinyDni = Math.Round(lSprevadzanieClenaRodinyHodiny / lPlanovanyDennyFond, 2, MidpointRounding.AwayFromZero)

                        End If
                    End If

                    lPamMzdyVypocet.NpOdvodZamestnanecDividendy = CDec(IIf(IsDBNull(lRowKmen("m2_m104")), 0, lRowKmen("m2_m104")))
                    ' The employee contribution is the total column minus its dividend part: m104
                    ' = 50 and m2_m104 = 8 store 42. A null total yields 0 on both sides, so the
                    ' dividend part is not subtracted. The same pattern repeats for the SP, IP and
                    ' PvN pairs below.
                    lPamMzdyVypocet.NpOdvodZamestnanec = CDec(IIf(IsDBNull(lRowKmen("m104")), 0, lRowKmen("m104"))) - IIf(IsDBNull(lRowKmen("m104")), 0, lPamMzdyVypocet.NpOdvodZamestnanecDividendy)
                    lPamMzdyVypocet.SpOdvodZamestnanecDividendy = CDec(IIf(IsDBNull(lRowKmen("m2_m102")), 0, lRowKmen("m2_m102")))
                    lPamMzdyVypocet.SpOdvodZamestnanec = CDec(IIf(IsDBNull(lRowKmen("m102")), 0, lRowKmen("m102"))) - IIf(IsDBNull(lRowKmen("m102")), 0, lPamMzdyVypocet.SpOdvodZamestnanecDividendy)
                    lPamMzdyVypocet.IpOdvodZamestnanecDividendy = CDec(IIf(IsDBNull(lRowKmen("m2_m1_1022")), 0, lRowKmen("m2_m1_1022")))
                    lPamMzdyVypocet.IpOdvodZamestnanec = CDec(IIf(IsDBNull(lRowKmen("m1_1022")), 0, lRowKmen("m1_1022"))) - IIf(IsDBNull(lRowKmen("m1_1022")), 0, lPamMzdyVypocet.IpOdvodZamestnanecDividendy)
                    lPamMzdyVypocet.PvnOdvodZamestnanecDividendy = CDec(IIf(IsDBNull(lRowKmen("m2_m105")), 0, lRowKmen("m2_m105")))
                    lPamMzdyVypocet.PvnOdvodZamestnanec = CDec(IIf(IsDBNull(lRowKmen("m105")), 0, lRowKmen("m105"))) - IIf(IsDBNull(lRowKmen("m105")), 0, lPamMzdyVypocet.PvnOdvodZamestnanecDividendy)

                    ' Employer contributions are copied directly, with no dividend split.
                    lPamMzdyVypocet.NpOdvodZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m108")), 0, lRowKmen("m108")))
                    lPamMzdyVypocet.SpOdvodZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m106")), 0, lRowKmen("m106")))
                    lPamMzdyVypocet.IpOdvodZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m1_1062")), 0, lRowKmen("m1_1062")))
                    lPamMzdyVypocet.PvnOdvodZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m109")), 0, lRowKmen("m109")))
                    lPamMzdyVypocet.UpOdvodZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m1_1065")), 0, lRowKmen("m1_1065")))
                    lPamMzdyVypocet.GpOdvodZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m1_1063")), 0, lRowKmen("m1_1063")))
                    lPamMzdyVypocet.RfsOdvodZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m1_1063")), 0, lRowKmen("m1_1064")))

                    ' Employer assessment bases, one column each, with null as 0.
                    lPamMzdyVypocet.VymerZakladNPZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m996")), 0, lRowKmen("m996")))
                    lPamMzdyVypocet.VymerZakladSPZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m995")), 0, lRowKmen("m995")))
                    lPamMzdyVypocet.VymerZakladIPZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m1_992")), 0, lRowKmen("m1_992")))
                    lPamMzdyVypocet.VymerZakladPvNZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m997")), 0, lRowKmen("m997")))
                    lPamMzdyVypocet.VymerZakladUPZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m1_994")), 0, lRowKmen("m1_994")))
                    lPamMzdyVypocet.VymerZakladGPZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m1_991")), 0, lRowKmen("m1_991")))
                    lPamMzdyVypocet.VymerZakladRFSZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("m1_993")), 0, lRowKmen("m1_993")))

                    lPamMzdyVypocet.DennyVymeriavaciZaklad = CDec(IIf(IsDBNull(lRowKmen("m119")), 0, lRowKmen("m119")))
                    lPamMzdyVypocet.PravdepodobnyDVZ = CDec(IIf(IsDBNull(lRowKmen("m121")), 0, lRowKmen("m121")))
                    ' Uses m120 when it is present and nonzero. Otherwise it uses m122, or 0 when
                    ' m121 is null.
                    lPamMzdyVypocet.PriemerNaNahradu = CDec(IIf(Not IsDBNull(lRowKmen("m120")) AndAlso CDec(lRowKmen("m120")) <> 0, CDec(lRowKmen("m120")), CDec(IIf(IsDBNull(lRowKmen("m121")), 0, lRowKmen("m122")))))
                    lPamMzdyVypocet.Dan = CDec(IIf(IsDBNull(lRowKmen("m123")), 0, lRowKmen("m123")))

                    ' The tax base is the sum of m2_9101 and m999, with each null counted as 0.
                    lPamMzdyVypocet.VymeriavaciZakladDane = CDec(IIf(IsDBNull(lRowKmen("m2_9101")), 0, lRowKmen("m2_9101"))) + CDec(IIf(IsDBNull(lRowKmen("m999")), 0, lRowKmen("m999")))

                    ' m023 is converted without a null check, unlike its neighbours.
                    lPamMzdyVypocet.NezdanitelnaSumaNaDanovnika = CDec(lRowKmen("m023"))


                    lPamMzdyVypocet.ZrazkySpolu = CDec(IIf(IsDBNull(lRowKmen("m915")), 0, lRowKmen("m915")))
                    lPamMzdyVypocet.OstatneZrazky = CDec(IIf(IsDBNull(lRowKmen("ostzrazky")), 0, lRowKmen("ostzrazky")))
                    lPamMzdyVypocet.Stravne = CDec(IIf(IsDBNull(lRowKmen("m972")), 0, lRowKmen("m972")))

                    lPamMzdyVypocet.DDSZamestnanec = CDec(IIf(IsDBNull(lRowKmen("ddszamnec")), 0, lRowKmen("ddszamnec")))
                    lPamMzdyVypocet.DDSZamestnavatel = CDec(IIf(IsDBNull(lRowKmen("ddszamtel")), 0, lRowKmen("ddszamtel")))

                    lPamMzdyVypocet.PocetHodNahrZaSviatok = CDec(IIf(IsDBNull(lRowKmen("m919")), 0, lRowKmen("m919")))
                    lPamMzdyVypocet.DniNahradaPrijmu = CDec(IIf(IsDBNull(lRowKmen("m1_138")), 0, lRowKmen("m1_138")))
                    lPamMzdyVypocet.PnOsetrovMater = CDec(IIf(IsDBNull(lRowKmen("m138")), 0, lRowKmen("m138")))
                    ' The SP, IP and PvN employee bases all come from the same vymzaksp sum, which
                    ' the query takes from odvody rows of fund 'SP' for this period.
                    lPamMzdyVypocet.VymeriavaciZakladSPZamestnanec = CDec(IIf(IsDBNull(lRowKmen("vymzaksp")), 0, lRowKmen("vymzaksp")))
                    lPamMzdyVypocet.VymeriavaciZakladIPZamestnanec = CDec(IIf(IsDBNull(lRowKmen("vymzaksp")), 0, lRowKmen("vymzaksp")))
                    lPamMzdyVypocet.VymeriavaciZakladPvNZamestnanec = CDec(IIf(IsDBNull(lRowKmen("vymzaksp")), 0, lRowKmen("vymzaksp")))

                    lPamMzdyVypocet.PocetHodinDovolenka = CDec(IIf(IsDBNull(lRowKmen("m139")), 0, lRowKmen("m139")))
                    lPamMzdyVypocet.ZaklVymeraDovTyzdne = CDec(IIf(IsDBNull(lRowKmen("m013")), 0, lRowKmen("m013")))
                    lPamMzdyVypocet.DovolenkaZostatokMinulyRok = CDec(IIf(IsDBNull(lRowKmen("m014")), 0, lRowKmen("m014")))

                    lPamMzdyVypocet.DodatocnaDovolenka = CDec(IIf(IsDBNull(lRowKmen("m049")), 0, lRowKmen("m049")))
                    ' DovolenkaNarok is set only when the previous-year remainder is positive, as
                    ' m015 minus that remainder: 25.0 and 5.0 give 20.0. Otherwise it keeps the
                    ' value the new object starts with.
                    If lPamMzdyVypocet.DovolenkaZostatokMinulyRok > 0D Then lPamMzdyVypocet.DovolenkaNarok = CDec(IIf(IsDBNull(lRowKmen("m015")), 0, lRowKmen("m015"))) - lPamMzdyVypocet.DovolenkaZostatokMinulyRok
                    lPamMzdyVypocet.DovolenkaCerpanie = CDec(IIf(IsDBNull(lRowKmen("m016")), 0, lRowKmen("m016")))
                    lPamMzdyVypocet.PrispevokSOLLATRA = CDec(IIf(IsDBNull(lRowKmen("vyskadss1")), 0, lRowKmen("vyskadss1")))
                    ' Daily basic hours from m010 over five days, read again from the row rather
                    ' than from UvazokHodin.
                    Dim lZaklHodinVDni As Double = CDbl(CDec(IIf(IsDBNull(lRowKmen("m010")), 0, lRowKmen("m010"))).ToString.Trim) / 5
                    Dim lCerpanieDovolenkaOdpracovanaDni As Decimal = 0
                    ' When daily hours or holiday hours are zero, DovolenkaCerpanie is overwritten
                    ' with 0 and the m016 value is dropped. Otherwise m017 hours are converted to
                    ' days and added: 16 hours at 8 per day adds 2.
                    If lZaklHodinVDni = 0 OrElse lPamMzdyVypocet.PocetHodinDovolenka = 0 Then
                        lPamMzdyVypocet.DovolenkaCerpanie = 0
                    Else
                        If Not IsDBNull(lRowKmen("m017")) AndAlso CDec(lRowKmen("m017")) > 0D Then
                            lCerpanieDovolenkaOdpracovanaDni = CDec(lRowKmen("m017")) / lZaklHodinVDni
                            lPamMzdyVypocet.DovolenkaCerpanie += lCerpanieDovolenkaOdpracovanaDni
                        End If
                    End If

                    lPamMzdyVypocet.DovolenkaKratene = CDec(IIf(IsDBNull(lRowKmen("m047")), 0, lRowKmen("m047")))
                    Dim lDovolenkaKrateneHodiny As Decimal = 0
                    ' A positive m048 is multiplied by the daily hours and added to
                    ' DovolenkaKratene: m048 = 2 at 8 hours per day adds 16.
                    If Not IsDBNull(lRowKmen("m048")) AndAlso CDec(lRowKmen("m048")) > 0D Then
                        lDovolenkaKrateneHodiny = lZaklHodinVDni * CDec(lRowKmen("m048"))
                        lPamMzdyVypocet.DovolenkaKratene += lDovolenkaKrateneHodiny
                    End If

                    ' The balance is m018 minus the two amounts added above; both stay 0 when
                    ' their branches did not run.
                    lPamMzdyVypocet.DovolenkaZostatok = CDec(IIf(IsDBNull(lRowKmen("m018")), 0, lRowKmen("m018"))) - lCerpanieDovolenkaOdpracovanaDni - lDovolenkaKrateneHodiny
                    If lZaklHodinVDni <> 0 Then
                        ' Adds CInt(m139 / daily + CInt(m919 / daily)) to the worked days. With
                        ' m139 = 12, m919 = 8 and 8 hours per day, this is CInt(1.5 + 1) =
                        ' CInt(2.5) = 2, because CInt rounds half to even. m139 and m919 are not
                        ' null-checked here.
                        lPamMzdyVypocet.DovOdpracovaneDni = lPamMzdyVypocet.OdpracovaneDni + CInt(CDec(lRowKmen("m139")) / lZaklHodinVDni + CInt(CDec(lRowKmen("m919")) / lZaklHodinVDni))
                    Else
                        lPamMzdyVypocet.DovOdpracovaneDni = lPamMzdyVypocet.OdpracovaneDni
                    End If

                    ' Each employee is committed separately, so rows already saved stay saved if a
                    ' later row throws.
                    lUnitOfWork.CommitChanges()
                Next
                RaiseEvent Informuj(String.Format("Import obdobia : {0} / {1} ukončený - OK", lMesiac.ToString(), lRok.ToString()), String.Empty, String.Empty, -2, 0)

                ' The line-item import receives the path and period rather than this connection,
                ' and runs before the application period is restored.
                ImportVypocitanychMzdovychPoloziek(lEcoSunCestaPam, lRok, lMesiac)
            End Using


            ' Writes the values saved before the loop back into the application's period settings.
            CType(AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie = lRokAktualny
            CType(AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok = lObdobieAktualne
        End Using

        ' Only the DataSet field is cleared; the adapter field keeps its reference.
        ObneDorDSKmen = Nothing
    End Sub

End Class

' Copies the fields of one form object into an XML document and saves it. RozhodniAkyXml takes the
' object from sourceObject into the public field lDP, picks a year-specific file name, prepares
' the export through InicializujParametre, and then calls DanovePriznanie2Xml2020. That method
' writes element after element into lXml. Flags become "1" or "0". Unset dates become an empty
' string and other dates dd.MM.yyyy. Most amounts pass through ZaokruhliNuly. After saving, it
' only works out VyslednaCielovaCesta from the object's own folder, from the DanovyUrad folder, or
' as a marker string, so the caller reads the result from that property.
Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Pu
''' <summary>
''' Declares none of sourceObject, lXml, ChybaPriTvorbeXML or VyslednaCielovaCesta itself and
''' reaches uow through MyBase, so these come from ExportToXML or above. This class adds two things:
''' the field-to-element mapping, and the rule that turns the year and folders into the output file
''' path.
''' </summary>
Public Class ExportToXmlDanovePriznanieJU
    Inherits ExportToXML

    ''' <summary>
    ''' Shared state between the two methods. RozhodniAkyXml fills it, and DanovePriznanie2Xml2020
    ''' reads it on almost every line with no Nothing check. A direct call to the writer on a fresh
    ''' instance therefore throws NullReferenceException at the first header write. Because the
    ''' field is Public, code outside can also preset it or read it back after the export.
    ''' </summary>
    Public lDP As ObneDor.EcoSun.Data.tDanovePriznanieVykazJU
    ''' <summary>
    ''' A class-level Dim is Private, and nothing in this class assigns it, so the value handed to
    ''' InicializujParametre in RozhodniAkyXml is Nothing.
    ''' </summary>
    Dim tempUserDirectory As String

    ''' <summary>
    ''' Only passes the application data up to ExportToXML. No export state is prepared here, so lDP
    ''' stays Nothing until RozhodniAkyXml has run.
    ''' </summary>
    Sub New(lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Entry point of the export. lAke and lNeprepisuj are not examined here. Both go unchanged to
    ''' InicializujParametre, and lAke also goes on to DanovePriznanie2Xml2020. Nothing is returned,
    ''' so callers learn the outcome from the state left behind, chiefly VyslednaCielovaCesta and
    ''' ChybaPriTvorbeXML.
    ''' </summary>
    Public Sub RozhodniAkyXml(lAke As Integer, lNeprepisuj As Boolean)
        ' Without a source object the method leaves before touching lDP or InicializujParametre.
        ' lDP then keeps whatever an earlier call stored there, and nothing is written.
        If Me.sourceObject Is Nothing Then Exit Sub
        ' Assigns sourceObject to a tDanovePriznanieVykazJU field. If the object held is of
        ' another type, this line fails at run time with InvalidCastException, before any file
        ' name is chosen or any export is prepared.
        lDP = Me.sourceObject
        'tvorba zoznamu na priznanie
        Dim lSportSablona As String = String.Empty
        ' Base name used twice in the InicializujParametre call below. The output file name at the
        ' end of DanovePriznanie2Xml2020 repeats the same three-way year split, so supporting a
        ' new year means changing both places in step.
        Dim jpPomXsd As String = String.Empty
        'Ak by nebol omylom zadany rok alebo sa nestihne dorobit, aby je mozne bolo importovat
        If lDP.RokPriznania = 2023 Then
            jpPomXsd = "dpfob2023"
        ElseIf lDP.RokPriznania = 2024 Then
            jpPomXsd = "dpfob2024"
        Else
            jpPomXsd = "dpfob2025"
        End If

        ' Passes "DPHDP", the unassigned tempUserDirectory, the same file name in the third and
        ' fifth positions, and empty strings in the fourth and sixth. For 2024 that file name is
        ' "dpfob2024.xml". This call must come before DanovePriznanie2Xml2020, because the
        ' writer's first step is to read ChybaPriTvorbeXML, and it only proceeds when that value
        ' is not negative after this preparation.
        Call InicializujParametre("DPHDP", tempUserDirectory, jpPomXsd & ".xml", "", jpPomXsd & ".xml", "", lAke, lNeprepisuj)
        ' Runs the mapping right after preparation, on the lDP set above. Whatever this call
        ' leaves in VyslednaCielovaCesta is the final result of RozhodniAkyXml.
        Call DanovePriznanie2Xml2020(lAke)
    End Sub

    ''' <summary>
    ''' Writes lDP into lXml region by region: header, the numbered body sections, and then the
    ''' blocks for param30c, PRIL1b, PRIL1c, pril2, PRIL 3 and PRIL 4. After that it saves and
    ''' computes the output path. Every write passes a parent path starting with "//", a child name,
    ''' two indexes and the element name, followed by the text value. Within a block usually only
    ''' the element name and the lDP member change. It is Friend, so code in the assembly may call
    ''' it directly, but only once lDP is set and the base export has been prepared.
    ''' </summary>
    Friend Sub DanovePriznanie2Xml2020(lAke As Integer)
        ' A negative ChybaPriTvorbeXML stops the method before any element write, before SaveXML
        ' and before the path logic, so VyslednaCielovaCesta keeps its previous value. Zero or a
        ' positive value lets the whole method run.
        If Me.ChybaPriTvorbeXML < 0 Then Exit Sub
        ' CType on a reference type throws InvalidCastException if AplikaciaData is not an
        ' AplikaciaDataSelnerix. The failure then happens before any element is written.
        Dim lN As ObneDor.EcoSun.Data.NastaveniaEcoSun = CType(MyBase.uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia
        ' Global and VlastnaOrganizacia are dereferenced without checks, so a Nothing at either
        ' step throws NullReferenceException before any element is written. DanovyUrad itself may
        ' be Nothing. That case is tested only at the end, where lDU decides the fallback output
        ' folder.
        Dim lDU As ObneDor.EcoSun.Data.tDanovyUrad = lN.Global.VlastnaOrganizacia.DanovyUrad
        Dim lVO As ObneDor.EcoSun.Data.tOrganizacia = lN.Global.VlastnaOrganizacia

        Dim lIco As String = lVO.ICDPH
        Dim lR35closureDateStr As String = String.Empty

#Region "Hlavička"
        ' Header region: personal and address data go under //hlavicka. String members of lDP are
        ' passed unchanged. A Nothing or empty string is handed to SetElementValueByParentPath as
        ' it is, with no check in this method.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka", "dic", 0, 0, "dic", lDP.S01r01DIC)
        ' DateTime.MinValue marks an unset date and becomes an empty string. Any other date is
        ' written day first. In a custom .NET format the dots are literal characters, not the
        ' culture's date separator, so 5 March 1980 always comes out as "05.03.1980". The other
        ' dates in this method follow the same pattern.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka", "datumNarodenia", 0, 0, "datumNarodenia", If(lDP.S01r02datumNarodenia = [DateTime].MinValue, "", lDP.S01r02datumNarodenia.ToString("dd.MM.yyyy")))
        ' rdp, odp and ddp form a set. The element matching DruhDanovehoPriznania gets "1" and the
        ' other two get "0". Example: Opravné_daňové_priznanie writes rdp "0", odp "1", ddp "0". A
        ' value outside these three enum members writes "0" to all three.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "rdp", If(lDP.DruhDanovehoPriznania = ObneDor.EcoSun.Data.eDpfoDruhPriznania.Daňové_priznanie, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "odp", If(lDP.DruhDanovehoPriznania = ObneDor.EcoSun.Data.eDpfoDruhPriznania.Opravné_daňové_priznanie, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "ddp", If(lDP.DruhDanovehoPriznania = ObneDor.EcoSun.Data.eDpfoDruhPriznania.Dodatočné_daňové_priznanie, "1", "0"))
        ' The year is written from RokPriznania itself, not from the branch that chose the file
        ' name. A 2022 object exported with the dpfob2025 name therefore still reports rok "2022".
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zdanovacieObdobie", "zdanovacieObdobie", 0, 0, "rok", lDP.RokPriznania.ToString)
        ' datumDDP follows the same MinValue rule as the birth date. It is left empty unless
        ' DatumPriznaniaDodat was set, whichever of rdp, odp or ddp was flagged.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zdanovacieObdobie", "zdanovacieObdobie", 0, 0, "datumDDP", If(lDP.DatumPriznaniaDodat = [DateTime].MinValue, "", lDP.DatumPriznaniaDodat.ToString("dd.MM.yyyy")))

        Dim lPomociny As String
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lZamestnavatelNetelesnehoPostihnutieho As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' S01r03SkNaceStr is cut at fixed positions: characters 0-1 go into k1, 3-4 into k2, and 6
        ' into k3, while positions 2 and 5 are skipped. Example: "12.34.5" (length 7) gives k1
        ' "12", k2 "34", k3 "5", and "12.34" (length 5) fills only k1 and k2. The length guards
        ' keep Substring in range. With a Nothing string, ?.Length yields Nothing, the comparison
        ' yields Nothing, and If treats that as False, so nothing is written.
        If lDP.S01r03SkNaceStr?.Length > 2 Then Call Me.lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k1", lDP.S01r03SkNaceStr.Substring(0, 2))
        If lDP.S01r03SkNaceStr?.Length > 4 Then Call Me.lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k2", lDP.S01r03SkNaceStr.Substring(3, 2))
        If lDP.S01r03SkNaceStr?.Length > 6 Then Call Me.lXml.SetElementValueByParentPath("//hlavicka/skNace", "skNace", 0, 0, "k3", lDP.S01r03SkNaceStr.Substring(6, 1))
        ' cinnost is written whether or not any of k1 to k3 was set. Unlike the three code parts,
        ' its parent path is //hlavicka with skNace as the child name.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka", "skNace", 0, 0, "cinnost", lDP.S01r03HlavnaCinnost)

        ' Names and titles are copied as text with no trimming or case change. titulZa goes in a
        ' separate element from titul.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka", "priezvisko", 0, 0, "priezvisko", lDP.S01r04Priezvisko)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka", "meno", 0, 0, "meno", lDP.S01r05Meno)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka", "titul", 0, 0, "titul", lDP.S01r06Titul)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka", "titulZa", 0, 0, "titulZa", lDP.s01r06TitulZa)

        ' Permanent address block under //hlavicka/adresaTrvPobytu. The number S01r08SupisneCislo
        ' is passed as it stands, without formatting.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaTrvPobytu", "adresaTrvPobytu", 0, 0, "ulica", lDP.S01r07Ulica)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaTrvPobytu", "adresaTrvPobytu", 0, 0, "cislo", lDP.S01r08SupisneCislo)
        ' PSC is written only when IsNotEmpty holds, with every space removed: "811 01" becomes
        ' "81101". When the test fails, no call is made at all, so this method leaves the psc
        ' element unwritten. The same rule applies to the other two addresses below.
        If lDP.S01r09psc.IsNotEmpty Then Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaTrvPobytu", "adresaTrvPobytu", 0, 0, "psc", lDP.S01r09psc.Replace(" ", ""))
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaTrvPobytu", "adresaTrvPobytu", 0, 0, "obec", lDP.S01r10obecDanovnika)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaTrvPobytu", "adresaTrvPobytu", 0, 0, "stat", lDP.S01r11stat)

        ' The resident flag and its date range go under //hlavicka/nerezident. Unset datumOd and
        ' datumDo become empty strings under the MinValue rule, and TIN is copied as text.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/nerezident", "nerezident", 0, 0, "nerezident", If(lDP.S01_nerezident, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/nerezident", "nerezident", 0, 0, "datumOd", If(lDP.S01_r12_od = [DateTime].MinValue, "", lDP.S01_r12_od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/nerezident", "nerezident", 0, 0, "datumDo", If(lDP.S01_r12_do = [DateTime].MinValue, "", lDP.S01_r12_do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/nerezident", "nerezident", 0, 0, "TIN", lDP.S01_r12_tin)

        ' prepojeniePar2 is a single flag whose element and child name are the same, written as
        ' "1" or "0".
        Call Me.lXml.SetElementValueByParentPath("//hlavicka", "prepojeniePar2", 0, 0, "prepojeniePar2", If(lDP.S01_prepojenie, "1", "0"))

        ' Second address block under //hlavicka/adresaObvPobytu. It has ulica, cislo, psc and obec
        ' but, unlike the permanent address, no stat element.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaObvPobytu", "adresaObvPobytu", 0, 0, "ulica", lDP.S01r14Ulica)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaObvPobytu", "adresaObvPobytu", 0, 0, "cislo", lDP.S01r15SupisneCislo)
        If lDP.S01r16psc.IsNotEmpty Then Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaObvPobytu", "adresaObvPobytu", 0, 0, "psc", lDP.S01r16psc.Replace(" ", ""))
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/adresaObvPobytu", "adresaObvPobytu", 0, 0, "obec", lDP.S01r17obec)

        ' Block for the zastupca person: names, birth number, address, phone and e-mail, all under
        ' //hlavicka/zastupca at occurrence 0.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "priezvisko", lDP.S01r18Priezvisko)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "meno", lDP.S01r19Meno)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "titul", lDP.S01r20Titul)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "titulZa", lDP.s01r20TitulZa)
        ' The two halves are joined with no separator: "123456" & "7890" gives "1234567890".
        ' Visual Basic's & treats a Nothing string as empty, so a missing second half leaves only
        ' the first and no exception is raised. Every other rodneCislo in this method is built the
        ' same way.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "rodneCislo", lDP.S01r21rodneCislo & lDP.s01r21rodneCisloZa)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "ulica", lDP.S01r22Ulica)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "cislo", lDP.S01r23SupisneCislo)
        If lDP.S01r24psc.IsNotEmpty Then Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "psc", lDP.S01r24psc.Replace(" ", ""))
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "obec", lDP.S01r25obec)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "stat", lDP.S01r26stat)
        ' Phone and e-mail are copied unchanged. No format check happens in this method.
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "tel", lDP.S01r27telefon)
        Call Me.lXml.SetElementValueByParentPath("//hlavicka/zastupca", "zastupca", 0, 0, "email", lDP.S01r28email)
#End Region
#Region "telo 1 - prva strana"
        ' The body starts under //telo. From here on, most amounts go through ZaokruhliNuly with 2
        ' as the second argument, and its result is the text of the element.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r29", 0, 0, "r29", If(lDP.S02r29poberalDochodok, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r30", 0, 0, "r30", ZaokruhliNuly(lDP.S02r30sumaDochodku, 2))

        ' Block for the manzel person: name and joined birth number under r31, and under r32 the
        ' flag, own income (via ZaokruhliNuly) and month count.
        Call Me.lXml.SetElementValueByParentPath("//telo/r31", "r31", 0, 0, "priezviskoMeno", lDP.S02r31manzelMeno)
        Call Me.lXml.SetElementValueByParentPath("//telo/r31", "r31", 0, 0, "rodneCislo", lDP.S02r31manzelRC & lDP.s02r31manzelRCza)
        Call Me.lXml.SetElementValueByParentPath("//telo/r32", "r32", 0, 0, "uplatnujemNCZDNaManzela", If(lDP.S02r32manzelUplatnujem, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r32", "r32", 0, 0, "vlastnePrijmy", ZaokruhliNuly(lDP.S02r32manzelPrijmy, 2))
        ' The month count is written with plain ToString rather than ZaokruhliNuly, so a count of
        ' 12 goes out as "12".
        Call Me.lXml.SetElementValueByParentPath("//telo/r32", "r32", 0, 0, "pocetMesiacov", lDP.S02r32manzelMesiace.ToString)


        Dim lPouplatnenieR013 As Boolean = True
        ' Up to four children are written into repeated dieta elements under //telo/r33. The third
        ' argument picks the occurrence and is one less than the number in the lDP member, so
        ' S02r33_1 goes to 0 and S02r33_4 to 3. m00 takes the …Rok flag and m01 to m12 take the
        ' monthly flags, each "1" or "0".
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "priezviskoMeno", lDP.S02r33_1meno)
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "rodneCislo", lDP.S02r33_1RcPred & lDP.S02r33_1RcZa)
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m00", If(lDP.S02r33_1Rok, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m01", If(lDP.S02r33_1R01, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m02", If(lDP.S02r33_1R02, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m03", If(lDP.S02r33_1R03, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m04", If(lDP.S02r33_1R04, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m05", If(lDP.S02r33_1R05, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m06", If(lDP.S02r33_1R06, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m07", If(lDP.S02r33_1R07, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m08", If(lDP.S02r33_1R08, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m09", If(lDP.S02r33_1R09, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m10", If(lDP.S02r33_1R10, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m11", If(lDP.S02r33_1R11, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 0, 0, "m12", If(lDP.S02r33_1R12, "1", "0"))
        Dim lPouplatnenieR02 As Boolean
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lPouplatnenieR03 As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' Second child, occurrence 1, members with suffix _2. All thirteen month flags are written
        ' even when the name is empty, so an unused slot still carries "0" flags where the
        ' Booleans are False.
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "priezviskoMeno", lDP.S02r33_2meno)
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "rodneCislo", lDP.S02r33_2RcPred & lDP.S02r33_2RcZa)
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m00", If(lDP.S02r33_2Rok, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m01", If(lDP.S02r33_2R01, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m02", If(lDP.S02r33_2R02, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m03", If(lDP.S02r33_2R03, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m04", If(lDP.S02r33_2R04, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m05", If(lDP.S02r33_2R05, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m06", If(lDP.S02r33_2R06, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m07", If(lDP.S02r33_2R07, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m08", If(lDP.S02r33_2R08, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m09", If(lDP.S02r33_2R09, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m10", If(lDP.S02r33_2R10, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m11", If(lDP.S02r33_2R11, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 1, 0, "m12", If(lDP.S02r33_2R12, "1", "0"))
        Dim lPouplatnenieR04 As Boolean
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lPouplatnenieR05 As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' Third child, occurrence 2, members with suffix _3. Same element set and order as the
        ' first child.
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "priezviskoMeno", lDP.S02r33_3meno)
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "rodneCislo", lDP.S02r33_3RcPred & lDP.S02r33_3RcZa)
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m00", If(lDP.S02r33_3Rok, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m01", If(lDP.S02r33_3R01, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m02", If(lDP.S02r33_3R02, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m03", If(lDP.S02r33_3R03, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m04", If(lDP.S02r33_3R04, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m05", If(lDP.S02r33_3R05, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m06", If(lDP.S02r33_3R06, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m07", If(lDP.S02r33_3R07, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m08", If(lDP.S02r33_3R08, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m09", If(lDP.S02r33_3R09, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m10", If(lDP.S02r33_3R10, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m11", If(lDP.S02r33_3R11, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 2, 0, "m12", If(lDP.S02r33_3R12, "1", "0"))
        Dim lPouplatnenieR06 As Boolean
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lPouplatnenieR07 As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' Fourth child, occurrence 3, members with suffix _4. This is the last dieta occurrence
        ' the mapping fills.
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "priezviskoMeno", lDP.S02r33_4meno)
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "rodneCislo", lDP.S02r33_4RcPred & lDP.S02r33_4RcZa)
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m00", If(lDP.S02r33_4Rok, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m01", If(lDP.S02r33_4R01, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m02", If(lDP.S02r33_4R02, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m03", If(lDP.S02r33_4R03, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m04", If(lDP.S02r33_4R04, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m05", If(lDP.S02r33_4R05, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m06", If(lDP.S02r33_4R06, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m07", If(lDP.S02r33_4R07, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m08", If(lDP.S02r33_4R08, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m09", If(lDP.S02r33_4R09, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m10", If(lDP.S02r33_4R10, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m11", If(lDP.S02r33_4R11, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r33/dieta", "dieta", 3, 0, "m12", If(lDP.S02r33_4R12, "1", "0"))
        Dim lPouplatnenieR08 As Boolean
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lPouplatnenieR09 As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' r33a and uplatnujemPar33Ods8 are flags placed directly under //telo, each with an
        ' element name equal to its child name.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r33a", 0, 0, "r33a", If(lDP.S02r33_a, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "uplatnujemPar33Ods8", 0, 0, "uplatnujemPar33Ods8", If(lDP.S02r33_uplatnujem, "1", "0"))
        ' Block for the r34 person: name, joined birth number, whole-year flag m00 and monthly
        ' flags m01 to m12, all at occurrence 0 of //telo/r34.
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "priezviskoMeno", lDP.S02r34meno)
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "rodneCislo", lDP.S02r34RcPred & lDP.S02r34RcZa)
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m00", If(lDP.S02r34Rok, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m01", If(lDP.S02r34R01, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m02", If(lDP.S02r34R02, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m03", If(lDP.S02r34R03, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m04", If(lDP.S02r34R04, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m05", If(lDP.S02r34R05, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m06", If(lDP.S02r34R06, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m07", If(lDP.S02r34R07, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m08", If(lDP.S02r34R08, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m09", If(lDP.S02r34R09, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m10", If(lDP.S02r34R10, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m11", If(lDP.S02r34R11, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "m12", If(lDP.S02r34R12, "1", "0"))
        ' The three document flags belong to the same r34 parent and occurrence as the month
        ' flags, so they land beside them in one r34 element.
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "druhaOsobaPodalaDPvSR", If(lDP.S02r34podalaDP, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "dokladRocZuct", If(lDP.S02r34rocneZuctovanie, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r34", "r34", 0, 0, "dokladVyskaDane", If(lDP.S02r34zakladDane, "1", "0"))

        ' r34a is an amount, not a flag, even though it follows the r34 flags.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r34a", 0, 0, "r34a", ZaokruhliNuly(lDP.S02r34aZakladDane, 2))

#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lPouplatnenieR10 As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' r35 block: a flag, an amount, a month count written with ToString, and two dates under
        ' the MinValue rule. A loan with no dates entered writes both date elements as empty
        ' strings.
        Call Me.lXml.SetElementValueByParentPath("//telo/r35", "r35", 0, 0, "uplatDanBonusZaplatUroky", If(lDP.S03r35danovyBonus, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r35", "r35", 0, 0, "zaplateneUroky", ZaokruhliNuly(lDP.S03r35zaplateneUroky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r35", "r35", 0, 0, "pocetMesiacov", lDP.S03r35mesiace.ToString)
        Call Me.lXml.SetElementValueByParentPath("//telo/r35", "r35", 0, 0, "datumZacatiaUroceniaUveru", If(lDP.S03r35datumUveru = [DateTime].MinValue, "", lDP.S03r35datumUveru.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/r35", "r35", 0, 0, "datumUzavretiaZmluvyOUvere", If(lDP.S03r35datumZmluvaUver = [DateTime].MinValue, "", lDP.S03r35datumZmluvaUver.ToString("dd.MM.yyyy")))

        ' Rows r36, r36a, r37 and r38 are single amounts under //telo. Each has its own element,
        ' with the child name equal to the element name.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r36", 0, 0, "r36", ZaokruhliNuly(lDP.S03r036, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r36a", 0, 0, "r36a", ZaokruhliNuly(lDP.S03r036a, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r37", 0, 0, "r37", ZaokruhliNuly(lDP.S03r037, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r38", 0, 0, "r38", ZaokruhliNuly(lDP.S03r038, 2))

        Dim lPouplatnenieTab01R01 As Boolean = True
        ' Table 1 has rows t1r1 to t1r13, and each row is its own parent //telo/tabulka1/t1rN. s1
        ' takes the …prijmy amount and s2 the …vydavky amount of row N. Example: row 7 writes
        ' S03tab1r07prijmy into t1r7/s1.
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r1", "t1r1", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r01prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r1", "t1r1", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r01vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r2", "t1r2", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r02prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r2", "t1r2", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r02vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r3", "t1r3", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r03prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r3", "t1r3", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r03vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r4", "t1r4", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r04prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r4", "t1r4", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r04vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r5", "t1r5", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r05prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r5", "t1r5", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r05vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r6", "t1r6", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r06prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r6", "t1r6", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r06vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r7", "t1r7", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r07prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r7", "t1r7", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r07vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r8", "t1r8", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r08prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r8", "t1r8", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r08vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r9", "t1r9", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r09prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r9", "t1r9", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r09vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r10", "t1r10", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r10prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r10", "t1r10", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r10vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r11", "t1r11", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r11prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r11", "t1r11", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r11vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r12", "t1r12", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r12prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r12", "t1r12", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r12vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r13", "t1r13", 0, 0, "s1", ZaokruhliNuly(lDP.S03tab1r13prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1/t1r13", "t1r13", 0, 0, "s2", ZaokruhliNuly(lDP.S03tab1r13vydavky, 2))
#End Region
#Region "telo 2 - mikrodanovník ..."
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lUplatnovanie2w As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' Flags of this region sit directly under //telo, and each maps one Boolean of lDP to "1"
        ' or "0". The element names differ from the member names, so the pairing is fixed only by
        ' these lines.
        Call Me.lXml.SetElementValueByParentPath("//telo", "mikrodanovnikPar2w", 0, 0, "mikrodanovnikPar2w", If(lDP.S04mikrodanovnik, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "vydavkyPar6ods11_ods1a2", 0, 0, "vydavkyPar6ods11_ods1a2", If(lDP.S04vydavkyPar6ods12, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "vydavkyPar6ods11_ods3", 0, 0, "vydavkyPar6ods11_ods3", If(lDP.S04vydavkyPar6ods3, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "vydavkyPar6ods11_ods4", 0, 0, "vydavkyPar6ods11_ods4", If(lDP.S04vydavkyPar6ods4, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "vydavkyPar6ods10_ods1a2", 0, 0, "vydavkyPar6ods10_ods1a2", If(lDP.S04vydavkyPercPar6ods12, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "vydavkyPar6ods10_ods4", 0, 0, "vydavkyPar6ods10_ods4", If(lDP.S04vydavkyPercPar6ods4, "1", "0"))
        ' The only amount among these flags. It goes through ZaokruhliNuly like the other amounts.
        Call Me.lXml.SetElementValueByParentPath("//telo", "vydavkyPoistPar6ods11_ods1a2", 0, 0, "vydavkyPoistPar6ods11_ods1a2", ZaokruhliNuly(lDP.S04poistne, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "uplatnujemPar17ods17_ods1a2", 0, 0, "uplatnujemPar17ods17_ods1a2", If(lDP.S04uplatnujemKRPar6ods12, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "uplatnujemPar17ods17_ods3a4", 0, 0, "uplatnujemPar17ods17_ods3a4", If(lDP.S04uplatnujemKRPar6ods34, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "ukoncujemUplatnovaniePar17ods17_ods1a2", 0, 0, "ukoncujemUplatnovaniePar17ods17_ods1a2", If(lDP.S04ukoncujemKRPar6ods12, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "ukoncujemUplatnovaniePar17ods17_ods3a4", 0, 0, "ukoncujemUplatnovaniePar17ods17_ods3a4", If(lDP.S04ukoncujemKRPar6ods34, "1", "0"))

        Dim lPouplatnenieTab1aR01 As Boolean = True
        ' Table 1a reuses the child names t1r1… of table 1, and only the parent path
        ' //telo/tabulka1a keeps them apart. s1 takes the …zaciatok amount and s2 the …koniec
        ' amount, for rows 1 to 6.
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r1", "t1r1", 0, 0, "s1", ZaokruhliNuly(lDP.S04tab1ar01zaciatok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r1", "t1r1", 0, 0, "s2", ZaokruhliNuly(lDP.S04tab1ar01koniec, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r2", "t1r2", 0, 0, "s1", ZaokruhliNuly(lDP.S04tab1ar02zaciatok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r2", "t1r2", 0, 0, "s2", ZaokruhliNuly(lDP.S04tab1ar02koniec, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r3", "t1r3", 0, 0, "s1", ZaokruhliNuly(lDP.S04tab1ar03zaciatok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r3", "t1r3", 0, 0, "s2", ZaokruhliNuly(lDP.S04tab1ar03koniec, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r4", "t1r4", 0, 0, "s1", ZaokruhliNuly(lDP.S04tab1ar04zaciatok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r4", "t1r4", 0, 0, "s2", ZaokruhliNuly(lDP.S04tab1ar04koniec, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r5", "t1r5", 0, 0, "s1", ZaokruhliNuly(lDP.S04tab1ar05zaciatok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r5", "t1r5", 0, 0, "s2", ZaokruhliNuly(lDP.S04tab1ar05koniec, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r6", "t1r6", 0, 0, "s1", ZaokruhliNuly(lDP.S04tab1ar06zaciatok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1a/t1r6", "t1r6", 0, 0, "s2", ZaokruhliNuly(lDP.S04tab1ar06koniec, 2))

        Dim lPouplatnenieTab1bR01 As Boolean = True
        ' Table 1b follows the same pattern with two rows, again named t1r1 and t1r2 under its own
        ' parent.
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1b/t1r1", "t1r1", 0, 0, "s1", ZaokruhliNuly(lDP.S04tab1br01zaciatok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1b/t1r1", "t1r1", 0, 0, "s2", ZaokruhliNuly(lDP.S04tab1br01koniec, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1b/t1r2", "t1r2", 0, 0, "s1", ZaokruhliNuly(lDP.S04tab1br02zaciatok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka1b/t1r2", "t1r2", 0, 0, "s2", ZaokruhliNuly(lDP.S04tab1br02koniec, 2))

#End Region
#Region "telo 5 - ucast na vlastneckych vvytahoch s.r.o. ..."
        ' Rows r39 to r46 are single amounts directly under //telo.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r39", 0, 0, "r39", ZaokruhliNuly(lDP.S05r039, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r40", 0, 0, "r40", ZaokruhliNuly(lDP.S05r040, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r41", 0, 0, "r41", ZaokruhliNuly(lDP.S05r041, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r42", 0, 0, "r42", ZaokruhliNuly(lDP.S05r042, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r43", 0, 0, "r43", ZaokruhliNuly(lDP.S05r043, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r44", 0, 0, "r44", ZaokruhliNuly(lDP.S05r044, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r45", 0, 0, "r45", ZaokruhliNuly(lDP.S05r045, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r46", 0, 0, "r46", ZaokruhliNuly(lDP.S05r046, 2))

        ' Each of r47 to r50 has a udaje child with three amounts: r02 from …strata, and r03 and
        ' r04 from the two …odpocet members.
        Call Me.lXml.SetElementValueByParentPath("//telo/r47/udaje", "udaje", 0, 0, "r02", ZaokruhliNuly(lDP.S05r047_02strata, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r47/udaje", "udaje", 0, 0, "r03", ZaokruhliNuly(lDP.S05r047_03odpocet, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r47/udaje", "udaje", 0, 0, "r04", ZaokruhliNuly(lDP.S05r047_04odpocet, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/r48/udaje", "udaje", 0, 0, "r02", ZaokruhliNuly(lDP.S05r048_02strata, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r48/udaje", "udaje", 0, 0, "r03", ZaokruhliNuly(lDP.S05r048_03odpocet, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r48/udaje", "udaje", 0, 0, "r04", ZaokruhliNuly(lDP.S05r048_04odpocet, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/r49/udaje", "udaje", 0, 0, "r02", ZaokruhliNuly(lDP.S05r049_02strata, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r49/udaje", "udaje", 0, 0, "r03", ZaokruhliNuly(lDP.S05r049_03odpocet, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r49/udaje", "udaje", 0, 0, "r04", ZaokruhliNuly(lDP.S05r049_04odpocet, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/r50/udaje", "udaje", 0, 0, "r02", ZaokruhliNuly(lDP.S05r050_02strata, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r50/udaje", "udaje", 0, 0, "r03", ZaokruhliNuly(lDP.S05r050_03odpocet, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r50/udaje", "udaje", 0, 0, "r04", ZaokruhliNuly(lDP.S05r050_04odpocet, 2))

        ' r50a writes only r02 and r04. No r03 value of lDP is mapped for this row.
        Call Me.lXml.SetElementValueByParentPath("//telo/r50a/udaje", "udaje", 0, 0, "r02", ZaokruhliNuly(lDP.S05r050a_02strata, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/r50a/udaje", "udaje", 0, 0, "r04", ZaokruhliNuly(lDP.S05r050a_04odpocet, 2))


        ' Rows r51 to r55, including r54a, are single amounts under //telo.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r51", 0, 0, "r51", ZaokruhliNuly(lDP.S05r051, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r52", 0, 0, "r52", ZaokruhliNuly(lDP.S05r052, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r53", 0, 0, "r53", ZaokruhliNuly(lDP.S05r053, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r54", 0, 0, "r54", ZaokruhliNuly(lDP.S05r054, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r54a", 0, 0, "r54a", ZaokruhliNuly(lDP.S05r054a, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r55", 0, 0, "r55", ZaokruhliNuly(lDP.S05r055, 2))

#End Region
#Region "6. telo6 - Prenájom majetku ..."
        ' Rows r56 to r65 are single amounts under //telo, the same form as the rows above.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r56", 0, 0, "r56", ZaokruhliNuly(lDP.S06r056, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r57", 0, 0, "r57", ZaokruhliNuly(lDP.S06r057, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r58", 0, 0, "r58", ZaokruhliNuly(lDP.S06r058, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo", "r59", 0, 0, "r59", ZaokruhliNuly(lDP.S06r059, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r60", 0, 0, "r60", ZaokruhliNuly(lDP.S06r060, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r61", 0, 0, "r61", ZaokruhliNuly(lDP.S06r061, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r62", 0, 0, "r62", ZaokruhliNuly(lDP.S06r062, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r63", 0, 0, "r63", ZaokruhliNuly(lDP.S06r063, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r64", 0, 0, "r64", ZaokruhliNuly(lDP.S06r064, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r65", 0, 0, "r65", ZaokruhliNuly(lDP.S06r065, 2))

        Dim lPouplatnenieTab2R01 As Boolean = True
        ' Table 2 rows t2r1 to t2r12 each have their own parent with s1 for …prijmy and s2 for
        ' …vydavky. Row t2r12 receives only s1.
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r1", "t2r1", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r01prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r1", "t2r1", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r01vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r2", "t2r2", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r02prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r2", "t2r2", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r02vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r3", "t2r3", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r03prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r3", "t2r3", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r03vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r4", "t2r4", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r04prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r4", "t2r4", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r04vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r5", "t2r5", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r05prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r5", "t2r5", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r05vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r6", "t2r6", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r06prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r6", "t2r6", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r06vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r7", "t2r7", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r07prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r7", "t2r7", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r07vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r8", "t2r8", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r08prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r8", "t2r8", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r08vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r9", "t2r9", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r09prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r9", "t2r9", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r09vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r10", "t2r10", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r10prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r10", "t2r10", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r10vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r11", "t2r11", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r11prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r11", "t2r11", 0, 0, "s2", ZaokruhliNuly(lDP.S06tab2r11vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka2/t2r12", "t2r12", 0, 0, "s1", ZaokruhliNuly(lDP.S06tab2r12prijmy, 2))

        ' Rows r66 to r68 come after table 2 and are single amounts under //telo.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r66", 0, 0, "r66", ZaokruhliNuly(lDP.S06r066, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r67", 0, 0, "r67", ZaokruhliNuly(lDP.S06r067, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r68", 0, 0, "r68", ZaokruhliNuly(lDP.S06r068, 2))
#End Region
#Region "7. telo 7 - prevody nehnutelnosti, prevody ..."
        Dim lPouplatnenieTab3R01 As Boolean = True
        ' Table 3 rows t3r1 to t3r19 use the same s1 …prijmy and s2 …vydavky layout, each under
        ' //telo/tabulka3/t3rN.
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r1", "t3r1", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r01prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r1", "t3r1", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r01vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r2", "t3r2", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r02prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r2", "t3r2", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r02vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r3", "t3r3", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r03prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r3", "t3r3", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r03vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r4", "t3r4", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r04prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r4", "t3r4", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r04vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r5", "t3r5", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r05prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r5", "t3r5", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r05vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r6", "t3r6", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r06prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r6", "t3r6", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r06vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r7", "t3r7", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r07prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r7", "t3r7", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r07vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r8", "t3r8", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r08prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r8", "t3r8", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r08vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r9", "t3r9", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r09prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r9", "t3r9", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r09vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r10", "t3r10", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r10prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r10", "t3r10", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r10vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r11", "t3r11", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r11prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r11", "t3r11", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r11vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r12", "t3r12", 0, 0, "s1", ZaokruhliNuly(lDP.S07tab3r12prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r12", "t3r12", 0, 0, "s2", ZaokruhliNuly(lDP.S07tab3r12vydavky, 2))
        ' From row 13 the members are spelled with a lowercase s07. Visual Basic identifiers are
        ' case-insensitive, so this is only a spelling difference and does not change which member
        ' is read.
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r13", "t3r13", 0, 0, "s1", ZaokruhliNuly(lDP.s07tab3r13prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r13", "t3r13", 0, 0, "s2", ZaokruhliNuly(lDP.s07tab3r13vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r14", "t3r14", 0, 0, "s1", ZaokruhliNuly(lDP.s07tab3r14prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r14", "t3r14", 0, 0, "s2", ZaokruhliNuly(lDP.s07tab3r14vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r15", "t3r15", 0, 0, "s1", ZaokruhliNuly(lDP.s07tab3r15prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r15", "t3r15", 0, 0, "s2", ZaokruhliNuly(lDP.s07tab3r15vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r16", "t3r16", 0, 0, "s1", ZaokruhliNuly(lDP.s07tab3r16prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r16", "t3r16", 0, 0, "s2", ZaokruhliNuly(lDP.s07tab3r16vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r17", "t3r17", 0, 0, "s1", ZaokruhliNuly(lDP.s07tab3r17prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r17", "t3r17", 0, 0, "s2", ZaokruhliNuly(lDP.s07tab3r17vydavky, 2))
        ' t3r18 gets only s1. The next line moves straight to t3r19.
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r18", "t3r18", 0, 0, "s1", ZaokruhliNuly(lDP.s07tab3r18prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r19", "t3r19", 0, 0, "s1", ZaokruhliNuly(lDP.s07tab3r19prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/tabulka3/t3r19", "t3r19", 0, 0, "s2", ZaokruhliNuly(lDP.s07tab3r19vydavky, 2))
#End Region
#Region "8. Podnikanie FO"
        ' Rows r69 to r80 are amounts under //telo read from the s08 members, in the same rN
        ' pattern as before.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r69", 0, 0, "r69", ZaokruhliNuly(lDP.s08r069, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r70", 0, 0, "r70", ZaokruhliNuly(lDP.s08r070, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r71", 0, 0, "r71", ZaokruhliNuly(lDP.s08r071, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r72", 0, 0, "r72", ZaokruhliNuly(lDP.s08r072, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r73", 0, 0, "r73", ZaokruhliNuly(lDP.s08r073, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r74", 0, 0, "r74", ZaokruhliNuly(lDP.s08r074, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r75", 0, 0, "r75", ZaokruhliNuly(lDP.s08r075, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r77", 0, 0, "r77", ZaokruhliNuly(lDP.s08r077, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r78", 0, 0, "r78", ZaokruhliNuly(lDP.s08r078, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r79", 0, 0, "r79", ZaokruhliNuly(lDP.s08r079, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r80", 0, 0, "r80", ZaokruhliNuly(lDP.s08r080, 2))
#End Region
#Region "9 Priznanie - nemocenské, materske..."
        ' Rows r81 to r106 are single amounts under //telo. Element rN takes s09rNNN, for example
        ' r81 from s09r081.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r81", 0, 0, "r81", ZaokruhliNuly(lDP.s09r081, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r82", 0, 0, "r82", ZaokruhliNuly(lDP.s09r082, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r83", 0, 0, "r83", ZaokruhliNuly(lDP.s09r083, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r84", 0, 0, "r84", ZaokruhliNuly(lDP.s09r084, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r85", 0, 0, "r85", ZaokruhliNuly(lDP.s09r085, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r86", 0, 0, "r86", ZaokruhliNuly(lDP.s09r086, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r87", 0, 0, "r87", ZaokruhliNuly(lDP.s09r087, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r88", 0, 0, "r88", ZaokruhliNuly(lDP.s09r088, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r89", 0, 0, "r89", ZaokruhliNuly(lDP.s09r089, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r90", 0, 0, "r90", ZaokruhliNuly(lDP.s09r090, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r91", 0, 0, "r91", ZaokruhliNuly(lDP.s09r091, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r92", 0, 0, "r92", ZaokruhliNuly(lDP.s09r092, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r93", 0, 0, "r93", ZaokruhliNuly(lDP.s09r093, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r94", 0, 0, "r94", ZaokruhliNuly(lDP.s09r094, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r95", 0, 0, "r95", ZaokruhliNuly(lDP.s09r095, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r96", 0, 0, "r96", ZaokruhliNuly(lDP.s09r096, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r97", 0, 0, "r97", ZaokruhliNuly(lDP.s09r097, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r98", 0, 0, "r98", ZaokruhliNuly(lDP.s09r098, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r99", 0, 0, "r99", ZaokruhliNuly(lDP.s09r099, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r100", 0, 0, "r100", ZaokruhliNuly(lDP.s09r100, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r101", 0, 0, "r101", ZaokruhliNuly(lDP.s09r101, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r102", 0, 0, "r102", ZaokruhliNuly(lDP.s09r102, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r103", 0, 0, "r103", ZaokruhliNuly(lDP.s09r103, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r104", 0, 0, "r104", ZaokruhliNuly(lDP.s09r104, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r105", 0, 0, "r105", ZaokruhliNuly(lDP.s09r105, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r106", 0, 0, "r106", ZaokruhliNuly(lDP.s09r106, 2))
#End Region
#Region "10 - Nemocenske ..."
        ' Rows r107 to r131 are single amounts under //telo, read from the s10 members.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r107", 0, 0, "r107", ZaokruhliNuly(lDP.s10r107, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r108", 0, 0, "r108", ZaokruhliNuly(lDP.s10r108, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r109", 0, 0, "r109", ZaokruhliNuly(lDP.s10r109, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r110", 0, 0, "r110", ZaokruhliNuly(lDP.s10r110, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r111", 0, 0, "r111", ZaokruhliNuly(lDP.s10r111, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r112", 0, 0, "r112", ZaokruhliNuly(lDP.s10r112, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r113", 0, 0, "r113", ZaokruhliNuly(lDP.s10r113, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r114", 0, 0, "r114", ZaokruhliNuly(lDP.s10r114, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r115", 0, 0, "r115", ZaokruhliNuly(lDP.s10r115, 2))
        ' r116, and further down r118 and r124, call ZaokruhliNuly with an extra third argument
        ' True. The other rows of this region use the two-argument form, and a change to these
        ' rows has to keep that difference.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r116", 0, 0, "r116", ZaokruhliNuly(lDP.s10r116, 2, True))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r116a", 0, 0, "r116a", ZaokruhliNuly(lDP.s10r116a, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r117", 0, 0, "r117", ZaokruhliNuly(lDP.s10r117, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r118", 0, 0, "r118", ZaokruhliNuly(lDP.s10r118, 2, True))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r119", 0, 0, "r119", ZaokruhliNuly(lDP.s10r119, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r120", 0, 0, "r120", ZaokruhliNuly(lDP.s10r120, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r121", 0, 0, "r121", ZaokruhliNuly(lDP.s10r121, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r122", 0, 0, "r122", ZaokruhliNuly(lDP.s10r122, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r123", 0, 0, "r123", ZaokruhliNuly(lDP.s10r123, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r124", 0, 0, "r124", ZaokruhliNuly(lDP.s10r124, 2, True))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r125", 0, 0, "r125", ZaokruhliNuly(lDP.s10r125, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r126", 0, 0, "r126", ZaokruhliNuly(lDP.s10r126, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r127", 0, 0, "r127", ZaokruhliNuly(lDP.s10r127, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r128", 0, 0, "r128", ZaokruhliNuly(lDP.s10r128, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r129", 0, 0, "r129", ZaokruhliNuly(lDP.s10r129, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r130", 0, 0, "r130", ZaokruhliNuly(lDP.s10r130, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r131", 0, 0, "r131", ZaokruhliNuly(lDP.s10r131, 2))
#End Region
#Region "11 - Zakladny vypoctovy list ..."
        ' Rows r132 to r144 are single amounts under //telo, read from the s11 members.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r132", 0, 0, "r132", ZaokruhliNuly(lDP.s11r132, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r133", 0, 0, "r133", ZaokruhliNuly(lDP.s11r133, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r134", 0, 0, "r134", ZaokruhliNuly(lDP.s11r134, 2))
        ' r135 is another row called with the third argument True.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r135", 0, 0, "r135", ZaokruhliNuly(lDP.s11r135, 2, True))
        ' Math.Abs removes the sign before formatting: -150.5 becomes 150.5 before ZaokruhliNuly
        ' sees it, so this element can never carry a negative value.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r136", 0, 0, "r136", ZaokruhliNuly(Math.Abs(lDP.s11r136), 2, True))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r137", 0, 0, "r137", ZaokruhliNuly(lDP.s11r137, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r138", 0, 0, "r138", ZaokruhliNuly(lDP.s11r138, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r139", 0, 0, "r139", ZaokruhliNuly(lDP.s11r139, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r140", 0, 0, "r140", ZaokruhliNuly(lDP.s11r140, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r141", 0, 0, "r141", ZaokruhliNuly(lDP.s11r141, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r142", 0, 0, "r142", ZaokruhliNuly(lDP.s11r142, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r143", 0, 0, "r143", ZaokruhliNuly(lDP.s11r143, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r144", 0, 0, "r144", ZaokruhliNuly(lDP.s11r144, 2))
#End Region
#Region "12 - Vypocet dane ..."
        ' s12r145 is passed straight through, without ZaokruhliNuly or ToString, unlike the
        ' amounts around it.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r145", 0, 0, "r145", lDP.s12r145)
        Call Me.lXml.SetElementValueByParentPath("//telo", "r146", 0, 0, "r146", ZaokruhliNuly(lDP.s12r146, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r146a", 0, 0, "r146a", ZaokruhliNuly(lDP.s12r146a, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r147", 0, 0, "r147", ZaokruhliNuly(lDP.s12r147, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r148", 0, 0, "r148", ZaokruhliNuly(lDP.s12r148, 2))
        ' r149 is a flag, and r150 is written with plain ToString, so its text is the default
        ' string form of s12r150.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r149", 0, 0, "r149", If(lDP.s12r149, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo", "r150", 0, 0, "r150", lDP.s12r150.ToString)

        ' The r151 block holds the recipient's ico, two flags and a consent flag, all at
        ' occurrence 0 of //telo/r151.
        Call Me.lXml.SetElementValueByParentPath("//telo/r151", "r151", 0, 0, "ico", lDP.s12prijimatelICO)
        Call Me.lXml.SetElementValueByParentPath("//telo/r151", "r151", 0, 0, "splnam3per", If(lDP.s12splnam3perc, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/r151", "r151", 0, 0, "neuplatnujemPar50", If(lDP.s12neuplatnujem, "1", "0"))
        ' The recipient's name is the only r151 value placed one level deeper, in the riadok child
        ' of //telo/r151/obchodneMeno.
        Call Me.lXml.SetElementValueByParentPath("//telo/r151/obchodneMeno", "obchodneMeno", 0, 0, "riadok", lDP.s12prijimatelMeno)
        Call Me.lXml.SetElementValueByParentPath("//telo/r151", "r151", 0, 0, "suhlasSoZaslanim", If(lDP.s12suhlas, "1", "0"))

        ' Element r152 is filled from the member named s12r151. The element number and the member
        ' suffix differ by one here.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r152", 0, 0, "r152", ZaokruhliNuly(lDP.s12r151, 2))
        ' Here the child argument is a slash path below //telo instead of a single name. All r153
        ' values use this form, including the nested rodicA and rodicB parts.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r153/neuplatnujemPar50aa", 0, 0, "neuplatnujemPar50aa", If(lDP.s12neuplatnujemPar50aa, "1", "0"))

        'specialita par. 50aa
        Call Me.lXml.SetElementValueByParentPath("//telo", "r153/rodicA/rodneCislo", 0, 0, "rodneCislo", lDP.s12r153aRCpred & lDP.s12r153aRCza)
        ' rodicA's name parts follow its birth number, which was joined like the other birth
        ' numbers. Each part is plain text under its own r153/rodicA path.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r153/rodicA/priezvisko", 0, 0, "priezvisko", lDP.s12r153aPriezvisko)
        Call Me.lXml.SetElementValueByParentPath("//telo", "r153/rodicA/meno", 0, 0, "meno", lDP.s12r153aMeno)
        ' rodicB mirrors rodicA, with the s12r153b members.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r153/rodicB/rodneCislo", 0, 0, "rodneCislo", lDP.s12r153bRCpred & lDP.s12r153bRCza)
        Call Me.lXml.SetElementValueByParentPath("//telo", "r153/rodicB/priezvisko", 0, 0, "priezvisko", lDP.s12r153bPriezvisko)
        Call Me.lXml.SetElementValueByParentPath("//telo", "r153/rodicB/meno", 0, 0, "meno", lDP.s12r153bMeno)
        ' Single flag at r153/bolZverenyDoStarostlivosti, written as "1" or "0" from
        ' s12onahradnaStarostlivost.
        Call Me.lXml.SetElementValueByParentPath("//telo", "r153/bolZverenyDoStarostlivosti", 0, 0, "bolZverenyDoStarostlivosti", If(lDP.s12onahradnaStarostlivost, "1", "0"))

#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lPozor60x As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' Sets the uvadza flag of //telo/osobitneZaznamy. The income rows written below sit under
        ' that same parent.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy", "osobitneZaznamy", 0, 0, "uvadza", If(lDP.s12osobitneZaznamy, "1", "0"))

        ' Six income rows share //telo/osobitneZaznamy/udajeOprijmoch. Here the fourth argument
        ' selects the row, 0 for s12z1 through 5 for s12z6, while the third stays 0. This is the
        ' reverse of the dieta block, which varied the third argument. The state code and the
        ' paragraph, section and letter parts are copied as text.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 0, "kodStatu", lDP.s12z1stat)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 0, "druhPrimuPar", lDP.s12z1paragraf)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 0, "druhPrimuOds", lDP.s12z1odstavec)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 0, "druhPrimuPis", lDP.s12z1pismeno)
        ' The three amounts of a row (prijmy, vydavky, zTohoVydavky) go through ZaokruhliNuly with
        ' 2.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 0, "prijmy", ZaokruhliNuly(lDP.s12z1prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 0, "vydavky", ZaokruhliNuly(lDP.s12z1vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 0, "zTohoVydavky", ZaokruhliNuly(lDP.s12z1zToho, 2))

        ' Second income row, with fourth argument 1 and the s12z2 members.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 1, "kodStatu", lDP.s12z2stat)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 1, "druhPrimuPar", lDP.s12z2paragraf)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 1, "druhPrimuOds", lDP.s12z2odstavec)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 1, "druhPrimuPis", lDP.s12z2pismeno)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 1, "prijmy", ZaokruhliNuly(lDP.s12z2prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 1, "vydavky", ZaokruhliNuly(lDP.s12z2vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 1, "zTohoVydavky", ZaokruhliNuly(lDP.s12z2zToho, 2))

        ' Third income row, with fourth argument 2 and the s12z3 members.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 2, "kodStatu", lDP.s12z3stat)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 2, "druhPrimuPar", lDP.s12z3paragraf)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 2, "druhPrimuOds", lDP.s12z3odstavec)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 2, "druhPrimuPis", lDP.s12z3pismeno)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 2, "prijmy", ZaokruhliNuly(lDP.s12z3prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 2, "vydavky", ZaokruhliNuly(lDP.s12z3vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 2, "zTohoVydavky", ZaokruhliNuly(lDP.s12z3zToho, 2))

        ' Fourth income row, with fourth argument 3 and the s12z4 members.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 3, "kodStatu", lDP.s12z4stat)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 3, "druhPrimuPar", lDP.s12z4paragraf)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 3, "druhPrimuOds", lDP.s12z4odstavec)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 3, "druhPrimuPis", lDP.s12z4pismeno)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 3, "prijmy", ZaokruhliNuly(lDP.s12z4prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 3, "vydavky", ZaokruhliNuly(lDP.s12z4vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 3, "zTohoVydavky", ZaokruhliNuly(lDP.s12z4zToho, 2))

        ' Fifth income row, with fourth argument 4 and the s12z5 members.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 4, "kodStatu", lDP.s12z5stat)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 4, "druhPrimuPar", lDP.s12z5paragraf)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 4, "druhPrimuOds", lDP.s12z5odstavec)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 4, "druhPrimuPis", lDP.s12z5pismeno)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 4, "prijmy", ZaokruhliNuly(lDP.s12z5prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 4, "vydavky", ZaokruhliNuly(lDP.s12z5vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 4, "zTohoVydavky", ZaokruhliNuly(lDP.s12z5zToho, 2))

        ' Sixth income row, with fourth argument 5 and the s12z6 members. This is the last
        ' udajeOprijmoch row the mapping fills.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 5, "kodStatu", lDP.s12z6stat)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 5, "druhPrimuPar", lDP.s12z6paragraf)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 5, "druhPrimuOds", lDP.s12z6odstavec)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 5, "druhPrimuPis", lDP.s12z6pismeno)
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 5, "prijmy", ZaokruhliNuly(lDP.s12z6prijmy, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 5, "vydavky", ZaokruhliNuly(lDP.s12z6vydavky, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy/udajeOprijmoch", "udajeOprijmoch", 0, 5, "zTohoVydavky", ZaokruhliNuly(lDP.s12z6zToho, 2))
#End Region
#Region "13 - Osobitne zaznamy"
        ' Writes a flag and its amount into the osobitneZaznamy parent that the previous region
        ' already used for uvadza.
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy", "osobitneZaznamy", 0, 0, "rekreaciaPar19ods2", If(lDP.S13rekreacia, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/osobitneZaznamy", "osobitneZaznamy", 0, 0, "rekreaciaSuma", ZaokruhliNuly(lDP.S13rekreaciaSuma, 2))

        ' The count goes out with plain ToString, so a count of 3 is written as "3".
        Call Me.lXml.SetElementValueByParentPath("//telo", "r154", 0, 0, "r154", lDP.S13pocetPriloh.ToString)
        ' Date under the MinValue rule: an unset date writes an empty string.
        Call Me.lXml.SetElementValueByParentPath("//telo", "datumVyhlasenia", 0, 0, "datumVyhlasenia", If(lDP.S13datumVyhlasenia = [DateTime].MinValue, "", lDP.S13datumVyhlasenia.ToString("dd.MM.yyyy")))

        ' Payout flags. The first uses danovyPreplatokBonus as the child name, and the next two
        ' use danovyPreplatokBonusUroky.
        Call Me.lXml.SetElementValueByParentPath("//telo/danovyPreplatokBonus", "danovyPreplatokBonus", 0, 0, "vyplatitDanovyBonus", If(lDP.S13vyplatitDanovyBonus, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/danovyPreplatokBonus", "danovyPreplatokBonusUroky", 0, 0, "vyplatitDanovyBonusUroky", If(lDP.S13VyplatitUroky, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/danovyPreplatokBonus", "danovyPreplatokBonusUroky", 0, 0, "vratitDanPreplatok", If(lDP.S13VratitPreplatok, "1", "0"))

        ' Same one-of-three pattern as the form type. Na_účet gives poukazka "0", ucet "1" and
        ' ucetZahranicie "0", and a value outside the three members sets all three to "0".
        Call Me.lXml.SetElementValueByParentPath("//telo/danovyPreplatokBonus/sposobPlatby", "sposobPlatby", 0, 0, "poukazka", If(lDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Poštovou_poukážkou, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/danovyPreplatokBonus/sposobPlatby", "sposobPlatby", 0, 0, "ucet", If(lDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Na_účet, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/danovyPreplatokBonus/sposobPlatby", "sposobPlatby", 0, 0, "ucetZahranicie", If(lDP.S13sposobPlatby = ObneDor.EcoSun.Data.eDpfoSposobPlatby.Na_účet_v_zahranici, "1", "0"))

        ' IBAN is copied as entered. This method does not remove spaces, unlike PSC.
        Call Me.lXml.SetElementValueByParentPath("//telo/danovyPreplatokBonus/bankovyUcet", "bankovyUcet", 0, 0, "IBAN", lDP.S13platbaIBAN)

        ' Signature date under the MinValue rule.
        Call Me.lXml.SetElementValueByParentPath("//telo/danovyPreplatokBonus", "danovyPreplatokBonus", 0, 0, "datum", If(lDP.S13datumPodpisu = [DateTime].MinValue, "", lDP.S13datumPodpisu.ToString("dd.MM.yyyy")))

#End Region
#Region "param30c - odpocet výdavkov na projekty v oblasti výskumu a vývoja"
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lOdpocetVydavkovNaProjekt As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' The project number and project count are written with ToString, and datumRealizacie
        ' follows the MinValue rule.
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "projektCislo", 0, 0, "projektCislo", lDP.S14projektCislo.ToString)
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "pocetProjektov", 0, 0, "pocetProjektov", lDP.S14pocetProjektov.ToString)
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "datumRealizacie", 0, 0, "datumRealizacie", If(lDP.S14datumRealizacie = [DateTime].MinValue, "", lDP.S14datumRealizacie.ToString("dd.MM.yyyy")))

        ' Rows r01 to r05 under //telo/prilPar30cOdpocetVydavkov each have a date range
        ' (zdanObdobieOd, zdanObdobieDo) and two amounts (narok, odpocitanaCast). An unset date
        ' range writes two empty strings.
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r01", "r01", 0, 0, "zdanObdobieOd", If(lDP.S14datumr01s01Od = [DateTime].MinValue, "", lDP.S14datumr01s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r01", "r01", 0, 0, "zdanObdobieDo", If(lDP.S14datumr01s01Do = [DateTime].MinValue, "", lDP.S14datumr01s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r01", "r01", 0, 0, "narok", ZaokruhliNuly(lDP.S14r01s02narok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r01", "r01", 0, 0, "odpocitanaCast", ZaokruhliNuly(lDP.S14r01s03odpocet, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r02", "r02", 0, 0, "zdanObdobieOd", If(lDP.S14datumr02s01Od = [DateTime].MinValue, "", lDP.S14datumr02s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r02", "r02", 0, 0, "zdanObdobieDo", If(lDP.S14datumr02s01Do = [DateTime].MinValue, "", lDP.S14datumr02s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r02", "r02", 0, 0, "narok", ZaokruhliNuly(lDP.S14r02s02narok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r02", "r02", 0, 0, "odpocitanaCast", ZaokruhliNuly(lDP.S14r02s03odpocet, 2))


        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r03", "r03", 0, 0, "zdanObdobieOd", If(lDP.S14datumr03s01Od = [DateTime].MinValue, "", lDP.S14datumr03s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r03", "r03", 0, 0, "zdanObdobieDo", If(lDP.S14datumr03s01Do = [DateTime].MinValue, "", lDP.S14datumr03s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r03", "r03", 0, 0, "narok", ZaokruhliNuly(lDP.S14r03s02narok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r03", "r03", 0, 0, "odpocitanaCast", ZaokruhliNuly(lDP.S14r03s03odpocet, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r04", "r04", 0, 0, "zdanObdobieOd", If(lDP.S14datumr04s01Od = [DateTime].MinValue, "", lDP.S14datumr04s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r04", "r04", 0, 0, "zdanObdobieDo", If(lDP.S14datumr04s01Do = [DateTime].MinValue, "", lDP.S14datumr04s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r04", "r04", 0, 0, "narok", ZaokruhliNuly(lDP.S14r04s02narok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r04", "r04", 0, 0, "odpocitanaCast", ZaokruhliNuly(lDP.S14r04s03odpocet, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r05", "r05", 0, 0, "zdanObdobieOd", If(lDP.S14datumr05s01Od = [DateTime].MinValue, "", lDP.S14datumr05s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r05", "r05", 0, 0, "zdanObdobieDo", If(lDP.S14datumr05s01Do = [DateTime].MinValue, "", lDP.S14datumr05s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r05", "r05", 0, 0, "narok", ZaokruhliNuly(lDP.S14r05s02narok, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov/r05", "r05", 0, 0, "odpocitanaCast", ZaokruhliNuly(lDP.S14r05s03odpocet, 2))

        ' ciele is free text. r07 to r09 are amounts under the same parent, with child name equal
        ' to element name.
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "ciele", 0, 0, "ciele", lDP.S14ciele)
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "r07", 0, 0, "r07", ZaokruhliNuly(lDP.S14r07, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "r08", 0, 0, "r08", ZaokruhliNuly(lDP.S14r08, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/prilPar30cOdpocetVydavkov", "r09", 0, 0, "r09", ZaokruhliNuly(lDP.S14r09, 2))

#End Region
#Region "PRIL1B   Prehľad o výdavkov na technickú investíciu"
        Dim lPouzite As Boolean = True
        ' PRIL1b rows r01 to r10 each have a date range s01Od and s01Do and three amounts s02 to
        ' s04, under //telo/pril1bPar30eVydavkyInvesticie/rNN.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s01Od", If(lDP.S16datumr01s01Od = [DateTime].MinValue, "", lDP.S16datumr01s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s01Do", If(lDP.S16datumr01s01Do = [DateTime].MinValue, "", lDP.S16datumr01s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s02", ZaokruhliNuly(lDP.S16r01s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s03", ZaokruhliNuly(lDP.S16r01s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r01", "r01", 0, 0, "s04", ZaokruhliNuly(lDP.S16r01s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s01Od", If(lDP.S16datumr02s01Od = [DateTime].MinValue, "", lDP.S16datumr02s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s01Do", If(lDP.S16datumr02s01Do = [DateTime].MinValue, "", lDP.S16datumr02s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s02", ZaokruhliNuly(lDP.S16r02s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s03", ZaokruhliNuly(lDP.S16r02s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r02", "r02", 0, 0, "s04", ZaokruhliNuly(lDP.S16r02s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s01Od", If(lDP.S16datumr03s01Od = [DateTime].MinValue, "", lDP.S16datumr03s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s01Do", If(lDP.S16datumr03s01Do = [DateTime].MinValue, "", lDP.S16datumr03s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s02", ZaokruhliNuly(lDP.S16r03s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s03", ZaokruhliNuly(lDP.S16r03s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r03", "r03", 0, 0, "s04", ZaokruhliNuly(lDP.S16r03s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s01Od", If(lDP.S16datumr04s01Od = [DateTime].MinValue, "", lDP.S16datumr04s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s01Do", If(lDP.S16datumr04s01Do = [DateTime].MinValue, "", lDP.S16datumr04s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s02", ZaokruhliNuly(lDP.S16r04s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s03", ZaokruhliNuly(lDP.S16r04s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r04", "r04", 0, 0, "s04", ZaokruhliNuly(lDP.S16r04s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s01Od", If(lDP.S16datumr05s01Od = [DateTime].MinValue, "", lDP.S16datumr05s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s01Do", If(lDP.S16datumr05s01Do = [DateTime].MinValue, "", lDP.S16datumr05s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s02", ZaokruhliNuly(lDP.S16r05s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s03", ZaokruhliNuly(lDP.S16r05s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r05", "r05", 0, 0, "s04", ZaokruhliNuly(lDP.S16r05s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s01Od", If(lDP.S16datumr06s01Od = [DateTime].MinValue, "", lDP.S16datumr06s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s01Do", If(lDP.S16datumr06s01Do = [DateTime].MinValue, "", lDP.S16datumr06s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s02", ZaokruhliNuly(lDP.S16r06s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s03", ZaokruhliNuly(lDP.S16r06s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r06", "r06", 0, 0, "s04", ZaokruhliNuly(lDP.S16r06s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s01Od", If(lDP.S16datumr07s01Od = [DateTime].MinValue, "", lDP.S16datumr07s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s01Do", If(lDP.S16datumr07s01Do = [DateTime].MinValue, "", lDP.S16datumr07s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s02", ZaokruhliNuly(lDP.S16r07s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s03", ZaokruhliNuly(lDP.S16r07s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r07", "r07", 0, 0, "s04", ZaokruhliNuly(lDP.S16r07s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s01Od", If(lDP.S16datumr08s01Od = [DateTime].MinValue, "", lDP.S16datumr08s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s01Do", If(lDP.S16datumr08s01Do = [DateTime].MinValue, "", lDP.S16datumr08s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s02", ZaokruhliNuly(lDP.S16r08s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s03", ZaokruhliNuly(lDP.S16r08s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r08", "r08", 0, 0, "s04", ZaokruhliNuly(lDP.S16r08s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s01Od", If(lDP.S16datumr09s01Od = [DateTime].MinValue, "", lDP.S16datumr09s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s01Do", If(lDP.S16datumr09s01Do = [DateTime].MinValue, "", lDP.S16datumr09s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s02", ZaokruhliNuly(lDP.S16r09s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s03", ZaokruhliNuly(lDP.S16r09s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r09", "r09", 0, 0, "s04", ZaokruhliNuly(lDP.S16r09s04, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s01Od", If(lDP.S16datumr10s01Od = [DateTime].MinValue, "", lDP.S16datumr10s01Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s01Do", If(lDP.S16datumr10s01Do = [DateTime].MinValue, "", lDP.S16datumr10s01Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s02", ZaokruhliNuly(lDP.S16r10s02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s03", ZaokruhliNuly(lDP.S16r10s03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie/r10", "r10", 0, 0, "s04", ZaokruhliNuly(lDP.S16r10s04, 2))
        ' The r11 and r12 totals sit directly under the pril1bPar30eVydavkyInvesticie parent, not
        ' in a row element.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie", "pril1bPar30eVydavkyInvesticie", 0, 0, "r11", ZaokruhliNuly(lDP.S16r11, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1bPar30eVydavkyInvesticie", "pril1bPar30eVydavkyInvesticie", 0, 0, "r12", ZaokruhliNuly(lDP.S16r12, 2))

#End Region
#Region "PRIL1c par 30ca   - Vydavky športu"
        ' PRIL1c reads the S16datumr1Od…S16r5s3 members, which are separate from the
        ' S16datumr01s01Od… members of PRIL1b even though both start with S16. Rows r01 to r05
        ' have a date range and two amounts.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r01", "r01", 0, 0, "s01Od", If(lDP.S16datumr1Od = [DateTime].MinValue, "", lDP.S16datumr1Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r01", "r01", 0, 0, "s01Do", If(lDP.S16datumr1Do = [DateTime].MinValue, "", lDP.S16datumr1Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r01", "r01", 0, 0, "s02", ZaokruhliNuly(lDP.S16r1s2, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r01", "r01", 0, 0, "s03", ZaokruhliNuly(lDP.S16r1s3, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r02", "r02", 0, 0, "s01Od", If(lDP.S16datumr2Od = [DateTime].MinValue, "", lDP.S16datumr2Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r02", "r02", 0, 0, "s01Do", If(lDP.S16datumr2Do = [DateTime].MinValue, "", lDP.S16datumr2Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r02", "r02", 0, 0, "s02", ZaokruhliNuly(lDP.S16r2s2, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r02", "r02", 0, 0, "s03", ZaokruhliNuly(lDP.S16r2s3, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r03", "r03", 0, 0, "s01Od", If(lDP.S16datumr3Od = [DateTime].MinValue, "", lDP.S16datumr3Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r03", "r03", 0, 0, "s01Do", If(lDP.S16datumr3Do = [DateTime].MinValue, "", lDP.S16datumr3Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r03", "r03", 0, 0, "s02", ZaokruhliNuly(lDP.S16r3s2, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r03", "r03", 0, 0, "s03", ZaokruhliNuly(lDP.S16r3s3, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r04", "r04", 0, 0, "s01Od", If(lDP.S16datumr4Od = [DateTime].MinValue, "", lDP.S16datumr4Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r04", "r04", 0, 0, "s01Do", If(lDP.S16datumr4Do = [DateTime].MinValue, "", lDP.S16datumr4Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r04", "r04", 0, 0, "s02", ZaokruhliNuly(lDP.S16r4s2, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r04", "r04", 0, 0, "s03", ZaokruhliNuly(lDP.S16r4s3, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r05", "r05", 0, 0, "s01Od", If(lDP.S16datumr5Od = [DateTime].MinValue, "", lDP.S16datumr5Od.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r05", "r05", 0, 0, "s01Do", If(lDP.S16datumr5Do = [DateTime].MinValue, "", lDP.S16datumr5Do.ToString("dd.MM.yyyy")))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r05", "r05", 0, 0, "s02", ZaokruhliNuly(lDP.S16r5s2, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport/r05", "r05", 0, 0, "s03", ZaokruhliNuly(lDP.S16r5s3, 2))

        ' The r06 to r08 totals sit directly under pril1cPar30caVydavkySport. The lowercase s16 is
        ' the same spelling-only difference noted for s07.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport", "pril1cPar30caVydavkySport", 0, 0, "r06", ZaokruhliNuly(lDP.s16r6, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport", "pril1cPar30caVydavkySport", 0, 0, "r07", ZaokruhliNuly(lDP.s16r7, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril1cPar30caVydavkySport", "pril1cPar30caVydavkySport", 0, 0, "r08", ZaokruhliNuly(lDP.s16r8, 2))

#End Region
#Region "pril2 - Podiely na ziskoch - ..."
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lPonechavamFirmu As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used

        ' pr1 to pr3 are single amounts under pril2PodielyNaZisku. pr4 to pr6 below instead have
        ' s1 (…vynos) and s2 (…naklad) children.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr1", ZaokruhliNuly(lDP.s17r01vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr2", ZaokruhliNuly(lDP.s17r02vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr3", ZaokruhliNuly(lDP.s17r03vynos, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr4", "pr4", 0, 0, "s1", ZaokruhliNuly(lDP.s17r04vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr4", "pr4", 0, 0, "s2", ZaokruhliNuly(lDP.s17r04naklad, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr5", "pr5", 0, 0, "s1", ZaokruhliNuly(lDP.s17r05vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr5", "pr5", 0, 0, "s2", ZaokruhliNuly(lDP.s17r05naklad, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr6", "pr6", 0, 0, "s1", ZaokruhliNuly(lDP.s17r06vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr6", "pr6", 0, 0, "s2", ZaokruhliNuly(lDP.s17r06naklad, 2))

        ' pr7 to pr18 are single amounts read from the s17rNN members.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr7", ZaokruhliNuly(lDP.s17r07, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr8", ZaokruhliNuly(lDP.s17r08, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr9", ZaokruhliNuly(lDP.s17r09, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr10", ZaokruhliNuly(lDP.s17r10, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr11", ZaokruhliNuly(lDP.s17r11, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr12", ZaokruhliNuly(lDP.s17r12, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr13", ZaokruhliNuly(lDP.s17r13, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr14", ZaokruhliNuly(lDP.s17r14, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr15", ZaokruhliNuly(lDP.s17r15, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr16", ZaokruhliNuly(lDP.s17r16, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr17", ZaokruhliNuly(lDP.s17r17, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr18", ZaokruhliNuly(lDP.s17r18, 2))

        ' pr19 to pr21 are single amounts, even though their members end in vynos.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr19", ZaokruhliNuly(lDP.s17r19vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr20", ZaokruhliNuly(lDP.s17r20vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr21", ZaokruhliNuly(lDP.s17r21vynos, 2))

        ' pr22 to pr24 repeat the two-column s1 and s2 layout of pr4 to pr6.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr22", "pr22", 0, 0, "s1", ZaokruhliNuly(lDP.s17r22vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr22", "pr22", 0, 0, "s2", ZaokruhliNuly(lDP.s17r22naklad, 2))


        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr23", "pr23", 0, 0, "s1", ZaokruhliNuly(lDP.s17r23vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr23", "pr23", 0, 0, "s2", ZaokruhliNuly(lDP.s17r23naklad, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr24", "pr24", 0, 0, "s1", ZaokruhliNuly(lDP.s17r24vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku/pr24", "pr24", 0, 0, "s2", ZaokruhliNuly(lDP.s17r24naklad, 2))

        ' pr25, then pr27 and pr28, are single amounts under the same parent.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr25", ZaokruhliNuly(lDP.s17r25, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr27", ZaokruhliNuly(lDP.s17r27, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril2PodielyNaZisku", "pril2PodielyNaZisku", 0, 0, "pr28", ZaokruhliNuly(lDP.s17r28, 2))
#End Region
#Region "PRIL 3 - Prijmy z drohopisov ..."
        ' PRIL 3 reads the s19 members, while PRIL 4 below reads s18, so the member prefix does
        ' not follow region order.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr1", ZaokruhliNuly(lDP.s19r1, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr2", ZaokruhliNuly(lDP.s19r2, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr3", ZaokruhliNuly(lDP.s19r3, 2))
        ' pr4 is written with plain ToString, the only value of this block that skips
        ' ZaokruhliNuly.
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr4", lDP.s19r4.ToString)
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr5", ZaokruhliNuly(lDP.s19r5, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr6", ZaokruhliNuly(lDP.s19r6, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr7", ZaokruhliNuly(lDP.s19r7, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr8", ZaokruhliNuly(lDP.s19r8, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr9", ZaokruhliNuly(lDP.s19r9, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr10", ZaokruhliNuly(lDP.s19r10, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr11", ZaokruhliNuly(lDP.s19r11, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr12", ZaokruhliNuly(lDP.s19r12, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr13", ZaokruhliNuly(lDP.s19r13, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/pril3VynosyZDlhopisov", "pril3VynosyZDlhopisov", 0, 0, "pr14", ZaokruhliNuly(lDP.s19r14, 2))
#End Region
#Region "PRIL 4 - soc a zdravotne poistenie ..."
#Disable Warning IDE0059 ' Value assigned to symbol is never used
        Dim lALeboB As Boolean = True
#Enable Warning IDE0059 ' Value assigned to symbol is never used
        ' pr1 has s1 and s2 children, and pr2 to pr15 are single amounts under
        ' //telo/socZdravPoistenie.
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie/pr1", "pr1", 0, 0, "s1", ZaokruhliNuly(lDP.s18r01vynos, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie/pr1", "pr1", 0, 0, "s2", ZaokruhliNuly(lDP.s18r01naklad, 2))

        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr2", ZaokruhliNuly(lDP.s18r02, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr3", ZaokruhliNuly(lDP.s18r03, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr4", ZaokruhliNuly(lDP.s18r04, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr5", ZaokruhliNuly(lDP.s18r05, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr6", ZaokruhliNuly(lDP.s18r06, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr7", ZaokruhliNuly(lDP.s18r07, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr8", ZaokruhliNuly(lDP.s18r08, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr9", ZaokruhliNuly(lDP.s18r09, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr10", ZaokruhliNuly(lDP.s18r10, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr11", ZaokruhliNuly(lDP.s18r11, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr12", ZaokruhliNuly(lDP.s18r12, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr13", ZaokruhliNuly(lDP.s18r13, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr14", ZaokruhliNuly(lDP.s18r14, 2))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "pr15", ZaokruhliNuly(lDP.s18r15, 2))
        ' The closing flag and the date of this block. The date follows the MinValue rule.
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "priPrimoch6ods1a2VediemPU", If(lDP.s18vediemPU, "1", "0"))
        Call Me.lXml.SetElementValueByParentPath("//telo/socZdravPoistenie", "socZdravPoistenie", 0, 0, "datum", If(lDP.S18datum = [DateTime].MinValue, "", lDP.S18datum.ToString("dd.MM.yyyy")))

#End Region

#Region "Uzatvaraci element"
        ' Every element write of this method comes before this line. The code after it only sets
        ' VyslednaCielovaCesta and touches no element of lXml.
        Call Me.lXml.SaveXML()
        If My.Computer.FileSystem.FileExists(Me.DajCielovySuborNazovXML) Then
        End If
#End Region

        ' Output path order: lDP.CestaNaUlozenieXML first, then the CestaNaUlozenieDanPrehl of
        ' lDU, and otherwise the marker text "NeexistujeAdresar". The chosen folder gets "\DPFOB_"
        ' followed by the year and ".xml".
        Me.VyslednaCielovaCesta = lDP.CestaNaUlozenieXML 'ok
        ' lPomociny is set to an empty string here, so it adds nothing between the year and the
        ' extension. Folder "C:\Dane" with RokPriznania 2024 yields "C:\Dane\DPFOB_2024.xml".
        lPomociny = String.Empty
        ' Visual Basic string comparison treats Nothing as equal to String.Empty, so a Nothing
        ' CestaNaUlozenieXML also goes to the DanovyUrad branch.
        If Me.VyslednaCielovaCesta <> String.Empty Then
            If lDP.RokPriznania = 2023 Then
                ' The year in the name is the literal of each branch, not RokPriznania. A 2022
                ' object is saved as DPFOB_2025.xml, which matches the dpfob2025 name chosen in
                ' RozhodniAkyXml.
                Me.VyslednaCielovaCesta = Me.VyslednaCielovaCesta & "\" & "DPFOB_" & 2023.ToString & lPomociny & ".xml"
            ElseIf lDP.RokPriznania = 2024 Then
                Me.VyslednaCielovaCesta = Me.VyslednaCielovaCesta & "\" & "DPFOB_" & 2024.ToString & lPomociny & ".xml"
            Else
                Me.VyslednaCielovaCesta = Me.VyslednaCielovaCesta & "\" & "DPFOB_" & 2025.ToString & lPomociny & ".xml"
            End If
        Else
            ' lDU comes from the start of the method. A Nothing DanovyUrad and a DanovyUrad with
            ' an empty folder both end in the marker text.
            If lDU IsNot Nothing Then
                ' The same Nothing-equals-empty rule applies, so a Nothing CestaNaUlozenieDanPrehl
                ' leads to the marker text.
                If lDU.CestaNaUlozenieDanPrehl <> String.Empty Then
                    If lDP.RokPriznania = 2023 Then
                        ' The same year split and file name form as the first branch, built on the
                        ' DanovyUrad folder instead of lDP's.
                        Me.VyslednaCielovaCesta = lDU.CestaNaUlozenieDanPrehl & "\" & "DPFOB_" & 2023.ToString & lPomociny & ".xml"
                    ElseIf lDP.RokPriznania = 2024 Then
                        Me.VyslednaCielovaCesta = lDU.CestaNaUlozenieDanPrehl & "\" & "DPFOB_" & 2024.ToString & lPomociny & ".xml"
                    Else
                        Me.VyslednaCielovaCesta = lDU.CestaNaUlozenieDanPrehl & "\" & "DPFOB_" & 2025.ToString & lPomociny & ".xml"
                    End If
                Else
                    ' The marker is stored where a path normally goes. A caller that treats
                    ' VyslednaCielovaCesta as a file path should compare it with this exact text
                    ' first.
                    Me.VyslednaCielovaCesta = "NeexistujeAdresar"
                End If
            Else
                ' The same marker is used when the own organization has no DanovyUrad at all.
                Me.VyslednaCielovaCesta = "NeexistujeAdresar"
            End If
        End If
    End Sub

End Class


End Namespace

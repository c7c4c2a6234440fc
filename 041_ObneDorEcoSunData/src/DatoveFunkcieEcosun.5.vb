Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class DatoveFunkcieEcosun

#Region "1CRM"

    ''' <summary>
    ''' Fills the three states used by quotes and inquiries. Only the Popis column is written, so
    ''' each row takes a single value.
    ''' </summary>
    Private Shared Sub VytvorStavyCPCD(lAplikaciaData As AplikaciaData)
        ' The second argument is False here, as in VytvorCiselnyRad, while VytvorDphPlnenie passes
        ' True.
        Dim ciselnikDph As New TabulkaCiselnika(lAplikaciaData, False, {NameOf(tStavCPCD.Popis)}, GetType(tStavCPCD), New UnitOfWorkEcoSun(lAplikaciaData))
        ciselnikDph.PridajRiadok({"Rozpracovaná"})
        ciselnikDph.PridajRiadok({"Schválená"})
        ciselnikDph.PridajRiadok({"Zamietnutá"})
    End Sub

    ''' <summary>
    ''' Creates one numbering series per document kind for the current application year. Each series
    ''' has a fixed Oid and a Tpoh set after the row is added.
    ''' </summary>
    Public Shared Sub VytvorCiselnyRad(lAplikaciaData As AplikaciaData, naplnenieCiselnikov As eNaplnenieCiselnikov)
        Dim povodnyTyp As Type = GetType(tCiselnyRad)

        ' All series are added through this one unit of work, which is disposed at End Using even
        ' when a row throws.
        Using lUnitWork As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim volnyInsert As Boolean = True
            Dim dovolitOdstranit As Boolean = False
            ' This value is written into the Nemenit column, so every series is created with
            ' Nemenit "True".
            Dim menitPouzit = True
            Dim ciselnyRad As tCiselnyRad

            ' The values in each PridajRiadok below follow this order: name, first number, last
            ' number, Nemenit, Oid, all passed as strings. The Oid values are literal GUID
            ' strings, so each series gets the same key every time this runs. Changing one gives
            ' that series a different identity.
            Dim coZapisovat = {NameOf(tCiselnyRad.Nazov), NameOf(tCiselnyRad.MinCislo), NameOf(tCiselnyRad.MaxCislo), NameOf(tCiselnyRad.Nemenit), NameOf(tCiselnyRad.Oid)}
            Dim tabulkaCiselnika As New TabulkaCiselnika(lAplikaciaData, dovolitOdstranit, coZapisovat, povodnyTyp, lUnitWork)
            ' Only the year start date of this record is used; nothing else from it affects the
            ' series.
            Dim rokData As AppRok = lAplikaciaData.ROT.AppRok
            ' Right takes the last two characters of the year of the year-start date, so 2024
            ' gives "24". The range therefore follows whatever year ROT.AppRok holds when this
            ' runs, and seeding another year needs that year set first.
            Dim Trok As String = Microsoft.VisualBasic.Right(rokData.RokuZaciatok.Year.ToString, 2)
            ' The first number of the range is the two-digit year times one million plus one. For
            ' 2024, Trok is "24", Val gives 24, and the series starts at 24000001. For years
            ' ending 00 to 09 the leading zero is lost, so 2007 starts at 7000001, a seven-digit
            ' number.
            Dim startNumRok As Long = CLng((1000000 * Val(Trok)) + 1)
            ' The last number is the same prefix plus 999999. For 2024 that is 24999999, so each
            ' series holds at most 999,999 numbers in the year. Every series below gets this same
            ' range, so the ranges overlap completely and series are told apart by name and Oid,
            ' not by number.
            Dim endNumRok As Long = CLng((1000000 * Val(Trok)) + 999999)

            'VŠEOBECNÝ
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Všeobecný", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "88C172C8-60F2-41FA-A8FC-39E54CB2B930"}), tCiselnyRad)
            ' Tpoh is not among the written columns, so it is set on the object PridajRiadok
            ' returns. CType throws InvalidCastException if that object is not a tCiselnyRad. A
            ' Nothing result would fail here on the property set.
            ciselnyRad.Tpoh = eTpoh.ALL

            'POKLADNICA
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Výdaj externý FA", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "A2981FFC-AEA6-4FA6-A446-6E1CB9E031FF"}), tCiselnyRad)
            ' VE is shared by the invoice and delivery-note issue series; the two rows differ only
            ' in name and Oid.
            ciselnyRad.Tpoh = eTpoh.VE

            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Výdaj externý DL", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "2BBA5DF8-4F3A-4D2B-9C03-01D2C406E8A2"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.VE

            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Výdaj interný", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "6294DDBA-7F13-40C5-9739-B80D5CB44110"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.VI


            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Príjem externý FA", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "B55BDF17-32DB-46EE-9BBB-CFC5AB00235B"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.PE


            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Príjem externý DL", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "71B7995E-8277-42CA-849C-A9014E3008FC"}), tCiselnyRad)
            ' PE is shared by the invoice and delivery-note receipt series, as VE is for issues.
            ciselnyRad.Tpoh = eTpoh.PE

            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Príjem interný", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "4CD08811-A30A-44FF-AF14-B42D2CDEBF5B"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.PI


            'PREDDAVKY
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Preddavky vystavené", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "AA450C84-995E-4746-978B-1F8545D30B94"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.PDFV

            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Preddavky prijaté", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "E9A55E14-82D6-4581-BD7B-CCD4E6977D47"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.PDFD


            'PREDFAKTURY
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Predfaktúry vystavené", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "9A594608-8695-4343-B94E-03DA2F266172"}), tCiselnyRad)
            ' Tpoh values are shared across kinds. OD_PFV goes to issued proformas here and to
            ' received orders below, and OV_PFD goes to received proformas and to issued orders. A
            ' lookup by Tpoh alone finds more than one series.
            ciselnyRad.Tpoh = eTpoh.OD_PFV

            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Predfaktúry prijaté", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "DAB5A267-7AE8-47D7-ABDB-62D431AB322E"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.OV_PFD


            'OBJEDNAVKA
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Objednávky vystavené", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "DED8E955-6F90-42AA-A00E-134FE49BBAC2"}), tCiselnyRad)
            ' Issued orders take OV_PFD, the same value as received proformas above.
            ciselnyRad.Tpoh = eTpoh.OV_PFD

            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Objednávky prijaté", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "13BE1D80-8E1C-4D0B-A14A-514F43119D63"}), tCiselnyRad)
            ' Received orders take OD_PFV, the same value as issued proformas above.
            ciselnyRad.Tpoh = eTpoh.OD_PFV

            'CENOVE PONUKY
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Cenová ponuka", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "E6ABC216-A85C-4B13-9ED2-4C634C2225E8"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.CP

            'DOPYTY
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Cenový dopyt", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "5A86AF65-B7E5-4F72-8406-D2664EA078EF"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.CD

            'INVENTURA
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Inventúrny doklad", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "AB864005-1FFA-46E3-9BEA-7CD02E05B9DC"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.INV

            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Príjmový pokladničný doklad", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "1CD809D8-8225-4A45-ADD7-5F85C15F351C"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.PPD

            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Výdavkový pokladničný doklad", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "7F9AA488-9AF2-4281-A4B5-486261ED31EF"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.VPD

            'Výrobný príkaz
            ciselnyRad = CType(tabulkaCiselnika.PridajRiadok({"Výrobný príkaz", startNumRok.ToString, endNumRok.ToString, menitPouzit.ToString, "E2E3794F-D928-4421-A473-A9330A0CDA29"}), tCiselnyRad)
            ciselnyRad.Tpoh = eTpoh.VP

        End Using
    End Sub


    ''' <summary>
    ''' Loads the VAT supply codes through a single TabulkaCiselnika in one pass. Each self-assessed
    ''' row is linked to its output code right after it is added.
    ''' </summary>
    Public Shared Sub VytvorDphPlnenie(lAplikaciaData As AplikaciaData)
        Dim volnyInsert As Boolean = True
        ' Each row below gives values in this order: Kod, Popis, Nazov, JeSamozdanenie, TypDph,
        ' PV. Booleans are passed as the text "True" or "False" and numbers through ToString, so
        ' 100.ToString gives "100". Nazov is left empty except for D12, N01 and N02.
        Dim coZapisovat() As String = {NameOf(tDphPlnenie.Kod), NameOf(tDphPlnenie.Popis), NameOf(tDphPlnenie.Nazov), NameOf(tDphPlnenie.JeSamozdanenie), NameOf(tDphPlnenie.TypDph), NameOf(tDphPlnenie.PV)}
        ' The second argument is True here, while the other two tables in this file pass False.
        Dim ciselnikDph As New TabulkaCiselnika(lAplikaciaData, volnyInsert, coZapisovat, GetType(tDphPlnenie), New UnitOfWorkEcoSun(lAplikaciaData))
        'PEU - plnenie eu tovar
        Dim xpo As XPObjectObneDor = ciselnikDph.PridajRiadok({"PEU001", "Nadobudnutie tovaru v tuzemsku §11, §11a alebo §25 ods.1-3 (výkaz DPH=5, 5a, 6, 6a, 7, 8, 24-25, KV=nie, SV=nie)", "", "False", 100.ToString, 200.ToString})

        'SLP - slus pracá – platí danň prijemca 
        xpo = ciselnikDph.PridajRiadok({"SLP01", "Služby pri ktorých príjemca platí daň §69 ods.3 alebo §25 ods.1-3, (Výkaz DPH=9, 9a, 9b, 10, 10a, 10b,  24-25, KV= nie, SV= nie)", "", "False", 100.ToString, 200.ToString})
        'TSP01 - TOVAR A SLUSBY PRI KTORYCH PRIJEMCA PLATI DAN  
        xpo = ciselnikDph.PridajRiadok({"TSP01", "Tovary a služby pri ktorých príjemca platí daň, §69 ods. 2 a 9 až 12 alebo §25 ods.1-3, (Výkaz DPH=9, 9a, 9b, ,10, 10a, 10b, 24,25, KV=nie, SV=nie)", "", "False", 100.ToString, 200.ToString})
        'TDO01 - TOVARY ak DRUHY ODBERATEĽ PLATÍ DAŇ 
        xpo = ciselnikDph.PridajRiadok({"TDO01", "Tovary pri ktorých druhý odberateľ platí daň §69 ods.7 alebo §25, (Výkaz DPH=11, 11a, 11b, 12, 12a, 12b, 24-25, KV=nie, SV=nie)", "", "False", 100.ToString, 200.ToString}) 'povodne excel 11c, 11d, vo vykaze nie su - preto menene na c a d
        'PEU01 	DANOVA POVINNOST PEU samomzdanenie 49, 53 zak - ulozene ekvivalty PEU001, Vykaz DPH - nie, KV - nie, SV - nie
        xpo = ciselnikDph.PridajRiadok({"PEU01", "§49 ods 2 pís.c alebo §53 (Výkaz DPH=nie, KV=nie, SV=nie), (Výstup=PEU001, DPH=5, 5a, 6, 6a, 7, 8,)", "", "True", 100.ToString, 100.ToString})
        ' PridajSamozdanenia links the row just added to the listed codes, here PEU001 from the
        ' top of the list. xpo always holds the last row added, so no other PridajRiadok may go
        ' between a row and its link call. Each linked code must stay above the row that refers to
        ' it.
        PridajSamozdanenia(xpo, {"PEU001"})
        'PEU02	DAN NA VSTUPE PEU 001    - nadobudnutie tovar z EU
        xpo = ciselnikDph.PridajRiadok({"PEU02", "Daň na vstupe nadobudnutie tovar z EU, §49 ods 2 pís.c alebo §53 (Výkaz DPH=18, 18a, 19, 28 KV=B1, C2, SV=nie), (Výstup=PEU001, DPH=5, 5a, 6, 6a, 7,8, 24,25, KV=nie, SV=nie)", "", "True", 100.ToString, 100.ToString})
        ' PEU01 and PEU02 both link to PEU001. Every row below written with JeSamozdanenie "True"
        ' is linked the same way to one output code. In every such pair the linked row has PV 100,
        ' while the code it links to has TypDph 100 and PV 200.
        PridajSamozdanenia(xpo, {"PEU001"})
        'slu2 eu sluzba, mozno rozsklad aj doklad pri PEU bez prehl, ale presnost – POS za mesiac
        'PEU03 DANOVA POVINNOST SLP samosdanenie sluzba - slu1
        xpo = ciselnikDph.PridajRiadok({"PEU03", "§49 ods 2 pís.b alebo §53, EU (Výkaz DPH=nie, KV=nie, SV=nie), (výstup=SLP01, DPH=9, 9a, 9b, 10, 10a, 10b,  24, 25 ; KV =nie , SV=nie)", "", "True", 100.ToString, 100.ToString})
        ' PEU03 and PEU04 link to SLP01, which is inserted near the top of the list.
        PridajSamozdanenia(xpo, {"SLP01"})
        'PEU04	DAN NA VSTUPE samomzdanenie slu1 z EU	
        xpo = ciselnikDph.PridajRiadok({"PEU04", "Uplatnenie daň na vstupe služba z EU, §49 ods 2 pís.b alebo §53 (Daň bola odvedená podľa § 69 ods.3) (Výkaz DPH=18, 18a, 19, 28, KV=B1,C2, SV=nie), (výstup=SLP01, DPH=9, 9a, 9b, 10, 10a, 10b, 24,25)", "", "True", 100.ToString, 100.ToString})
        PridajSamozdanenia(xpo, {"SLP01"})
        'TDO02 	DANOVA POVINNOST TDO samozdanenie tovar
        xpo = ciselnikDph.PridajRiadok({"PEU05", "§49 ods 2 pís.c alebo §53 (Výkaz DPH=nie, KV=nie, SV=nie), (Výstup=TDO01, DPH=11, 11a, 11b, 12, 12a, 12b, 24-25)", "", "True", 100.ToString, 100.ToString}) 'povodne excel 11c, 11d, vo vykaze nie su - preto menene na c a d
        ' This row is stored as PEU05 and the next one as PEU06; the TDO names in the comments
        ' above them are not the stored codes. Both link to TDO01.
        PridajSamozdanenia(xpo, {"TDO01"})
        'TDO001 	DAN NA VSTUPE TDO samozdanenie - nadobudnutie tovar
        xpo = ciselnikDph.PridajRiadok({"PEU06", "Daň na vstupe trojstranný obchod §49 ods 2 pís.c alebo §53, (Výkaz DPH= 18, 18a, 19, 28,  KV=B1, C2, SV=nie), (Výstup=TDO01, DPH=11, 11a, 11b, 12, 12a, 12b, 24-25)", "", "True", 100.ToString, 100.ToString}) 'povodne excel 11c, 11d, vo vykaze nie su - preto menene na c a d
        PridajSamozdanenia(xpo, {"TDO01"})
        'PSL 01	DANOVA POVINNOST PSL samosdanenie sluzba
        xpo = ciselnikDph.PridajRiadok({"PSL01", "§49 ods 2 pís.b alebo §53, tretie krajiny, (Výkaz DPH=nie, KV=nie, SV=nie), (výstup=SLP01, DPH=9, 9a, 9b, 10, 10a, 10b,  24-25)", "", "True", 100.ToString, 100.ToString})


        ' PSL01 and PSL02 link to SLP01, the same code as PEU03 and PEU04, so four rows point at
        ' SLP01.
        PridajSamozdanenia(xpo, {"SLP01"})
        'PSL02 DAN NA VSTUPE PSL sluzbasamozdanenie sluzba
        xpo = ciselnikDph.PridajRiadok({"PSL02", "Uplatnenie daň na vstupe samozdanenie služba z tretích krajín, §49 ods 2 pís.b alebo §53, (Daň bola odvedená podľa § 69 ods.3) (Výkaz DPH=18, 18a, 19, 28, KV=B1,C2, SV=nie), (výstup=SLP01, DPH= 9, 9a, 9b,10, 10a, 10b,  24-25,) ", "", "True", 100.ToString, 100.ToString})
        PridajSamozdanenia(xpo, {"SLP01"})
        '(slu2) extra riadok mozno aj doklad
        'PTK01 	DANOVA POVINNOST PTK samozdanenie tovar
        xpo = ciselnikDph.PridajRiadok({"PTK01", "§49 ods 2 pís.b alebo §53, tovar (Výkaz DPH=nie, KV=nie, SV=nie), (výstup=TSP01, DPH=9, 9a, 9b, ,10, 10a, 10b, 24, 25)", "", "True", 100.ToString, 100.ToString})
        ' PTK01 and PTK02 link to TSP01, which is inserted near the top of the list.
        PridajSamozdanenia(xpo, {"TSP01"})
        'PTK02 	DAN NA VSTUPE TUZ samozdanenie tovar
        xpo = ciselnikDph.PridajRiadok({"PTK02", "Daň na vstupe TUZ samozdanenie tovar, §49 ods 2 pís.b alebo §53, (Výkaz DPH=18, 18a, 19, 28, KV=B1, C2, SV=nie), (výstup=TSP01, DPH=9, 9a, 9b, ,10, 10a, 10b, 24,25)", "", "True", 100.ToString, 100.ToString})
        PridajSamozdanenia(xpo, {"TSP01"})
        'PT01	DANOVA POVINNOST PT bezne plnenie, tovar/sluzba TUZ
        xpo = ciselnikDph.PridajRiadok({"PT01", "§49 ods 2 pís.a alebo §53, (Výkaz DPH =nie, KV=nie, SV=nie)", "", "False", 100.ToString, 100.ToString})
        'PT02	DAN NA VSTUPE TUZ bezne plnenie: tovar, sluzba
        xpo = ciselnikDph.PridajRiadok({"PT02", "Daň na vstupe TUZ bežné plnenie: tovar,služba,§51,§49 ods 2 pís.a alebo §53 (Výkaz DPH=20, 20a, 21,28, KV=B2,B3,C2, SV=nie)", "", "False", 100.ToString, 100.ToString})
        ' prenos z 1.Kvartalu  pouzit koef prvy kwartal mozno pravidelna kor.
        'PT03	DAN NA VSTUPE TUZ kncoročný koeficient 50	Koncoročný koeficient §50 (Výkaz DPH =18, 18a, 19, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"PT03", "Koncoročný koeficient §50 (Výkaz DPH =18, 18a, 19, KV=nie, SV=nie)", "", "False", 100.ToString, 100.ToString})

        'PT04 Okamžitá oprava odpočítanej dane MF - Opravy odpočítanej dane podľa § 53b
        xpo = ciselnikDph.PridajRiadok({"PT04", "Oprava odpočítanej dane podľa §53b zákona (+/-), (Výkaz DPH=29, KV=C2, SV=nie) ", "", "False", 100.ToString, 100.ToString}) 'pre (+/-) pri oprave zapora odpocitane dane , pri -, sa vsak nezapoctava do zaloh

        '***********D***********
        xpo = ciselnikDph.PridajRiadok({"D12", "Vynulovanie základu dane pri § 49 ods.2 písm.d alebo § 53, (Výkaz DPH=nie KV=nie,SV=nie) pomocný riadok, užívateľ si ho nevyberá", "Vynulovanie základu dane pri § 49 ods.2 písm.d alebo § 53", "False", 100.ToString, 100.ToString})
        'DOVOZ - POMOCNÝ DO TUZEJJ; OPRAVA NA NULU; priradiť typ dokladu?
        xpo = ciselnikDph.PridajRiadok({"D01", "Daň zaplatená colnému úradu (JCD)  §49 ods 2 pís.d alebo §53, pomocný riadok (Výkaz DPH=nie KV=nie,SV=nie)", "", "False", 100.ToString, 100.ToString})

        'JCD
        'JCD -prenesenie do tuzsej, oprava danu na 0
        xpo = ciselnikDph.PridajRiadok({"D02", "Daň zaplatená colnému úradu (JCD) , §49 ods 2 pís.d alebo §53 (Výkaz DPH=22, 22a, 23 ,24-25,28 KV=nie, SV=nie); do výkazu vstupuje až po úhrade dokladu", "", "False", 100.ToString, 100.ToString}) 'nevieme ci v implementacii mozno bude dynamicky posuvany do vykazu až po uhrade            
        ' D02 is linked through PridajJCD rather than PridajSamozdanenia, and keeps JeSamozdanenie
        ' "False". Its target D12 is inserted above it, before D01.
        PridajJCD(xpo, {"D12"})

        '***********VSTUPNA SKUPINANEDANOVE PLNENIA NIE PS**********
        '1	ZR01	Daňová povinnosť pri zrušení registrácie podľa §81 ods.6,7 zákona, čiastka zníženej dane, neovplyvňuje výpočet koeficientu (výkaz DPH=1, 1a,2, 2a, 3, 4 KV=nie SV=nie)
        xpo = ciselnikDph.PridajRiadok({"ZR01", "Daňová povinnosť pri zrušení registrácie podľa §81 ods.6,7 zákona, čiastka zníženej dane, neovplyvňuje výpočet koeficientu (výkaz DPH=1, 1a,2, 2a, 3, 4 KV=nie SV=nie)", "", "False", 100.ToString, 200.ToString})
        '3	VZ01	Dodanie služieb oslobodených od dane v tuzemsku§ 28-42, poskytnutých do zahraničia, bez možnosti odpočtu DPH, ovplyvňuje výpočet koeficientu (len menovateľ) (výkaz DPH=13, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VZ01", "Dodanie služieb oslobodených od dane v tuzemsku§ 28-42, poskytnutých do zahraničia, bez možnosti odpočtu DPH, ovplyvňuje výpočet koeficientu (len menovateľ) (výkaz DPH=13, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        '4	VZ02	Dodanie služieb oslobodených od dane v tuzemsku§ 28-42, poskytnutých do zahraničia, bez možnosti odpočtu DPH, neovplyvňuje výpočet koeficientu (výkaz DPH=13, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VZ02", "Dodanie služieb oslobodených od dane v tuzemsku§ 28-42, poskytnutých do zahraničia, bez možnosti odpočtu DPH, neovplyvňuje výpočet koeficientu (výkaz DPH=13, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        'VZ03 	Dodanie služieb pre platiteľa aj neplatiteľa DPH podľa osobitných pravidiel, pri ktorých daň platí príjemca, (výkaz DPH=nie, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VZ03", "Dodanie služieb pre platiteľa aj neplatiteľa DPH podľa osobitných pravidiel, pri ktorých daň platí príjemca, (výkaz DPH=nie, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        'VZ04 	Dodanie služieb oslobodených od dane v tuzemsku § 39, príležitostne poskytnutých do zahraničia, bez možnosti odpočtu DPH, neovplyvňuje výpočet koeficientu (výkaz DPH=13, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VZ04", "Dodanie služieb oslobodených od dane v tuzemsku § 39, príležitostne poskytnutých do zahraničia, bez možnosti odpočtu DPH, neovplyvňuje výpočet koeficientu (výkaz DPH=13, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        ' EÚ ********************PLNENIE NA VÝSTUP******************** 
        'VEU01	Dodanie služieb §15 ods.1 s miestom dodania v inom členskom štáte pre platiteľa DPH, (Výkaz DPH=nie, KV=nie, SV=2), ovplyvňuje výpočet koeficientu (len menovateľ)
        xpo = ciselnikDph.PridajRiadok({"VEU01", "Dodanie služieb §15 ods.1 s miestom dodania v inom členskom štáte pre platiteľa DPH, (Výkaz DPH=nie, KV=nie, SV=2)", "", "False", 300.ToString, 200.ToString})
        'VEU02	Dodanie tovarov do EÚ oslobodené od dane § 43 ods. 1,4, s možnosťou odpočítania dane, (Výkaz DPH=13,14 KV=nie, SV=' ' ), ovplyvňuje výpočet koeficientu (len menovateľ) 
        xpo = ciselnikDph.PridajRiadok({"VEU02", "Dodanie tovarov do EÚ oslobodené od dane § 43 ods. 1,4, s možnosťou odpočítania dane, (Výkaz DPH=13,14 KV=nie, SV=' ')", "", "False", 300.ToString, 200.ToString})
        'VEU03	Dodanie tovarov do EÚ oslobodené od dane § 43 ods. 1,4, s možnosťou odpočítania dane,  neovplyvňuje výpočet koeficientu (Výkaz DPH=13, 14, KV=nie, SV=' ')
        xpo = ciselnikDph.PridajRiadok({"VEU03", "Dodanie tovarov do EÚ oslobodené od dane § 43 ods. 1,4, s možnosťou odpočítania dane, neovplyvňuje výpočet koeficientu (Výkaz DPH=13, 14, KV-nie, SV ' ')", "", "False", 300.ToString, 200.ToString})
        'VEU04	Dodanie tovarov do EÚ oslobodené od dane § 43 ods. 2,3, s možnosťou odpočítania dane, ovplyvňuje výpočet koeficientu (len menovateľ)
        xpo = ciselnikDph.PridajRiadok({"VEU04", "Dodanie tovarov do EÚ oslobodené od dane § 43 ods. 2,3, s možnosťou odpočítania dane, (Výkaz DPH=13, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        'VEU05	Oslobodené dodanie prepravných služieb od dane § 46, s možnosťou odpočítania dane, ovplyvňuje výpočet koeficientu (len menovateľ)	Prepravné služby  
        xpo = ciselnikDph.PridajRiadok({"VEU05", "Oslobodené dodanie prepravných služieb od dane § 46, s možnosťou odpočítania dane, (Výkaz DPH=13,15, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        'VEU06	Dodanie tovarov do EÚ oslobodené od dane § 43 ods. 2,3, s možnosťou odpočítania dane, neovyplyvňuje výpočet koeficientu,  (Výkaz DPH=13, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VEU06", "Dodanie tovarov do EÚ oslobodené od dane § 43 ods. 2,3, s možnosťou odpočítania dane, neovyplyvňuje výpočet koeficientu (Výkaz DPH=13, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})

        'VEU07 	Dodanie služieb do EÚ oslobodené od dane, s možnosťou odpočítania dane, (Výkaz DPH=nie, KV=nie, SV=2), neovplyvňuje výpočet koeficientu
        xpo = ciselnikDph.PridajRiadok({"VEU07", "Dodanie služieb do EÚ oslobodené od dane, s možnosťou odpočítania dane, (Výkaz DPH=nie, KV=nie, SV=2)", "", "False", 300.ToString, 200.ToString})

        'VEU08 	Dodanie režim One stop shop, EÚ tovar (Výkaz DPH=nie, KV=nie, SV=nie, OSS=áno) SR------EÚ
        xpo = ciselnikDph.PridajRiadok({"VEU08", "Dodanie režim One stop shop, EÚ tovar (Výkaz DPH=nie, KV=nie, SV=nie, OSS=áno)", "", "False", 100.ToString, 200.ToString})
        'VEU09 	Dodanie oslobodené od dane §61,§63 (Výkaz DPH=13, KV=nie, SV=nie) SR------EÚ
        xpo = ciselnikDph.PridajRiadok({"VEU09", "Oslobodené dodanie §61, §63 (Výkaz DPH=13, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString}) ' nepredpokladame ze potrebujeme
        '          Tretie krajiny 
        'VTS01	Dodanie tovarov a služieb do tretích štátov oslobodené od dane § 47, s možnosťou odpočítania dane, (výkaz DPH=13,15  KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VTS01", "Dodanie tovarov a služieb do tretích štátov oslobodené od dane § 47, s možnosťou odpočítania dane, (výkaz DPH=13,15  KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        'VTS02	Oslobodené dodanie prepravných služieb od dane § 46, neovplyvňuje výpočet koeficientu (Výkaz DPH=13, 15, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VTS02", "Oslobodené dodanie prepravných služieb od dane § 46, neovplyvňuje výpočet koeficientu (Výkaz DPH=13, 15, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        'VTS03	Dodanie tovarov a služieb do tretích štátov oslobodené od dane § 47, neovplyvňuje výpočet koeficientu, (výkaz DPH=13, 15 KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VTS03", "Dodanie tovarov a služieb do tretích štátov oslobodené od dane § 47, neovplyvňuje výpočet koeficientu, (výkaz DPH=13, 15 KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        'VTS04	Oslobodené dodanie § 48ca ods. 15 a §48e ods. 3,6 a 8 zákona  (Výkaz DPH= 16, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VTS04", "Oslobodené dodanie § 48ca ods. 15 a §48e ods. 3,6 a 8 zákona  (Výkaz DPH= 16, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})

        '          TUZ
        'VT01	Oslobodené dodanie § 28-42, § 65 ods. 7, §67 ods.3 , ovplyvňuje výpočet koeficientu (výkaz DPH=13, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VT01", "Oslobodené dodanie § 28-42, § 65 ods. 7, §67 ods.3  (výkaz DPH=13, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})
        'VT02	Oslobodené dodanie § 28-42, § 65 ods. 7, §67 ods.3 neovplyvňuje výpočet koeficientu (výkaz DPH=13, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VT02", "Oslobodené dodanie § 28-42, § 65 ods. 7, §67 ods.3 neovplyvňuje výpočet koeficientu (výkaz DPH=13, KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})

        'VT03 Dan na vystupe TUZ § 8 a 9 alebo §25 ods.1-3, neovplyvňuje výpočet koeficientu (výkaz DPH=1, 1a,2, 2a, 3, 4, 24-25, KV=A1,C1,D1,D2, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VT03", "Daň na výstupe TUZ § 8 a 9 alebo §25 ods.1-3, neovplyvňuje výpočet koeficientu (výkaz DPH=1, 1a,2, 2a, 3, 4, 24-25, KV=A1,C1,D1,D2, SV=nie)", "", "False", 100.ToString, 200.ToString})
        'VT04 Dan na vystupe TUZ § 8 a 9 alebo §25 ods.1-3,  (výkaz DPH=1, 1a,2, 2a, 3, 4, 24-25, KV=A1,C1,D1,D2, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VT04", "Daň na výstupe TUZ §8 a 9 alebo §25 ods.1-3,  (výkaz DPH=1, 1a,2, 2a, 3, 4, 24-25, KV=A1,C1,D1,D2, SV=nie)", "", "False", 100.ToString, 200.ToString})
        'VT05 Dan na vystupe TUZ § 8 a 9 alebo §25 ods.1-3, (výkaz DPH=1-4,26-27, KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VT05", "Daň na výstupe TUZ §8 a 9 alebo §25 ods.1-3, (výkaz DPH=1-4,26-27, KV=nie, SV=nie)", "", "False", 100.ToString, 200.ToString})
        'VT06	Oslobodené dodanie § 48 ods. 8, služby vzťahujúce sa na dovážaný tovar, ak hodnota týchto služieb je zahrnutá do základu dane podľa § 24, (Výkaz DPH=13,15  KV=nie, SV=nie)
        xpo = ciselnikDph.PridajRiadok({"VT06", "Oslobodené dodanie § 48 ods.8, služby vzťahujúce sa na dovážaný tovar, ak hodnota týchto služieb je zahrnutá do základu dane podľa § 24, (Výkaz DPH=13,15  KV=nie, SV=nie)", "", "False", 300.ToString, 200.ToString})

        '"VT07	Rozdiel v základe dane a v dani podľa § 25a zákona (+/-), (Výkaz DPH=26-27, KV=C1, SV=nie)"
        xpo = ciselnikDph.PridajRiadok({"VT07", "Rozdiel v základe dane a v dani podľa § 25a zákona (+/-), (Výkaz DPH=26-27, KV=C1, SV=nie)", "", "False", 100.ToString, 200.ToString})

        'TROJ - OBCHOD 
        '"TO01	Dodanie tovaru prvým odberateľom pri trojstrannom obchode § 45, (Výkaz DPH=nie, KV=nie, SV=1), neovplyvňuje výpočet koeficientu"	
        xpo = ciselnikDph.PridajRiadok({"TO01", "Dodanie tovaru prvým odberateľom pri trojstrannom obchode § 45, (Výkaz DPH=nie, KV=nie, SV=1)", "", "False", 300.ToString, 200.ToString})

        '"TO02	Trojstranný obchod nadobudnutie prvým odberateľom § 45, (Výkaz DPH=nie, KV=nie, SV=nie), neovplyvňuje výpočet koeficientu"	
        xpo = ciselnikDph.PridajRiadok({"TO02", "Trojstranný obchod nadobudnutie prvým odberateľom § 45, (Výkaz DPH=nie, KV=nie, SV=nie)", "", "False", 300.ToString, 100.ToString})

        'N  ********************NEVSTUPUJE DO DPH********************

        xpo = ciselnikDph.PridajRiadok({"N01", "Nevstupuje do DPH", "Nevstupuje do DPH", "False", 300.ToString, 200.ToString})
        '"N02	Nevstupuje do DPH (len nadobudnutie pre 1. odberateľa pri trojstrannom obchode § 45)"	
        xpo = ciselnikDph.PridajRiadok({"N02", "Nevstupuje do DPH", "Nevstupuje do DPH", "False", 300.ToString, 100.ToString})
        '"N03	Komodity, stavebné práce § 69 ods. 12 písm f, g, h, i, j (výkaz DPH=nie, KV=A2,C1 SV=nie)"	
        xpo = ciselnikDph.PridajRiadok({"N03", "Komodity, stavebné práce § 69 ods. 12 písm f, g, h, i, j (výkaz DPH=nie, KV=A2,C1 SV=nie)", "", "False", 300.ToString, 200.ToString})

        '"DO01	Odpočítanie dane pri dodaní nového dopravného prostriedku, §52 alebo §53 (Výkaz DPH=18, 18a, 19, 28 KV=nie,SV=nie)"	
        xpo = ciselnikDph.PridajRiadok({"DO01", "Odpočítanie dane pri dodaní nového dopravného prostriedku, §52 alebo §53 (Výkaz DPH=18, 18a, 19, 28 KV=nie,SV=nie)", "", "False", 100.ToString, 100.ToString})

        'DO 03 	Odpočítanie dane pri registrácii platiteľa §55 
        xpo = ciselnikDph.PridajRiadok({"DO02", "Odpočítanie dane pri registrácii platiteľa §55 (Výkaz DPH=30, KV=nie, SV=nie)", "", "False", 100.ToString, 100.ToString})
        'UDIM  	Úprava dane odpočítanej pri IM
        xpo = ciselnikDph.PridajRiadok({"UDIM", "Úprava dane odpočítanej pri IM §54, 54a alebo §53, (Výkaz DPH=18, 18a, 19, 28, KV=nie SV=nie)", "", "False", 100.ToString, 100.ToString})
        'VDC	Vrátenie dane cestujúcim pri vývoze tovaru §59,60
        xpo = ciselnikDph.PridajRiadok({"VDC", "Vrátenie dane cestujúcim pri vývoze tovaru §59,60, (Výkaz DPH=31, KV=nie, SV=nie)", "", "False", 300.ToString, 100.ToString})

        '"D03	§ 84a ods. 3 zákona, úhrada dane DPH pri dovoze tovaru do tuzemska (odvod dane); (Výkaz DPH=11c, 11d, 11e, 12c, 12d, 12e, 24-25, KV=nie, SV=nie)"	

        xpo = ciselnikDph.PridajRiadok({"D03", "§ 84a ods. 3 zákona, úhrada dane DPH pri dovoze tovaru do tuzemska (odvod dane);  (Výkaz DPH=11c, 11d, 11e, 12c, 12d, 12e, 24-25, KV=nie, SV=nie)", "", "False", 100.ToString, 200.ToString})

        '"D04	§ 84a ods. 3 zákona, úhrada dane DPH pri dovoze tovaru do tuzemska (odpočet DPH); (Výkaz DPH=23a, 23b, 23c, 28, KV=nie, SV=nie), (výstup 11c, 11d, 11e, 12c, 12d, 12e, 24-25)"

        xpo = ciselnikDph.PridajRiadok({"D04", "§ 84a ods. 3 zákona, úhrada dane DPH pri dovoze tovaru do tuzemska (odpočet DPH);  (Výkaz DPH=23a, 23b, 23c, 28, KV=nie, SV=nie), (výstup 11c, 11d, 11e, 12c, 12d, 12e, 24-25)", "", "True", 100.ToString, 100.ToString})

        ' D04 is the only self-assessed row outside the block above. Its target D03 is inserted
        ' directly before it, with the same TypDph 100 and PV 200 as the other link targets.
        PridajSamozdanenia(xpo, {"D03"})

        '"D05	§ 84a ods. 3 zákona, úhrada dane DPH pri dovoze tovaru do tuzemska (s oslobodením od dane); (Výkaz DPH=13 KV=nie, SV=nie)"	

        xpo = ciselnikDph.PridajRiadok({"D05", "§ 84a ods. 3 zákona, úhrada dane DPH pri dovoze tovaru do tuzemska (s oslobodením od dane); (Výkaz DPH=13 KV=nie, SV=nie)", "", "false", 300.ToString, 100.ToString})

    End Sub

#End Region

End Class

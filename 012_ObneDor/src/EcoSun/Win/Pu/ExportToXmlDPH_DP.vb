' Fills an XML template from a tDphVykaz and then works out the path for the result file.
' RozhodniAkyXml stores sourceObject in lDphVykaz and picks a template base name from TypVykazu,
' and for RDP_2014 also from Rok. It passes that name to the inherited InicializujParametre and
' then calls DanovePriznanie2Xml2016. That method writes header elements into the inherited lXml,
' calls DanovePriznanie2XmlRiadky for the row values, saves, and sets VyslednaCielovaCesta. Both
' generation methods read the lDphVykaz field, so RozhodniAkyXml, or a caller setting that field,
' must run first.
Imports DevExpress.Utils.Commands
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class ExportToXmlDPH_DP
    Inherits ExportToXML
    ''' <summary>
    ''' Passed as the directory argument to every InicializujParametre call. No code in this class
    ''' assigns it.
    ''' </summary>
    Private tempUserDirectory As String
    ''' <summary>
    ''' Public and shared by all three methods. It is set only in RozhodniAkyXml, by casting
    ''' sourceObject.
    ''' </summary>
    Public lDphVykaz As tDphVykaz
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)

    End Sub
    ''' <summary>
    ''' lAke and lNeprepisuj are forwarded unchanged to InicializujParametre. Initialization always
    ''' runs before generation, so the template is loaded before any element is written.
    ''' </summary>
    Public Sub RozhodniAkyXml(lAke As Integer, lNeprepisuj As Boolean)
        ' With no source object nothing is initialized or written. lDphVykaz then keeps any value
        ' it had before.
        If sourceObject Is Nothing Then
            Return
        End If

        ' CType throws InvalidCastException when sourceObject is not a tDphVykaz.
        lDphVykaz = CType(sourceObject, tDphVykaz)

        Dim lCestaKXml As String = String.Empty
        Dim lMenoSablonyXsd As String = String.Empty

        ' For RDP_2014 the year picks the template: Rok 2018 gives DPHDanPriznanie2018 and Rok
        ' 2017 gives DPHDanPriznanie2016. The same base name is used for both the xml and xsd
        ' arguments.
        If lDphVykaz.Definicia.TypVykazu = eTypDphVykaz.RDP_2014 Then
            If lDphVykaz.Rok > 2017 Then
                lMenoSablonyXsd = "DPHDanPriznanie2018"
                InicializujParametre("DPHDP", tempUserDirectory, lMenoSablonyXsd & ".xml", lMenoSablonyXsd & ".xsd", lMenoSablonyXsd & ".xml", lMenoSablonyXsd & ".xsd", lAke, lNeprepisuj)
                DanovePriznanie2Xml2016(lAke)
            Else
                lMenoSablonyXsd = "DPHDanPriznanie2016"
                InicializujParametre("DPHDP", tempUserDirectory, lMenoSablonyXsd & ".xml", lMenoSablonyXsd & ".xsd", lMenoSablonyXsd & ".xml", lMenoSablonyXsd & ".xsd", lAke, lNeprepisuj)
                DanovePriznanie2Xml2016(lAke)
            End If
        End If

        ' These are separate If blocks, not ElseIf. A TypVykazu that matches none of them leaves
        ' the XML untouched. All branches share one generator, which handles the layout
        ' differences itself by testing Rok.
        If lDphVykaz.Definicia.TypVykazu = eTypDphVykaz.RDP_2022 Then
            lMenoSablonyXsd = "DPHDanPriznanie2021"
            InicializujParametre("DPHDP", tempUserDirectory, lMenoSablonyXsd & ".xml", lMenoSablonyXsd & ".xsd", lMenoSablonyXsd & ".xml", lMenoSablonyXsd & ".xsd", lAke, lNeprepisuj)
            DanovePriznanie2Xml2016(lAke)
        End If

        If lDphVykaz.Definicia.TypVykazu = eTypDphVykaz.RDP_2025 Then
            lMenoSablonyXsd = "DPHDanPriznanie2025"
            InicializujParametre("DPHDP", tempUserDirectory, lMenoSablonyXsd & ".xml", lMenoSablonyXsd & ".xsd", lMenoSablonyXsd & ".xml", lMenoSablonyXsd & ".xsd", lAke, lNeprepisuj)
            DanovePriznanie2Xml2016(lAke)
        End If
    End Sub
    ''' <summary>
    ''' Each row's Definicia.XmlPath is read as "parent|element". For example, "A|B" writes the row
    ''' into element B under parent path A. Rows with an empty path, or with no '|', are skipped,
    ''' and any parts after the second are ignored.
    ''' </summary>
    Friend Sub DanovePriznanie2XmlRiadky()
        Dim aaa As tDphVykazRiadok
        Dim lPriznaniePrvy As String = String.Empty
        For Each aaa In lDphVykaz.Riadky
            If Not String.IsNullOrEmpty(aaa.Definicia.XmlPath) Then
                Dim lControl() As String = New String() {String.Empty}
                lControl = aaa.Definicia.XmlPath.Split("|"c)
                If lControl.Length > 1 Then
                    ' A zero Suma writes an empty element, not "0". Any other value is written as
                    ' Zaokruhli(Suma, 2).
                    If aaa.Suma = 0 Then
                        lXml.SetElementValueByParentPath(lControl(0), lControl(1), 0, 0, lControl(1), String.Empty)
                    Else
                        lXml.SetElementValueByParentPath(lControl(0), lControl(1), 0, 0, lControl(1), Zaokruhli(aaa.Suma, 2))
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The lAke argument is not read in this body. When ChybaPriTvorbeXML is negative the method
    ''' returns before writing or saving anything, so VyslednaCielovaCesta keeps its previous value.
    ''' </summary>
    Friend Sub DanovePriznanie2Xml2016(lAke As Integer)
        If ChybaPriTvorbeXML < 0 Then Return

        ' This cast requires uow.AplikaciaData to be an AplikaciaDataEcosun. Both the tax office
        ' and the organization are taken from the global settings, not from the report.
        Dim nastavenia As NastaveniaEcoSun = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanovyUrad As tDanovyUrad = nastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lvOrg As tOrganizacia = nastavenia.Global.VlastnaOrganizacia
        Dim lICDPH As String = ""

        Dim lxICDPHLen As Integer = 0
        Dim lxIC As String = ""

        '==================================================================' 
        '    Pridelenie IC z vlastnej organizacie

        '----------------DIC
        If lvOrg.ICDPH = "" Then
        Else

            ' The first two characters are dropped to get lxIC. For example, "SK1234567890" gives
            ' lxIC "1234567890", while lICDPH keeps the full string.
            lxICDPHLen = lvOrg.ICDPH.Length

            lxIC = lvOrg.ICDPH.Substring(2, lxICDPHLen - 2)

            lICDPH = lvOrg.ICDPH

        End If

        Dim lPriznaniePrvy As String = String.Empty

#Region "Hlavicka"

        ' generovanie podmienky
        If lDphVykaz.SplneniePodm79 Then
            ' The boolean SplneniePodm79 is written as the text "1" or "0".
            lXml.SetElementValueByParentPath("//telo", "splneniePodmienok", 0, 0, "splneniePodmienok", "1") ' generovanie pridania
        Else
            lXml.SetElementValueByParentPath("//telo", "splneniePodmienok", 0, 0, "splneniePodmienok", "0") ' generovanie pridania
        End If

        ' With an "SK" prefix only the digits go to identifikacneCislo/cislo and dic is cleared.
        ' Any other value, such as "CZ123", goes whole into dic and cislo is cleared. If ICDPH is
        ' empty, both elements end up empty.
        If lICDPH.Length > 0 AndAlso lICDPH.Substring(0, 2) = "SK" Then
            lXml.SetElementValueByParentPath("//hlavicka/identifikacneCislo", "identifikacneCislo", 0, 0, "cislo", lxIC)
            lXml.SetElementValueByParentPath("//hlavicka", "dic", 0, 0, "dic", String.Empty)
        Else
            lXml.SetElementValueByParentPath("//hlavicka/identifikacneCislo", "identifikacneCislo", 0, 0, "cislo", String.Empty)
            lXml.SetElementValueByParentPath("//hlavicka", "dic", 0, 0, "dic", lICDPH)
        End If


        ' danovyUrad is written only when both the office and its Nazov exist. Otherwise the
        ' template's value for that element is left as it is.
        If lDanovyUrad IsNot Nothing AndAlso lDanovyUrad.Nazov IsNot Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka", "danovyUrad", 0, 0, "danovyUrad", lDanovyUrad.Nazov)
        End If

        If lDphVykaz.NevzniklaPovinnost Then
            lXml.SetElementValueByParentPath("//hlavicka", "nevzniklaPov", 0, 0, "nevzniklaPov", CStr(1))
        Else
            lXml.SetElementValueByParentPath("//hlavicka", "nevzniklaPov", 0, 0, "nevzniklaPov", CStr(0))
        End If

        ' riadne daňové priznanie
        ' opravné daňové priznanie
        ' dodatočné daňové priznanie

        Select Case lDphVykaz.StavDP
            ' Exactly one of rdp, odp and ddp is set to "1". datumZisteniaDdp is filled only for
            ' Dodatočné. A StavDP outside these three cases writes none of the four elements.
            Case eDphVykazStav.Riadne
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "rdp", CStr(1))
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "odp", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "ddp", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "datumZisteniaDdp", String.Empty)
            Case eDphVykazStav.Opravné
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "rdp", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "odp", CStr(1))
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "ddp", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "datumZisteniaDdp", String.Empty)
            Case eDphVykazStav.Dodatočné
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "rdp", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "odp", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "ddp", CStr(1))
                ' CStr formats DatumDodatocDP using the current culture, not a fixed pattern.
                lXml.SetElementValueByParentPath("//hlavicka/typDP", "typDP", 0, 0, "datumZisteniaDdp", CStr(lDphVykaz.DatumDodatocDP))
        End Select

        ' platiteľ dane 
        ' registrovaná osoba  
        ' iná povinná osoba  
        ' zdaniteľná osoba 
        ' zástupca platiteľa dane,ktorý nie je zdaniteľnou osobou
        ' zástupca ustanovený

        Select Case lDphVykaz.PlatitelDane
            ' The six osoba flags are written one-hot: the matching PlatitelDane gets "1" and the
            ' other five get "0". An unmatched value leaves all six as they are in the template.
            Case eDphPlatitelDane.Platitel79sub1
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "platitel", CStr(1))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "registrovana", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "inaPovinna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zdanitelna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca69aa", CStr(0))
            Case eDphPlatitelDane.Registrovana78
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "platitel", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "registrovana", CStr(1))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "inaPovinna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zdanitelna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca69aa", CStr(0))
            Case eDphPlatitelDane.InaPovinna78
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "platitel", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "registrovana", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "inaPovinna", CStr(1))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zdanitelna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca69aa", CStr(0))
            Case eDphPlatitelDane.Zdanitelna
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "platitel", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "registrovana", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "inaPovinna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zdanitelna", CStr(1))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca69aa", CStr(0))
            Case eDphPlatitelDane.ZastupcaNeeZdanitelna
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "platitel", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "registrovana", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "inaPovinna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zdanitelna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca", CStr(1))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca69aa", CStr(0))
            Case eDphPlatitelDane.ZastupcaUstanoveny
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "platitel", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "registrovana", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "inaPovinna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zdanitelna", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca", CStr(0))
                lXml.SetElementValueByParentPath("//hlavicka/osoba", "osoba", 0, 0, "zastupca69aa", CStr(1))
        End Select


        ' A value of zero means the period is not used, and an empty element is written instead.
        ' For example, Mesiac 3 with Kvartal 0 gives mesiac "3" and stvrtrok "". rok is always
        ' written.
        If lDphVykaz.Mesiac = 0 Then
            lXml.SetElementValueByParentPath("//hlavicka/zdanObd", "zdanObd", 0, 0, "mesiac", String.Empty) ' generovanie pridania
        Else
            lXml.SetElementValueByParentPath("//hlavicka/zdanObd", "zdanObd", 0, 0, "mesiac", lDphVykaz.Mesiac.ToString) ' generovanie pridania
        End If
        If lDphVykaz.Kvartal = 0 Then
            lXml.SetElementValueByParentPath("//hlavicka/zdanObd", "zdanObd", 0, 0, "stvrtrok", String.Empty) ' generovanie pridania
        Else
            lXml.SetElementValueByParentPath("//hlavicka/zdanObd", "zdanObd", 0, 0, "stvrtrok", lDphVykaz.Kvartal.ToString) ' generovanie pridania
        End If
        lXml.SetElementValueByParentPath("//hlavicka/zdanObd", "zdanObd", 0, 0, "rok", lDphVykaz.Rok.ToString) ' generovanie pridania


        lXml.SetElementValueByParentPath("//hlavicka/meno", "meno", 0, 0, "riadok", lvOrg.Nazov) ' generovanie pridania

        ' adresa
        Dim savename2 As String() = DataSpolfunEcoSun.DajSparsovanuAdresu(lvOrg.FakturacnaAdresa?.Ulica)

        Dim savename3l As String = savename2(0)
        Dim savename4l As String = lvOrg.FakturacnaAdresa?.Supisne
        Dim savename5l As String = lvOrg.FakturacnaAdresa?.Orientacne
        lXml.SetElementValueByParentPath("//hlavicka/adresa", "adresa", 0, 0, "ulica", savename3l) ' generovanie pridania
        If savename4l Is Nothing Or savename4l = "" Then
            savename4l = savename2(1)
        End If
        If savename5l Is Nothing Or savename5l = "" Then
            savename5l = savename2(2)
        End If

        ' The two numbers are joined with a slash. For example, "12" and "4a" give "12/4a", and
        ' two empty values give "/".
        lXml.SetElementValueByParentPath("//hlavicka/adresa", "adresa", 0, 0, "cislo", savename4l & "/" & savename5l) ' generovanie pridania
        ' Spaces are removed from the postal code, so "811 01" becomes "81101". A missing address
        ' gives empty psc and obec.
        lXml.SetElementValueByParentPath("//hlavicka/adresa", "adresa", 0, 0, "psc", If(lvOrg?.FakturacnaAdresa?.PSC Is Nothing, String.Empty, lvOrg.FakturacnaAdresa.PSC.Replace(" ", ""))) ' generovanie pridania
        lXml.SetElementValueByParentPath("//hlavicka/adresa", "adresa", 0, 0, "obec", If(lvOrg?.FakturacnaAdresa Is Nothing, String.Empty, lvOrg.FakturacnaAdresa.Mesto)) ' generovanie pridania

        ' For years after 2017, telefon and email are written as flat elements under adresa. For
        ' 2017 and earlier, nested tel and fax elements are written instead, each with an empty
        ' predcislie.
        If lDphVykaz.Rok > 2017 Then
            If lvOrg.Telefon Is Nothing Then
                lXml.SetElementValueByParentPath("//hlavicka/adresa", "adresa", 0, 0, "telefon", String.Empty)
            Else
                lXml.SetElementValueByParentPath("//hlavicka/adresa", "adresa", 0, 0, "telefon", lvOrg.Telefon.Cislo)
            End If

            If lvOrg.Mail Is Nothing Then
                lXml.SetElementValueByParentPath("//hlavicka/adresa", "adresa", 0, 0, "email", String.Empty) ' generovanie pridania
            Else
                lXml.SetElementValueByParentPath("//hlavicka/adresa", "adresa", 0, 0, "email", lvOrg.Mail.Cislo) ' generovanie pridania
            End If
        Else
            ' telefon
            lXml.SetElementValueByParentPath("//hlavicka/adresa/tel", "tel", 0, 0, "predcislie", String.Empty) ' generovanie pridania
            If lvOrg.Telefon Is Nothing Then
                lXml.SetElementValueByParentPath("//hlavicka/adresa/tel", "tel", 0, 0, "cislo", String.Empty) ' generovanie pridania
            Else
                lXml.SetElementValueByParentPath("//hlavicka/adresa/tel", "tel", 0, 0, "cislo", lvOrg.Telefon.Cislo) ' generovanie pridania
            End If

            ' fax
            lXml.SetElementValueByParentPath("//hlavicka/adresa/fax", "fax", 0, 0, "predcislie", String.Empty) ' generovanie pridania
            If lvOrg.Fax Is Nothing Then
                lXml.SetElementValueByParentPath("//hlavicka/adresa/fax", "fax", 0, 0, "cislo", String.Empty) ' generovanie pridania
            Else
                lXml.SetElementValueByParentPath("//hlavicka/adresa/fax", "fax", 0, 0, "cislo", lvOrg.Fax.Cislo) ' generovanie pridania
            End If
        End If


        ' opravnená osoba
        If lvOrg.HlavnaOsoba Is Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "menoPriezvisko", 0, 0, "menoPriezvisko", String.Empty) ' generovanie pridania
            If lDphVykaz.Rok > 2017 Then
                lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "telefon", 0, 0, "telefon", String.Empty) ' generovanie pridania
                lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "email", 0, 0, "email", String.Empty) ' generovanie pridania
            Else
                lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba/tel", "tel", 0, 0, "predcislie", String.Empty) ' generovanie pridania
                lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba/tel", "tel", 0, 0, "cislo", String.Empty) ' generovanie pridania
            End If

        Else
            ' The name is Meno and Priezvisko joined by one space.
            lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "menoPriezvisko", 0, 0, "menoPriezvisko", lvOrg.HlavnaOsoba.Meno & " " & lvOrg.HlavnaOsoba.Priezvisko) ' generovanie pridania
            If lDphVykaz.Rok > 2017 Then
                ' For years after 2017 the phone falls back to Mobil when Telefon is missing. If
                ' both are missing, an empty value is written.
                If lvOrg.HlavnaOsoba.Telefon Is Nothing Then
                    If lvOrg.HlavnaOsoba.Mobil Is Nothing Then
                        lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "telefon", 0, 0, "telefon", String.Empty)
                    Else
                        lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "telefon", 0, 0, "telefon", lvOrg?.HlavnaOsoba?.Mobil?.Cislo)
                    End If
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "telefon", 0, 0, "telefon", lvOrg.HlavnaOsoba.Telefon.Cislo) ' generovanie pridania
                End If

                If lvOrg.HlavnaOsoba.Mail Is Nothing Then
                    lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "email", 0, 0, "email", String.Empty) ' generovanie pridania
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba", "email", 0, 0, "email", lvOrg.HlavnaOsoba.Mail.Cislo) ' generovanie pridania
                End If
            Else
                ' telefon - Hlavná osoba
                lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba/tel", "tel", 0, 0, "predcislie", String.Empty) ' generovanie pridania
                If lvOrg.HlavnaOsoba.Telefon Is Nothing Then
                    lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba/tel", "tel", 0, 0, "cislo", String.Empty) ' generovanie pridania
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/opravnenaOsoba/tel", "tel", 0, 0, "cislo", lvOrg.HlavnaOsoba.Telefon.Cislo) ' generovanie pridania
                End If
            End If
        End If

        ' An unset DatumVyhlasenia, the default Date, is replaced by today's date as dd.MM.yyyy. A
        ' set value goes through CStr, whose format depends on the current culture.
        If lDphVykaz.DatumVyhlasenia = Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka", "datumVyhlasenia", 0, 0, "datumVyhlasenia", Now.ToString("dd.MM.yyyy")) ' generovanie dátumu podania
        Else
            lXml.SetElementValueByParentPath("//hlavicka", "datumVyhlasenia", 0, 0, "datumVyhlasenia", CStr(lDphVykaz.DatumVyhlasenia)) ' generovanie dátumu podania
        End If

#End Region

#Region "Riadky"
        ' Rows are written after the header and before the save, so both end up in the saved XML.
        Me.DanovePriznanie2XmlRiadky()
#End Region
        ' The save happens before VyslednaCielovaCesta is assigned below.
        Me.lXml.SaveXML()

        ' The report's own folder is tried first, then the tax office's folder. Mesiac takes
        ' precedence over Kvartal in the suffix. For example, Rok 2018 with Mesiac 3 gives
        ' "DpDPH_2018_M03.xml", Kvartal 2 gives "_Q2", and both zero give "DpDPH_2018.xml".
        Me.VyslednaCielovaCesta = Me.lDphVykaz.CestaNaUlozenieDanPrehl
        Dim lMesKvart As String = String.Empty
        If lDphVykaz.Mesiac <> 0 Then
            lMesKvart = "_M" & lDphVykaz.Mesiac.ToString("D2")
        Else
            If lDphVykaz.Kvartal <> 0 Then
                lMesKvart = "_Q" & lDphVykaz.Kvartal.ToString()
            Else
                lMesKvart = String.Empty
            End If
        End If
        ' In Visual Basic, comparing a Nothing string with String.Empty counts as equal, so a
        ' Nothing folder falls through to the tax office folder.
        If VyslednaCielovaCesta <> String.Empty Then
            Me.VyslednaCielovaCesta = VyslednaCielovaCesta & "\DpDPH_" & lDphVykaz.Rok.ToString & lMesKvart & ".xml"
        Else
            If Not lDanovyUrad Is Nothing Then
                If lDanovyUrad.CestaNaUlozenieDanPrehl <> String.Empty Then
                    Me.VyslednaCielovaCesta = lDanovyUrad.CestaNaUlozenieDanPrehl & "\DpDPH_" & lDphVykaz.Rok.ToString & lMesKvart & ".xml"
                Else
                    ' "NeexistujeAdresar" is stored in place of a path when neither folder is
                    ' available.
                    Me.VyslednaCielovaCesta = "NeexistujeAdresar"
                    Return
                End If
            Else
                Me.VyslednaCielovaCesta = "NeexistujeAdresar"
                Return
            End If

        End If
    End Sub

End Class

End Namespace

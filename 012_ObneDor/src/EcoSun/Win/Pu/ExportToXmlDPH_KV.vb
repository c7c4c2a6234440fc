' Turns one tKontrolnyVykaz report into an XML file by one of two routes, after RozhodniAkyXml has
' picked a template name from the report type and year. The text route (SpustiExportXml with
' PridajHlavicku, PridajRiadky and the PridajRiadky* writers) builds the whole document as strings
' in a StringWriter and writes it to disk itself. The template route (DanovePriznanie2Xml2016 with
' DanovePriznanie2XmlRiadky and the Napln* fillers) sets element and attribute values in lXml and
' then saves it. Both routes read lKontrolnyVykaz, which RozhodniAkyXml sets, so it must run
' first. Both routes reset and advance pocetFA as the running position of each element under
' Transakcie, and both finish by working out VyslednaCielovaCesta from the period.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
''' <summary>
''' Export class for the report. It works through lXml, uow, sourceObject and the target-path
''' members it inherits from ExportToXML. RozhodniAkyXml is the only entry point that sets up
''' lKontrolnyVykaz, so call it before any of the other methods.
''' </summary>
Public Class ExportToXmlDPH_KV
    Inherits ExportToXML

    ''' <summary>
    ''' Passed as the working directory to InicializujParametre on every template branch of
    ''' RozhodniAkyXml.
    ''' </summary>
    Private tempUserDirectory As String
    ''' <summary>
    ''' Set from sourceObject in RozhodniAkyXml and read by every header and row method. It is
    ''' Nothing until that call has run, and any export path that runs before it fails.
    ''' </summary>
    Public lKontrolnyVykaz As tKontrolnyVykaz
    ''' <summary>
    ''' Running index of the next child of Transakcie, shared by all sections. It is reset to 0 at
    ''' the start of each row pass, and each filler uses it both to add an element and to set that
    ''' element's attributes. It then moves it up by one. Example: three A.1 items take indexes 0, 1
    ''' and 2, so the first B.1 item lands at index 3.
    ''' </summary>
    Private pocetFA As Integer
    Private ReadOnly Subor As System.IO.FileInfo
    ''' <summary>
    ''' Only forwards the application data to the base constructor; all other state is set later by
    ''' RozhodniAkyXml.
    ''' </summary>
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)

    End Sub

    ''' <summary>
    ''' Picks the template by report type, initializes the base export, then lets the user choose
    ''' the route. lAke and lNeprepisuj go unchanged to InicializujParametre, and lAke is also
    ''' handed on to the template route.
    ''' </summary>
    Public Sub RozhodniAkyXml(ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)

        ' With no source object the method ends before anything is initialized and nothing is
        ' exported.
        If sourceObject Is Nothing Then Exit Sub

        ' CType throws InvalidCastException if sourceObject holds any type other than
        ' tKontrolnyVykaz.
        lKontrolnyVykaz = CType(sourceObject, tKontrolnyVykaz)

        ' Stays empty for a TypVykazu value that no Case below matches. In that case
        ' InicializujParametre is not called, but the export question is still asked.
        Dim lNazovXsd As String = ""

        ' One base name serves as both the XML and the XSD file name, in both the source and
        ' target positions of InicializujParametre.
        Select Case lKontrolnyVykaz.Definicia.TypVykazu

            Case eTypKontrolnyVykaz.KontrolnyVyk2023v2, eTypKontrolnyVykaz.KontrolnyVyk2023v3

                ' For a calendar application year the template follows the application's year.
                ' Otherwise it follows the start date of the report itself. Example: a
                ' non-calendar year whose report has DatumOd in March 2025 gets
                ' "DPHKontrolnyVykaz2025", even if the application year began in 2024.
                If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                    If oAplikaciaData.ROT.AppRok.Rok.ToInteger < 2025 Then
                        lNazovXsd = "DPHKontrolnyVykaz2023"
                    Else
                        lNazovXsd = "DPHKontrolnyVykaz2025"
                    End If
                Else
                    If lKontrolnyVykaz.DatumOd.Year < 2025 Then
                        lNazovXsd = "DPHKontrolnyVykaz2023"
                    Else
                        lNazovXsd = "DPHKontrolnyVykaz2025"
                    End If
                End If

                ' Builds names such as "DPHKontrolnyVykaz2025.xml" and "DPHKontrolnyVykaz2025.xsd"
                ' from the chosen base.
                InicializujParametre("DPHDP", Me.tempUserDirectory, lNazovXsd & ".xml", lNazovXsd & ".xsd", lNazovXsd & ".xml", lNazovXsd & ".xsd", lAke, lNeprepisuj)

            Case eTypKontrolnyVykaz.KontrolnyVyk2023

                lNazovXsd = "DPHKontrolnyVykaz2023"
                InicializujParametre("DPHDP", Me.tempUserDirectory, lNazovXsd & ".xml", lNazovXsd & ".xsd", lNazovXsd & ".xml", lNazovXsd & ".xsd", lAke, lNeprepisuj)

            ' Both 2016 variants share the 2016 template.
            Case eTypKontrolnyVykaz.KontrolnyVyk2016, eTypKontrolnyVykaz.KontrolnyVyk2016v3
                lNazovXsd = "DPHKontrolnyVykaz2016"
                InicializujParametre("DPHDP", Me.tempUserDirectory, lNazovXsd & ".xml", lNazovXsd & ".xsd", lNazovXsd & ".xml", lNazovXsd & ".xsd", lAke, lNeprepisuj)


            ' The 2014 type is also mapped to the 2016 template name.
            Case eTypKontrolnyVykaz.KontrolnyVyk2014
                lNazovXsd = "DPHKontrolnyVykaz2016"
                InicializujParametre("DPHDP", Me.tempUserDirectory, lNazovXsd & ".xml", lNazovXsd & ".xsd", lNazovXsd & ".xml", lNazovXsd & ".xsd", lAke, lNeprepisuj)

        End Select

        ' Yes takes the text route. If SpustiExportXml returns False, the code falls back to the
        ' template route. No goes straight to the template route.
        If Info.Yn("KvDPH - tvorba XML za kratší čas?") Then
            If SpustiExportXml() Then
            Else
                DanovePriznanie2Xml2016(lAke)
            End If
        Else
            DanovePriznanie2Xml2016(lAke)
        End If

    End Sub
    ''' <summary>
    ''' sub pre vsetky riadky.
    ''' </summary>
    Protected Friend Sub DanovePriznanie2XmlRiadky()
        Dim txt As String = String.Empty

        ' Restarting at 0 makes the first element of this pass take index 0 under Transakcie. A
        ' pass left over from earlier would otherwise shift every index.
        pocetFA = 0

        ' Sorting the rows by their code fixes the order in which the sections are appended, and
        ' with it the pocetFA index each element gets.
        Dim oSorting As New DevExpress.Xpo.SortingCollection
        oSorting.Add(New DevExpress.Xpo.SortProperty("Definicia.Riadok", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lKontrolnyVykaz.Riadky.Sorting = oSorting

        For Each itemRiadok As tKontrolnyVykazRiadok In lKontrolnyVykaz.Riadky

            ' Each filler below re-sorts the items with LINQ OrderBy on CisloDokladu. OrderBy is
            ' stable, so this CisloPreXML order only breaks ties between equal document numbers.
            itemRiadok.RiadkyXml.Sorting = New SortingCollection(New SortProperty("CisloPreXML", DevExpress.Xpo.DB.SortingDirection.Ascending))

            ' The match is by exact string. "B31" and "B32" have no dot, unlike "B.3", and a row
            ' whose code is not listed adds nothing to the XML.
            Select Case itemRiadok.Definicia.Riadok
                Case "A.1"
                    NaplnA1(itemRiadok)
                Case "A.2"
                    NaplnA2(itemRiadok)
                Case "B.1"
                    NaplnB1(itemRiadok)
                Case "B.2"
                    NaplnB2(itemRiadok)
                Case "B.3"
                    NaplnB3(itemRiadok)


                Case "B31"
                    NaplnB31(itemRiadok)
                Case "B32"
                    NaplnB32(itemRiadok)

                Case "C.1"
                    NaplnC1(itemRiadok)
                Case "C.2"
                    NaplnC2(itemRiadok)
                Case "D.1"
                    NaplnD1(itemRiadok)
                Case "D.2"
                    NaplnD2(itemRiadok)

            End Select
        Next

    End Sub
    ''' <summary>
    ''' Adds one A1 element per item of the row, in CisloDokladu order, and sets its attributes by
    ''' the shared pocetFA index.
    ''' </summary>
    Private Sub NaplnA1(itemRiadok As tKontrolnyVykazRiadok)

        Dim lCisloRiadok As Integer = 0

        ' ToList takes a snapshot, so the progress total and the loop both work on the same fixed
        ' count.
        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        ' The first progress call passes the item count as text and -1. Each item then passes its
        ' running number, and the closing call passes -3.
        AplikaciaWin.AktualizujProgress("Riadok A.1", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList
            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"({lCisloRiadok}/{lList.Count})  Doklad {detailDph.CisloKV & ""}", String.Empty, String.Empty, lCisloRiadok, False, False)
            lXml.AddElementByParentIndex("Transakcie", "A1", pocetFA)
            ' F comes from CisloPreXML after ChrTran for spaces. ZnakyDoXML then handles &, <, >
            ' and the apostrophe.
            lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "F", ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")))
            ' Dates use a fixed ISO form. For example, 5 March 2024 becomes "2024-03-05".
            lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "Den", detailDph.DatumVykaz.ToString("yyyy-MM-dd"))

            ' ToString("0.00") uses the current culture, so the decimal separator depends on the
            ' machine settings. For example, 1234.5 gives "1234,50" under a comma-decimal culture.
            lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "Z", detailDph.ZakladVykaz.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "D", detailDph.DphVykaz.ToString("0.00"))
            ' A negative Percento leaves S out entirely. Otherwise the rate is rounded to a whole
            ' number, so 20 gives "20" and 19.6 gives "20".
            If detailDph.Percento >= 0 Then
                lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "S", detailDph.Percento.ToString("0"))
            End If

            ' A missing ICDPH still writes Odb, as an empty value. Otherwise the spaces are
            ' stripped with ChrTran.
            If detailDph.ICDPH Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "Odb", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("A1", pocetFA, "Odb", detailDph.ICDPH.ChrTran(" ", ""))
            End If

            ' Must run before pocetFA moves on, because the correction attribute is set on the
            ' element at the current index.
            PridajAtributOprava("A1", detailDph, pocetFA)

            ' Moving the index only after all attributes are set keeps each element's attributes
            ' on that element.
            pocetFA += 1

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Maps a unit code to the value written as MJ. It trims and uppercases the code, with &amp; ""
    ''' turning Nothing into "". "", KS, KG, T and M come back lower-cased, so "" stays "" and the
    ''' caller drops MJ. Any other code containing M gives "m" (for example "M2" or "KM"), and
    ''' anything else gives "ks" (for example "BAL").
    ''' </summary>
    Private Shared Function DajMJPreA2(detailDph As tDphKvXml) As String

        Dim lMJ As String = (detailDph.MJKod & "").Trim.ToUpperInvariant

        Select Case lMJ
            Case "", "KS", "KG", "T", "M"
                Return lMJ.ToLowerInvariant
            Case Else
                If lMJ.Contains("M") Then Return "m"
        End Select

        Return "ks"

    End Function
    ''' <summary>
    ''' Returns Nothing, meaning Mn is left out, only when the quantity is 0 and the unit code is
    ''' blank. Otherwise it rounds to two places, half away from zero, with invariant culture, so a
    ''' period is always the separator. For example, 3 with "KG" gives "3.00", and 0 with "KS" gives
    ''' "0.00".
    ''' </summary>
    Private Shared Function DajMnozstvoPreA2(detailDph As tDphKvXml) As String

        If detailDph.Vydaj_mj = 0 AndAlso String.IsNullOrWhiteSpace(detailDph.MJKod) Then Return Nothing
        Return Math.Round(detailDph.Vydaj_mj, 2, MidpointRounding.AwayFromZero).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' Adds one A2 element per item. MJ and Mn are optional and come from DajMJPreA2 and
    ''' DajMnozstvoPreA2, so their rules match the text route's A2 output.
    ''' </summary>
    Private Sub NaplnA2(itemRiadok As tKontrolnyVykazRiadok)
        'A2  – Uskutočnené zdaniteľné plnenia pri dani podľa osobitných predpisov pri prenájme pozemkov a polí na ktorých sú umiestnené fotovoltické elektrárne alebo veterné elektrárne 	–	prvý riadok vykonaných  predpisov 

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok A.2", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"({lCisloRiadok}/{lList.Count})  Doklad {detailDph.CisloKV}", String.Empty, String.Empty, lCisloRiadok, False, False)

            lXml.AddElementByParentIndex("Transakcie", "A2", pocetFA)

            If detailDph.ICDPH Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Odb", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Odb", detailDph.ICDPH.ChrTran(" ", ""))
            End If

            lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "F", ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")))
            lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Den", detailDph.DatumVykaz.ToString("yyyy-MM-dd"))
            lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Z", detailDph.ZakladVykaz.ToString("0.00"))

            Dim lMJPreA2 As String = DajMJPreA2(detailDph)
            ' An empty unit, which only happens when the trimmed code is blank, leaves MJ out.
            If lMJPreA2.IsNotEmpty Then
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "MJ", lMJPreA2)
            End If

            Dim lMnozstvoPreA2 As String = DajMnozstvoPreA2(detailDph)
            If lMnozstvoPreA2 IsNot Nothing Then
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "Mn", lMnozstvoPreA2)
            End If
            ' TD is always written, as an empty value.
            lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "TD", "")

            ' TK is written whenever the code is not Nothing, including when it is an empty
            ' string.
            If detailDph.ColnySadzobnikKod IsNot Nothing Then
                lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "TK", detailDph.ColnySadzobnikKod)
            End If

            PridajAtributOprava("A2", detailDph, pocetFA)
            pocetFA += 1
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Adds one B1 element per item. Dod carries the ICDPH, and the element has both a D and an O
    ''' amount.
    ''' </summary>
    Private Sub NaplnB1(itemRiadok As tKontrolnyVykazRiadok)
        'B1 – Uskutočnené zdaniteľné plnenia znížené o vrátené tovary a požičané obaly dodané v tuzemsku osobe, ktorá je povinná podľa odseku 5 podať 	vyhlásenie    - prvý riadok

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok B.1", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}/{lList.Count}", String.Empty, String.Empty, lCisloRiadok, False, False)
            lXml.AddElementByParentIndex("Transakcie", "B1", pocetFA)

            lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "F", ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")))
            lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "Den", detailDph.DatumVykaz.ToString("yyyy-MM-dd"))
            lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "Z", detailDph.ZakladVykaz.ToString("0.00"))
            ' D takes Dph and O takes DphVykaz, whereas A1 puts DphVykaz into D.
            lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "D", detailDph.Dph.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "O", detailDph.DphVykaz.ToString("0.00"))
            If detailDph.Percento >= 0 Then
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "S", detailDph.Percento.ToString("0"))
            End If
            If detailDph.ICDPH Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "Dod", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("B1", pocetFA, "Dod", detailDph.ICDPH.ChrTran(" ", ""))
            End If
            PridajAtributOprava("B1", detailDph, pocetFA)

            pocetFA += 1

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Adds one B2 element per item. It is laid out like B1, but O takes DphVykazKV.
    ''' </summary>
    Private Sub NaplnB2(itemRiadok As tKontrolnyVykazRiadok)
        ' B2 – Uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu 
        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok B.2", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1

            AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}/{lList.Count} VS {detailDph.CisloKV & ""}", String.Empty, String.Empty, lCisloRiadok, False, False)
            lXml.AddElementByParentIndex("Transakcie", "B2", pocetFA)

            lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "F", ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")))
            lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "Den", detailDph.DatumVykaz.ToString("yyyy-MM-dd"))
            lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "Z", detailDph.ZakladVykaz.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "D", detailDph.Dph.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "O", detailDph.DphVykazKV.ToString("0.00"))

            If detailDph.Percento >= 0 Then
                lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "S", detailDph.Percento.ToString("0"))
            End If
            If detailDph.ICDPH Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "Dod", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("B2", pocetFA, "Dod", detailDph.ICDPH.ChrTran(" ", ""))
            End If
            PridajAtributOprava("B2", detailDph, pocetFA)

            pocetFA += 1
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes at most one B3 element, from the item with the lowest CisloDokladu. The other items
    ''' of the row are not exported, and the progress total is always reported as 1.
    ''' </summary>
    Private Sub NaplnB3(itemRiadok As tKontrolnyVykazRiadok)
        'B31 – Opravy zdaniteľných plnení s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – výkaz prijatých zdaniteľných plnení s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu 	–	prvý riadok

        Dim lCisloRiadok As Integer = 0

        'Pre B.3 nerobim for cyklus a beriem iba jeden dokoment

        AplikaciaWin.AktualizujProgress("Riadok B.3", String.Empty, 1.ToString, -1, False, False)

        lCisloRiadok += 1
        AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}", String.Empty, String.Empty, lCisloRiadok, False, False)

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        ' With no items, no element is added and pocetFA stays where it was.
        If lList.Count > 0 Then
            lXml.AddElementByParentIndex("Transakcie", "B3", pocetFA)

            ' Z, D and O come from ZakladVykaz, Dph and DphVykazKV of that single first item.
            lXml.SetElementValueByIndexAndAttribute("B3", pocetFA, "Z", lList(0).ZakladVykaz.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("B3", pocetFA, "D", lList(0).Dph.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("B3", pocetFA, "O", lList(0).DphVykazKV.ToString("0.00"))

            PridajAtributOprava("B3", lList(0), pocetFA)

            pocetFA += 1
        End If
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Same single-item pattern as NaplnB3, but the element is B31. The progress label still says
    ''' "Riadok B.3".
    ''' </summary>
    Private Sub NaplnB31(itemRiadok As tKontrolnyVykazRiadok)
        'B31 – Opravy zdaniteľných plnení s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – výkaz prijatých zdaniteľných plnení s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu 	–	prvý riadok

        Dim lCisloRiadok As Integer = 0

        'Pre B.3 nerobim for cyklus a beriem iba jeden dokoment

        AplikaciaWin.AktualizujProgress("Riadok B.3", String.Empty, 1.ToString, -1, False, False)

        lCisloRiadok += 1
        AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}", String.Empty, String.Empty, lCisloRiadok, False, False)

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        ' Empty rows add nothing. Otherwise only the first item by CisloDokladu is exported.
        If lList.Count > 0 Then
            lXml.AddElementByParentIndex("Transakcie", "B31", pocetFA)

            lXml.SetElementValueByIndexAndAttribute("B31", pocetFA, "Z", lList(0).ZakladVykaz.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("B31", pocetFA, "D", lList(0).Dph.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("B31", pocetFA, "O", lList(0).DphVykazKV.ToString("0.00"))

            PridajAtributOprava("B31", lList(0), pocetFA)

            pocetFA += 1

        End If
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Adds one B32 element per item, carrying Dod, Z, D and O for each.
    ''' </summary>
    Private Sub NaplnB32(itemRiadok As tKontrolnyVykazRiadok)
        'B32 – Opravy zdaniteľných plnení s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – 
        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok B32", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            ' The progress text shows the item's ICDPH rather than a document number.
            AplikaciaWin.AktualizujProgress($"({lCisloRiadok}/{lList.Count})  ICDPH {detailDph.ICDPH}", String.Empty, String.Empty, lCisloRiadok, False, False)
            lXml.AddElementByParentIndex("Transakcie", "B32", pocetFA)

            If detailDph.ICDPH Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "Dod", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "Dod", detailDph.ICDPH.ChrTran(" ", ""))
            End If

            lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "Z", detailDph.ZakladVykaz.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "D", detailDph.Dph.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "O", detailDph.DphVykazKV.ToString("0.00"))

            PridajAtributOprava("B32", lList(0), pocetFA)

            pocetFA += 1


        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Adds one C1 element per item. The item's own fields decide whether DR, S, MJ and ONP are
    ''' filled or left empty.
    ''' </summary>
    Private Sub NaplnC1(itemRiadok As tKontrolnyVykazRiadok)
        ' C1 – Uskutočnené zdaniteľné plnenia s nárokom na odpočítanie dane a uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – Výkaz prijatých zdaniteľných plnení za zdaňovacie obdobie s nárokom na odpočítanie dane 

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList

        ' The year comes from the row's own Vykaz and decides whether ONP is written.
        Dim lRokDanovehoObdobia As Integer = itemRiadok.Vykaz.Rok

        AplikaciaWin.AktualizujProgress("Riadok C.1", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"({lCisloRiadok}/{lList.Count})  Doklad {detailDph.CisloKV}", String.Empty, String.Empty, lCisloRiadok, False, False)
            lXml.AddElementByParentIndex("Transakcie", "C1", pocetFA)

            ' FO falls back to CisloDokladu when CisloKV is Nothing.
            If detailDph.CisloKV Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "FO", detailDph.CisloDokladu)
            Else
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "FO", detailDph.CisloKV)
            End If

            ' The helper warns the user when the original invoice number is empty but still
            ' returns "", so the export goes on.
            Dim lCisloPovodnejFA As String = DajASkontrolujCisloPovodnejFA(detailDph, "C1")
            ' Values of 30 or more characters are cut to their first 29. For example, a
            ' 35-character number keeps characters 1 to 29.
            lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "FP", If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 29)))

            lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "ZR", detailDph.ZakladVykaz.ToString("0.00"))

            ' A non-empty ColnySadzobnikKod writes DR as empty. Otherwise DR takes DphVykaz.
            If detailDph.ColnySadzobnikKod.IsNotEmpty Then
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "DR", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "DR", detailDph.DphVykaz.ToString("0.00"))
            End If

            If detailDph.ICDPH Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "Odb", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "Odb", detailDph.ICDPH.ChrTran(" ", ""))
            End If

            ' ONP is added, always empty, only for report years after 2020. For 2020 and earlier
            ' the attribute is not written.
            If lRokDanovehoObdobia > 2020 Then
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "ONP", String.Empty)
            End If

            lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "TD", String.Empty)

            If detailDph.ColnySadzobnikKod IsNot Nothing Then
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "TK", detailDph.ColnySadzobnikKod)
            End If

            ' Mn is written only for a non-zero quantity. The raw value is passed rather than a
            ' formatted string.
            If detailDph.Vydaj_mj <> 0 Then
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "Mn", detailDph.Vydaj_mj)
            End If

            ' Unit mapping without trimming. Nothing gives an empty MJ, and the listed codes are
            ' lower-cased. Other codes give "m" if the first letter is M in any case or an
            ' uppercase M appears anywhere, and "ks" otherwise. Examples: "m2" gives "m" because
            ' of its first letter, and "km" gives "ks" because Contains is case-sensitive.
            If detailDph.MJKod IsNot Nothing Then
                If detailDph.MJKod.ToUpper = "" Or detailDph.MJKod.ToUpper = "KS" Or
                   detailDph.MJKod.ToUpper = "KG" Or detailDph.MJKod.ToUpper = "T" Or detailDph.MJKod.ToUpper = "M" Then
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "MJ", detailDph.MJKod.ToLower)
                Else
                    If detailDph.MJKod.Substring(0, 1).ToUpper = "M" Or detailDph.MJKod.Contains("M") Then
                        lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "MJ", "m")
                    Else
                        lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "MJ", "ks")
                    End If

                End If
            Else
                lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "MJ", "")
            End If

            ' With a tariff code present, S gets the rate only when Percento is above 0 and is
            ' empty otherwise. Without a code, S is written for 0 and up and left out when
            ' Percento is negative. Example: rate 0 gives S="" with a code and S="0" without one.
            If detailDph.ColnySadzobnikKod IsNot Nothing Then
                If detailDph.Percento > 0 Then
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "S", detailDph.Percento.ToString("0"))
                Else
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "S", "")
                End If

            Else
                If detailDph.Percento >= 0 Then
                    lXml.SetElementValueByIndexAndAttribute("C1", pocetFA, "S", detailDph.Percento.ToString("0"))
                End If
            End If

            PridajAtributOprava("C1", detailDph, pocetFA)

            pocetFA += 1


        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Adds one C2 element per item. ZR, DR and OR come from ZakladVykaz, Dph and DphVykazKV. FO,
    ''' FP, S and Dod follow the same rules as C1.
    ''' </summary>
    Private Sub NaplnC2(itemRiadok As tKontrolnyVykazRiadok)
        ' C2 – Uskutočnené zdaniteľné plnenia s nárokom na odpočítanie dane a uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – Súčtový výkaz prijatých zdaniteľných plnení s nárokom na odpočítanie dane 

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList

        Dim lRokDanovehoObdobia As Integer = itemRiadok.Vykaz.Rok

        AplikaciaWin.AktualizujProgress("Riadok C.2", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}/{lList.Count}", String.Empty, String.Empty, lCisloRiadok, False, False)
            lXml.AddElementByParentIndex("Transakcie", "C2", pocetFA)

            If detailDph.CisloKV Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "FO", detailDph.CisloDokladu.ToString)
            Else
                lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "FO", detailDph.CisloKV)
            End If

            ' Same check and 29-character cut as in C1.
            Dim lCisloPovodnejFA As String = DajASkontrolujCisloPovodnejFA(detailDph, "C2")
            lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "FP", If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 29)))

            lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "ZR", detailDph.ZakladVykaz.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "DR", detailDph.Dph.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "OR", detailDph.DphVykazKV.ToString("0.00"))

            If detailDph.Percento >= 0 Then
                lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "S", detailDph.Percento.ToString("0"))
            End If
            If detailDph.ICDPH Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "Dod", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "Dod", detailDph.ICDPH.ChrTran(" ", ""))
            End If

            ' For years after 2020, ONP is "x" when the item's ONP flag is True and empty
            ' otherwise.
            If lRokDanovehoObdobia > 2020 Then
                lXml.SetElementValueByIndexAndAttribute("C2", pocetFA, "ONP", If(detailDph.ONP, "x", ""))
            End If

            PridajAtributOprava("C2", detailDph, pocetFA)

            pocetFA += 1

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes D1 from the Suma* totals of the first item. A second D1 follows only when the row has
    ''' exactly two items. With three or more items only the first is written.
    ''' </summary>
    Private Sub NaplnD1(itemRiadok As tKontrolnyVykazRiadok)
        ' D1 – Uskutočnené zdaniteľné plnenia s nárokom na odpočítanie dane a uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – Výkaz prijatých zdaniteľných plnení s nárokom na odpočítanie dane podľa § 50 ods. 6
        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList

        If lList.Count > 0 Then
            lXml.AddElementByParentIndex("Transakcie", "D1", pocetFA)

            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "Z", lList(0).SumaZaklad.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "D", lList(0).SumaDph.ToString("0.00"))
            ' SumaObratov is written with two decimals here.
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "SumaObratov", lList(0).SumaObratov.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "ZZn", lList(0).SumaZakladZnizena.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "DZn", lList(0).SumaDphZnizena.ToString("0.00"))

            PridajAtributOprava("D1", lList(0), pocetFA)
            pocetFA += 1

            ' The check is for exactly 2, so a row with three items still gives a single D1.
            If lList.Count = 2 Then
                lXml.AddElementByParentIndex("Transakcie", "D1", pocetFA)

                lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "Z", lList(1).SumaZaklad.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "D", lList(1).SumaDph.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "SumaObratov", lList(1).SumaObratov.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "ZZn", lList(1).SumaZakladZnizena.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("D1", pocetFA, "DZn", lList(1).SumaDphZnizena.ToString("0.00"))

                PridajAtributOprava("D1", lList(0), pocetFA)
                pocetFA += 1

            End If

        End If
    End Sub
    ''' <summary>
    ''' Same pattern as NaplnD1 for D2. It has the same exactly-two rule and has no SumaObratov.
    ''' </summary>
    Private Sub NaplnD2(itemRiadok As tKontrolnyVykazRiadok)
        'D2 – Opravy uskutočnených zdaniteľných plnení s nárokom na odpočítanie dane a uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – Výkaz prijatých zdaniteľných plnení s nárokom na odpočítanie dane podľa § 50 ods. 6
        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList

        If lList.Count > 0 Then
            lXml.AddElementByParentIndex("Transakcie", "D2", pocetFA)

            lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "Z", lList(0).SumaZaklad.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "D", lList(0).SumaDph.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "ZZn", lList(0).SumaZakladZnizena.ToString("0.00"))
            lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "DZn", lList(0).SumaDphZnizena.ToString("0.00"))

            PridajAtributOprava("D2", lList(0), pocetFA)
            pocetFA += 1

            ' A second D2 is added only when the row has exactly two items.
            If lList.Count = 2 Then
                lXml.AddElementByParentIndex("Transakcie", "D2", pocetFA)

                lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "Z", lList(1).SumaZaklad.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "D", lList(1).SumaDph.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "ZZn", lList(1).SumaZakladZnizena.ToString("0.00"))
                lXml.SetElementValueByIndexAndAttribute("D2", pocetFA, "DZn", lList(1).SumaDphZnizena.ToString("0.00"))

                PridajAtributOprava("D2", lList(1), pocetFA)

            End If

        End If
    End Sub
    ''' <summary>
    ''' pridajem, pretoze odteraz sa bude prenasat aj v stave riadna a vsetko sa zapise do XML-ka a XML-ko odteraz bude prazdne
    ''' </summary>
    Private Sub PridajAtributOprava(tag As String, riadok As tDphKvXml, pocetFA As Integer)
        ' KOpr is written only when the item's own report is in the Dodatočný state and Oprava is
        ' not empty, and its value is trimmed. The pocetFA parameter hides the field of the same
        ' name, so the caller chooses the index.
        If riadok.KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
            If Not riadok.Oprava.IsEmpty Then
                lXml.SetElementValueByIndexAndAttribute(tag, pocetFA, "KOpr", riadok.Oprava.Trim)
            End If
        End If
    End Sub
    ''' <summary>
    ''' CO v pripade, ze sa stane, ze viac detailov obsahuje viacero sadzobnikov naraz
    ''' </summary>
    Private Function GetVsetkyDphPolozky(itemRiadok As tKontrolnyVykazRiadok) As XPCollectionSun(Of tDph)

        ' Gathers the DphPolozky of every detail of the row into one new collection bound to the
        ' same unit of work.
        Dim lVysledok As New XPCollectionSun(Of tDph)(uow, False)

        For Each itemDetail As tKontrolnyVykazDetail In itemRiadok.Detaily
            lVysledok.AddRange(itemDetail.DphPolozky)
        Next

        Return lVysledok

    End Function
    ''' <summary>
    ''' Text route. It writes the XML declaration, a root element chosen by period, the
    ''' Identifikacia header and every Transakcie line into a StringWriter. It then saves the result
    ''' to DajCielovySuborNazovXML and sets VyslednaCielovaCesta. The result stays True unless an
    ''' exception is thrown.
    ''' </summary>
    Private Function SpustiExportXml() As Boolean
        Dim lJeToOK As Boolean = True

        Dim lNastavenia As NastaveniaEcoSun = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia

        ' Nastavenie Dodavateľa

        Dim lDanovyUrad As tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad

        Dim lVystup As New IO.StringWriter

        lVystup.WriteLine("<?xml version=""1.0"" encoding=""utf-8"" ?>")

        ' Picks the root element. Years from 2025 on get KVDPH_2025. Second-half 2023 (month above
        ' 6 or quarter above 2) and any year after 2023 get KVDPH_2023. Everything else gets
        ' KVDPH_2021. VB's And binds tighter than Or, so 2023 month 7 gives 2023, 2023 Q2 gives
        ' 2021 and 2024 gives 2023.
        If lKontrolnyVykaz.Rok >= 2025 Then
            lVystup.WriteLine("<KVDPH_2025 xmlns=""https://ekr.financnasprava.sk/Formulare/XSD/kv_dph_2025.xsd"">")

        ElseIf lKontrolnyVykaz.Rok = 2023 And lKontrolnyVykaz.Mesiac > 6 Or lKontrolnyVykaz.Rok = 2023 And lKontrolnyVykaz.Kvartal > 2 Or lKontrolnyVykaz.Rok > 2023 Then
            lVystup.WriteLine("<KVDPH_2023 xmlns=""https://ekr.financnasprava.sk/Formulare/XSD/kv_dph_2023.xsd"">")

        Else
            lVystup.WriteLine("<KVDPH_2021 xmlns=""https://ekr.financnasprava.sk/Formulare/XSD/kv_dph_2021.xsd"">")
        End If

        ' The header is written inside Identifikacia. If PridajHlavicku exits early after its
        ' warning, the element is left empty, but the export goes on.
        lVystup.WriteLine("<Identifikacia>")
        PridajHlavicku(lVystup)
        lVystup.WriteLine("</Identifikacia>")
        lVystup.WriteLine("<Transakcie>")
        ' Resets pocetFA and writes the section lines in row-code order.
        PridajRiadky(lVystup)

        lVystup.WriteLine("</Transakcie>")

        ' The closing tag repeats the opening condition, so the two must be changed together or
        ' the root element will not match.
        If lKontrolnyVykaz.Rok >= 2025 Then
            lVystup.WriteLine("</KVDPH_2025>")
        ElseIf lKontrolnyVykaz.Rok = 2023 And lKontrolnyVykaz.Mesiac > 6 Or lKontrolnyVykaz.Rok = 2023 And lKontrolnyVykaz.Kvartal > 2 Or lKontrolnyVykaz.Rok > 2023 Then
            lVystup.WriteLine("</KVDPH_2023>")
        Else
            lVystup.WriteLine("</KVDPH_2021>")
        End If

        ' Finds the tDphVykaz whose VykazKV is this report. XPO's FindObject returns Nothing when
        ' none matches, and the next line then throws a NullReferenceException.
        Dim lDphVykaz As tDphVykaz = uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse("VykazKV.Oid=?", lKontrolnyVykaz.Oid))
        VyslednaCielovaCesta = lDphVykaz.CestaNaUlozenieDanPrehl

        If My.Computer.FileSystem.FileExists(DajCielovySuborNazovXML) Then
        End If

        ' Every comma in the whole text becomes a period before writing. That makes
        ' culture-formatted numbers such as "12,50" come out as "12.50". Commas inside names or
        ' addresses are changed as well.
        Subory.StrToFile(lVystup.ToString.Replace(",", "."), Me.DajCielovySuborNazovXML, False, "UTF-8")

        Dim lMesiacKalendar = String.Empty

        ' File name suffix: month 3 gives "_M03" and quarter 2 gives "_Q2". A report with neither
        ' gives no suffix. Example: year 2024, month 3 gives "KvDPHa_2024_M03.xml".
        If lKontrolnyVykaz.Mesiac <> 0 Then
            lMesiacKalendar = "_M" & lKontrolnyVykaz.Mesiac.ToString("D2")
        Else
            If lKontrolnyVykaz.Kvartal <> 0 Then
                lMesiacKalendar = "_Q" & lKontrolnyVykaz.Kvartal.ToString()
            Else
                lMesiacKalendar = String.Empty
            End If
        End If

        ' A path stored on the tDphVykaz wins. Otherwise the tax office's path is used. When
        ' neither gives a path, the fixed text "NeexistujeAdresar" is stored instead of a path.
        If VyslednaCielovaCesta <> String.Empty Then
            VyslednaCielovaCesta += "\KvDPHa_" & lKontrolnyVykaz.Rok.ToString() & lMesiacKalendar & ".xml"
        Else
            If lDanovyUrad Is Nothing Then
                VyslednaCielovaCesta = "NeexistujeAdresar"
            Else
                If lDanovyUrad.CestaNaUlozenieDanPrehl <> String.Empty Then
                    VyslednaCielovaCesta = lDanovyUrad.CestaNaUlozenieDanPrehl & "\KvDPHa_" & lKontrolnyVykaz.Rok.ToString() & lMesiacKalendar & ".xml"
                Else
                    VyslednaCielovaCesta = "NeexistujeAdresar"
                End If
            End If
        End If

        Return lJeToOK
    End Function
    ''' <summary>
    ''' Writes the Identifikacia children as indented text lines through PridajVystupRiadok, which
    ''' also replaces characters that would break the XML. It stops after an Info.Zakaz message when
    ''' the own organization or its ICDPH is missing.
    ''' </summary>
    Private Sub PridajHlavicku(ByVal Vystup As System.IO.StringWriter)

        Dim lICDPH_Vlastneho_subjektu As String
        Dim lUliceCislo() As String
        Dim lUlica As String
        Dim lCisloDomu As String
        Dim Cislo_Orientacne As String

        Dim lNastavenia As NastaveniaEcoSun = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia

        Dim lDanovyUrad As tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lInfoODodavateli As tOrganizacia = lNastavenia.Global.VlastnaOrganizacia

        If lInfoODodavateli Is Nothing Then
            Info.Zakaz("Vlastná organizácia musí byť zadaná")
            Exit Sub
        End If

        lICDPH_Vlastneho_subjektu = lInfoODodavateli.ICDPH

        ' An empty ICDPH stops the header here, before any element is written.
        If lICDPH_Vlastneho_subjektu.IsEmpty Then
            Info.Zakaz("Vlastná organizácia musí mať zadané IČDPH")
            Exit Sub
        End If

        ' zistenie cisla IC DPH
        Dim pocet As Integer = lInfoODodavateli.ICDPH.Length
        ' Takes the part after the first two characters, so a 12-character ICDPH yields 10.
        ' Substring throws if the value is shorter than two characters.
        Dim lPoCislomICDPH As String = lInfoODodavateli.ICDPH.Substring(2, pocet - 2)

        ' The full ICDPH, prefix included, goes out with one tab of indent.
        PridajVystupRiadok(Vystup, "IcDphPlatitela", lNastavenia.Global.VlastnaOrganizacia.ICDPH, 1)

        ' Riadny, Opravný and Dodatočný map to R, O and D. Any other state writes no Druh line.
        Select Case lKontrolnyVykaz.StavDP
            Case eKontrolnyVykazStav.Riadny
                PridajVystupRiadok(Vystup, "Druh", "R", 1)
            Case eKontrolnyVykazStav.Opravný
                PridajVystupRiadok(Vystup, "Druh", "O", 1)
            Case eKontrolnyVykazStav.Dodatočný
                PridajVystupRiadok(Vystup, "Druh", "D", 1)

        End Select

        Vystup.WriteLine($"{vbTab}<Obdobie>")
        PridajVystupRiadok(Vystup, "Rok", lKontrolnyVykaz.Rok.ToString(), 2)
        ' A monthly report writes only Mesiac. A quarterly one writes Stvrtrok and also an empty
        ' Mesiac element.
        If lKontrolnyVykaz.Kvartal = 0 Then
            PridajVystupRiadok(Vystup, "Mesiac", lKontrolnyVykaz.Mesiac.ToString(), 2)
        Else
            PridajVystupRiadok(Vystup, "Stvrtrok", lKontrolnyVykaz.Kvartal.ToString(), 2)
            PridajVystupRiadok(Vystup, "Mesiac", "", 2)

        End If
        Vystup.WriteLine($"{vbTab}</Obdobie>")


        PridajVystupRiadok(Vystup, "Nazov", lNastavenia.Global.VlastnaOrganizacia.Nazov, 1)
        ' Stat is the first two characters of the ICDPH.
        PridajVystupRiadok(Vystup, "Stat", lICDPH_Vlastneho_subjektu.Substring(0, 2), 1)
        'PREVOD ADRESY 
        PridajVystupRiadok(Vystup, "Obec", lInfoODodavateli.FakturacnaAdresa.Mesto, 1)

        ' Spaces are removed from the postal code, so "811 01" becomes "81101".
        PridajVystupRiadok(Vystup, "PSC", lInfoODodavateli.FakturacnaAdresa.PSC.Replace(" ", ""), 1)

        'ROZSKLADANIE ADRESY NA ULICU, CISLO DOMU, ORIENTACNE CISLO
        lUliceCislo = DataSpolfunEcoSun.DajSparsovanuAdresu(lInfoODodavateli.FakturacnaAdresa.Ulica)

        ' Element 0 of the parsed street array is the street name. Elements 1 and 2 are only used
        ' as fallbacks for the house numbers, so the array must have at least three entries.
        lUlica = lUliceCislo(0)
        lCisloDomu = lInfoODodavateli.FakturacnaAdresa.Supisne
        Cislo_Orientacne = lInfoODodavateli.FakturacnaAdresa.Orientacne

        PridajVystupRiadok(Vystup, "Ulica", lUlica, 1)

        ' VB string "=" treats Nothing as equal to "", so both halves of each check agree. The
        ' fallback applies whenever the stored number is missing or empty.
        If lCisloDomu Is Nothing Or lCisloDomu = "" Then lCisloDomu = lUliceCislo(1)
        If Cislo_Orientacne Is Nothing Or Cislo_Orientacne = "" Then Cislo_Orientacne = lUliceCislo(2)

        ' The two numbers are joined with a hyphen: "12" and "3" give "12-3", and two empty values
        ' give "-".
        PridajVystupRiadok(Vystup, "Cislo", lCisloDomu & "-" & Cislo_Orientacne, 1)

        ' Tel is always written empty on this route, with three tabs of indent.
        PridajVystupRiadok(Vystup, "Tel", String.Empty, 3)

        ' With no mail record, Email is written empty. Otherwise Mail.Cislo is used.
        If lInfoODodavateli.Mail Is Nothing Then
            PridajVystupRiadok(Vystup, "Email", "", 1)
        Else
            PridajVystupRiadok(Vystup, "Email", lInfoODodavateli.Mail.Cislo, 1)
        End If

    End Sub
    ''' <summary>
    ''' Text-route counterpart of DanovePriznanie2XmlRiadky. It has the same reset of pocetFA and
    ''' the same row sorting, and it sends each row code to the matching PridajRiadky* writer.
    ''' </summary>
    Private Sub PridajRiadky(ByVal Vystup As System.IO.StringWriter)

        Dim txt As String = String.Empty

        pocetFA = 0

        Dim oSorting As New DevExpress.Xpo.SortingCollection
        oSorting.Add(New DevExpress.Xpo.SortProperty("Definicia.Riadok", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lKontrolnyVykaz.Riadky.Sorting = oSorting

        For Each itemRiadok As tKontrolnyVykazRiadok In lKontrolnyVykaz.Riadky
            itemRiadok.RiadkyXml.Sorting = New SortingCollection(New SortProperty("CisloPreXML", DevExpress.Xpo.DB.SortingDirection.Ascending))

            Select Case itemRiadok.Definicia.Riadok
                Case "A.1"
                    PridajRiadkyA1(itemRiadok, Vystup)

                Case "A.2"
                    PridajRiadkyA2(itemRiadok, Vystup)

                Case "B.1"
                    PridajRiadkyB1(itemRiadok, Vystup)

                Case "B.2"
                    PridajRiadkyB2(itemRiadok, Vystup)

                ' "B.3" rows are matched but write nothing on this route.
                Case "B.3"

                Case "B31"
                    PridajRiadkyB31(itemRiadok, Vystup)

                Case "B32"
                    PridajRiadkyB32(itemRiadok, Vystup)

                Case "C.1"
                    PridajRiadkyC1(itemRiadok, Vystup)

                Case "C.2"
                    PridajRiadkyC2(itemRiadok, Vystup)

                Case "D.1"
                    PridajRiadkyD1(itemRiadok, Vystup)

                Case "D.2"
                    PridajRiadkyD2(itemRiadok, Vystup)

            End Select
        Next
    End Sub
    ''' <summary>
    ''' Writes one A1 line per item as a literal self-closing element, in one of four forms. KOpr is
    ''' present only for a Dodatočný report with a non-empty Oprava, and Odb is empty when ICDPH is
    ''' Nothing. S is always present and empty for a negative rate. Only F goes through ZnakyDoXML.
    ''' </summary>
    Private Sub PridajRiadkyA1(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok A.1", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList
            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"({lCisloRiadok}/{lList.Count})  Doklad {detailDph.CisloKV & ""}", String.Empty, String.Empty, lCisloRiadok, False, False)
            ' The state is read from the item's own report, the same test PridajAtributOprava uses
            ' on the template route.
            If detailDph.KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not detailDph.Oprava.IsEmpty Then
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<A1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.DphVykaz.ToString("0.00") & """ " & "Odb=""" & """ " & "KOpr=""" & detailDph.Oprava.Trim & """ />")
                    Else
                        Vystup.WriteLine("" & "<A1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.DphVykaz.ToString("0.00") & """ " & "Odb=""" & detailDph.ICDPH.ChrTran(" ", "") & """ " & "KOpr=""" & detailDph.Oprava.Trim & """ />")
                    End If

                Else
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<A1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.DphVykaz.ToString("0.00") & """ " & "Odb=""" & """ />")
                    Else
                        Vystup.WriteLine("" & "<A1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.DphVykaz.ToString("0.00") & """ " & "Odb=""" & detailDph.ICDPH.ChrTran(" ", "") & """ />")
                    End If
                End If
            Else
                If detailDph.ICDPH Is Nothing Then
                    Vystup.WriteLine("" & "<A1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.DphVykaz.ToString("0.00") & """ " & "Odb=""" & """ />")
                Else
                    Vystup.WriteLine("" & "<A1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.DphVykaz.ToString("0.00") & """ " & "Odb=""" & detailDph.ICDPH.ChrTran(" ", "") & """ />")
                End If
            End If

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes one A2 line per item. The MJ, Mn and TK fragments each start with a space and are
    ''' empty when left out, so they can be appended to any of the four forms without extra
    ''' separators.
    ''' </summary>
    Private Sub PridajRiadkyA2(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)
        'A2  – Uskutočnené zdaniteľné plnenia pri dani podľa osobitných predpisov pri prenájme pozemkov a polí na ktorých sú umiestnené fotovoltické elektrárne alebo veterné elektrárne 	–	prvý riadok vykonaných  predpisov 

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok A.2", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"({lCisloRiadok}/{lList.Count})  Doklad {detailDph.CisloKV}", String.Empty, String.Empty, lCisloRiadok, False, False)

            Dim lMJPreA2 As String = DajMJPreA2(detailDph)
            ' A non-empty unit gives the fragment ` MJ="ks"` (for example). An empty unit gives
            ' nothing.
            Dim lMJTag As String = If(lMJPreA2.IsNotEmpty, " MJ=""" & lMJPreA2 & """", String.Empty)

            Dim lMnozstvoPreA2 As String = DajMnozstvoPreA2(detailDph)
            Dim lMnozstvoTag As String = If(lMnozstvoPreA2 IsNot Nothing, " Mn=""" & lMnozstvoPreA2 & """", String.Empty)

            ' TK is present whenever the code is not Nothing, even if it is an empty string.
            Dim lColnySadzobnikTag As String = If(detailDph.ColnySadzobnikKod IsNot Nothing, " TK=""" & detailDph.ColnySadzobnikKod & """", String.Empty)

            Dim lTdTag As String = ""
            If detailDph.KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not detailDph.Oprava.IsEmpty Then
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<A2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ " & "F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "Odb=""" & """ " & "KOpr=""" & detailDph.Oprava.Trim & """" & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lTdTag & " /> ")
                    Else
                        Vystup.WriteLine("" & "<A2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ " & "F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "Odb=""" & detailDph.ICDPH.ChrTran(" ", "") & """ " & "KOpr=""" & detailDph.Oprava.Trim & """" & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lTdTag & " /> ")
                    End If
                Else
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<A2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ " & "F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "Odb=""" & """" & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lTdTag & " />")
                    Else
                        Vystup.WriteLine("" & "<A2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ " & "F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "Odb=""" & detailDph.ICDPH.ChrTran(" ", "") & """" & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lTdTag & " />")
                    End If
                End If
            Else
                If detailDph.ICDPH Is Nothing Then
                    Vystup.WriteLine("" & "<A2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ " & "F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "Odb=""" & """" & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lTdTag & "  />")
                Else
                    Vystup.WriteLine("" & "<A2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ " & "F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "Odb=""" & detailDph.ICDPH.ChrTran(" ", "") & """" & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lTdTag & "  />")
                End If
            End If

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes one B1 line per item with S, F, Z, D, O and Dod. O is taken from DphVykazKV. The
    ''' space after "Den=" in the correction forms is allowed by XML, which permits whitespace
    ''' around the equals sign.
    ''' </summary>
    Private Sub PridajRiadkyB1(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)
        'B1 – Uskutočnené zdaniteľné plnenia znížené o vrátené tovary a požičané obaly dodané v tuzemsku osobe, ktorá je povinná podľa odseku 5 podať 	vyhlásenie    - prvý riadok

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok B.1", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}/{lList.Count}", String.Empty, String.Empty, lCisloRiadok, False, False)
            If detailDph.KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not detailDph.Oprava.IsEmpty Then
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<B1 Den= """ & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & """ KOpr=""" & detailDph.Oprava.Trim & """ />")
                    Else
                        Vystup.WriteLine("" & "<B1 Den= """ & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ KOpr=""" & detailDph.Oprava.Trim & """ />")
                    End If
                Else
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<B1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & """ />")
                    Else
                        Vystup.WriteLine("" & "<B1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ />")
                    End If
                End If
            Else
                If detailDph.ICDPH Is Nothing Then
                    Vystup.WriteLine("" & "<B1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & """ />")
                Else
                    Vystup.WriteLine("" & "<B1 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ />")
                End If
            End If

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes one B2 line per item, in the same layout and with the same four variants as B1.
    ''' </summary>
    Private Sub PridajRiadkyB2(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)
        ' B2 – Uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu 
        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok B.2", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1

            AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}/{lList.Count} VS {detailDph.CisloKV & ""}", String.Empty, String.Empty, lCisloRiadok, False, False)

            If detailDph.KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not detailDph.Oprava.IsEmpty Then
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<B2 Den= """ & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & """ KOpr=""" & detailDph.Oprava.Trim & """ />")
                    Else
                        Vystup.WriteLine("" & "<B2 Den= """ & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ KOpr=""" & detailDph.Oprava.Trim & """ />")
                    End If
                Else
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<B2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & """ />")
                    Else
                        Vystup.WriteLine("" & "<B2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ />")
                    End If
                End If
            Else
                If detailDph.ICDPH Is Nothing Then
                    Vystup.WriteLine("" & "<B2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & """ />")
                Else
                    Vystup.WriteLine("" & "<B2 Den=""" & detailDph.DatumVykaz.ToString("yyyy-MM-dd") & """ S=""" & (If(detailDph.Percento >= 0, detailDph.Percento.ToString("0"), "")) & """ F=""" & ZnakyDoXML(detailDph.CisloPreXML.ChrTran(" ", "")) & """ Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ D=""" & detailDph.Dph.ToString("0.00") & """ O=""" & detailDph.DphVykazKV.ToString("0.00") & """ Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ />")
                End If
            End If

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes one B31 line from the first item by CisloDokladu, with KOpr added under the same
    ''' Dodatočný and Oprava test. Rows with no items write nothing.
    ''' </summary>
    Private Sub PridajRiadkyB31(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)
        'B31 – Opravy zdaniteľných plnení s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – výkaz prijatých zdaniteľných plnení s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu 	–	prvý riadok

        Dim lCisloRiadok As Integer = 0

        'Pre B.3 nerobim for cyklus a beriem iba jeden dokoment

        AplikaciaWin.AktualizujProgress("Riadok B.3", String.Empty, 1.ToString, -1, False, False)

        lCisloRiadok += 1
        AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}", String.Empty, String.Empty, lCisloRiadok, False, False)

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        If lList.Count > 0 Then
            If lList(0).KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not lList(0).Oprava.IsEmpty Then
                    Vystup.WriteLine("" & "<B31 Z=""" & lList(0).ZakladVykaz.ToString("0.00") & """ " & "D=""" & lList(0).Dph.ToString("0.00") & """ " & "O=""" & lList(0).DphVykazKV.ToString("0.00") & """ " & "KOpr=""" & lList(0).Oprava.Trim & """ />")
                Else
                    Vystup.WriteLine("" & "<B31 Z=""" & lList(0).ZakladVykaz.ToString("0.00") & """ " & "D=""" & lList(0).Dph.ToString("0.00") & """ " & "O=""" & lList(0).DphVykazKV.ToString("0.00") & """ />")
                End If
            Else
                Vystup.WriteLine("" & "<B31 Z=""" & lList(0).ZakladVykaz.ToString("0.00") & """ " & "D=""" & lList(0).Dph.ToString("0.00") & """ " & "O=""" & lList(0).DphVykazKV.ToString("0.00") & """ />")
            End If
            ' pocetFA moves on here too, although the text lines themselves carry no index.
            pocetFA += 1
        End If
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' For each item it adds a B32 element to lXml and also writes a B32 text line. Whether the
    ''' text line carries KOpr is decided by the first item's state and Oprava, while its value
    ''' comes from the current item.
    ''' </summary>
    Private Sub PridajRiadkyB32(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)
        'B32 – Opravy zdaniteľných plnení s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – 
        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList
        AplikaciaWin.AktualizujProgress("Riadok B32", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"({lCisloRiadok}/{lList.Count})  ICDPH {detailDph.ICDPH}", String.Empty, String.Empty, lCisloRiadok, False, False)

            lXml.AddElementByParentIndex("Transakcie", "B32", pocetFA)

            If detailDph.ICDPH Is Nothing Then
                lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "Dod", "")
            Else
                lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "Dod", detailDph.ICDPH.ChrTran(" ", ""))
            End If

            lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "Z", detailDph.ZakladVykaz.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "D", detailDph.Dph.ToString("0.00"))

            lXml.SetElementValueByIndexAndAttribute("B32", pocetFA, "O", detailDph.DphVykazKV.ToString("0.00"))

            PridajAtributOprava("B32", lList(0), pocetFA)

            pocetFA += 1

            If lList(0).KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not lList(0).Oprava.IsEmpty Then
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<B32 " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "D=""" & detailDph.Dph.ToString("0.00") & """ " & "O=""" & detailDph.DphVykazKV.ToString("0.00") & """ " & "Dod=""" & """ " & "KOpr=""" & detailDph.Oprava.Trim & """ />")
                    Else
                        Vystup.WriteLine("" & "<B32 " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "D=""" & detailDph.Dph.ToString("0.00") & """ " & "O=""" & detailDph.DphVykazKV.ToString("0.00") & """ " & "Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ " & "KOpr=""" & detailDph.Oprava.Trim & """ />")
                    End If
                Else
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("" & "<B32 " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "D=""" & detailDph.Dph.ToString("0.00") & """ " & "O=""" & detailDph.DphVykazKV.ToString("0.00") & """ " & "Dod=""" & """ />")
                    Else
                        Vystup.WriteLine("" & "<B32 " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "D=""" & detailDph.Dph.ToString("0.00") & """ " & "O=""" & detailDph.DphVykazKV.ToString("0.00") & """ " & "Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ />")
                    End If
                End If
            Else
                If detailDph.ICDPH Is Nothing Then
                    Vystup.WriteLine("" & "<B32 " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "D=""" & detailDph.Dph.ToString("0.00") & """ " & "O=""" & detailDph.DphVykazKV.ToString("0.00") & """ " & "Dod=""" & """ />")
                Else
                    Vystup.WriteLine("" & "<B32 " & "Z=""" & detailDph.ZakladVykaz.ToString("0.00") & """ " & "D=""" & detailDph.Dph.ToString("0.00") & """ " & "O=""" & detailDph.DphVykazKV.ToString("0.00") & """ " & "Dod=""" & detailDph.ICDPH.ChrTran(" ", "") & """ />")
                End If
            End If

        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes one C1 line per item. The optional parts are assembled first as fragments (FO, MJ,
    ''' Mn, TD, TK, DR and S) and then appended after FP, ZR, ONP and Odb. ONP is always empty on
    ''' this route.
    ''' </summary>
    Private Sub PridajRiadkyC1(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)
        ' C1 – Uskutočnené zdaniteľné plnenia s nárokom na odpočítanie dane a uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – Výkaz prijatých zdaniteľných plnení za zdaňovacie obdobie s nárokom na odpočítanie dane 

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList

        Dim lRokDanovehoObdobia As Integer = itemRiadok.Vykaz.Rok

        Dim lMJTag As String = ""
        Dim lMnozstvoTag As String = ""
        Dim lTypDokladuTag As String = ""
        Dim lMenaTag As String = ""
        Dim lColnySadzobnikTag As String = ""
        Dim lNespravnyTag As String = ""
        Dim lSadzbaTag As String = ""

        AplikaciaWin.AktualizujProgress("Riadok C.1", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"({lCisloRiadok}/{lList.Count})  Doklad {detailDph.CisloKV}", String.Empty, String.Empty, lCisloRiadok, False, False)

            ' FO uses CisloKV, or CisloDokladu when CisloKV is Nothing.
            lTypDokladuTag = If(detailDph.CisloKV Is Nothing, " FO=""" & detailDph.CisloDokladu & """", " FO=""" & detailDph.CisloKV & """")

            ' Same unit rules as NaplnC1. A missing code still writes MJ as an empty attribute.
            If detailDph.MJKod IsNot Nothing Then
                If detailDph.MJKod.ToUpper = "" Or detailDph.MJKod.ToUpper = "KS" Or
                   detailDph.MJKod.ToUpper = "KG" Or detailDph.MJKod.ToUpper = "T" Or
                   detailDph.MJKod.ToUpper = "M" Then
                    lXml.SetElementValueByIndexAndAttribute("A2", pocetFA, "MJ", detailDph.MJKod.ToLower)
                    lMJTag = " MJ=""" & detailDph.MJKod.ToLower & """"
                Else
                    If detailDph.MJKod.Substring(0, 1).ToUpper = "M" Or detailDph.MJKod.Contains("M") Then
                        lMJTag = " MJ=""" & "m" & """"
                    Else
                        lMJTag = " MJ=""" & "ks" & """"
                    End If

                End If

            Else
                lMJTag = " MJ=""" & "" & """"
            End If

            ' Mn is formatted with no decimals, so 2.6 gives "3". A zero quantity leaves Mn out.
            lMnozstvoTag = If(detailDph.Vydaj_mj <> 0, " Mn=""" & detailDph.Vydaj_mj.ToString("0") & """", "")
            ' TD is always written, as an empty value.
            lNespravnyTag = " TD="""""
            ' TK is written even when the code is Nothing, as an empty value.
            lColnySadzobnikTag = If(detailDph.ColnySadzobnikKod IsNot Nothing, " TK=""" & detailDph.ColnySadzobnikKod & """", " TK=""""")
            ' The fragment begins with the quote that closes ZR. For example, ZR value "100.00"
            ' followed by the fragment gives `ZR="100.00" DR="20.00"`, or `DR=""` when a tariff
            ' code is set.
            lMenaTag = If(detailDph.ColnySadzobnikKod.IsNotEmpty, """ DR=""""", """ DR=""" & detailDph.DphVykaz.ToString("0.00") & """")

            ' Same rate rules as NaplnC1: with a tariff code, S is empty unless the rate is above
            ' 0.
            If detailDph.ColnySadzobnikKod IsNot Nothing Then
                If detailDph.Percento > 0 Then
                    lSadzbaTag = " S=""" & detailDph.Percento.ToString("0") & """"
                Else
                    lSadzbaTag = " S="""""
                End If
            Else
                If detailDph.Percento >= 0 Then
                    lSadzbaTag = " S=""" & detailDph.Percento.ToString("0") & """"
                End If
            End If

            ' The warning for an empty original number appears once per item. FP keeps up to 30
            ' characters on this route.
            Dim lCisloPovodnejFA As String = DajASkontrolujCisloPovodnejFA(detailDph, "C1")
            If detailDph.KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not detailDph.Oprava.IsEmpty Then
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("<C1 FP=""" & If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30)) & """ ZR=""" & detailDph.ZakladVykaz.ToString("0.00") & lMenaTag & " ONP="""" Odb=""" &
                                         """ KOpr=""" & detailDph.Oprava.Trim & """" & lSadzbaTag & lTypDokladuTag & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lNespravnyTag & " /> ")
                    Else
                        Vystup.WriteLine("<C1 FP=""" & If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30)) & """ ZR=""" & detailDph.ZakladVykaz.ToString("0.00") & lMenaTag & " ONP="""" Odb=""" &
                                         detailDph.ICDPH.ChrTran(" ", "") & """ KOpr=""" & detailDph.Oprava.Trim & """" & lSadzbaTag & lTypDokladuTag & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lNespravnyTag & " /> ")
                    End If
                Else
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine(" <C1 FP=""" & If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30)) & """ ZR=""" & detailDph.ZakladVykaz.ToString("0.00") & lMenaTag & " ONP="""" Odb=""" &
                                         """" & lSadzbaTag & lTypDokladuTag & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lNespravnyTag & " />")
                    Else
                        Vystup.WriteLine(" <C1 FP=""" & If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30)) & """ ZR=""" & detailDph.ZakladVykaz.ToString("0.00") & lMenaTag & " ONP="""" Odb=""" &
                                         detailDph.ICDPH.ChrTran(" ", "") & """" & lSadzbaTag & lTypDokladuTag & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lNespravnyTag & " />")
                    End If
                End If
            Else

                If detailDph.ICDPH Is Nothing Then

                    Vystup.WriteLine("<C1 FP=""" & If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30)) & """ ZR=""" & detailDph.ZakladVykaz.ToString("0.00") & lMenaTag & " ONP="""" Odb=""" &
                                     """" & lSadzbaTag & lTypDokladuTag & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lNespravnyTag & "  />")
                Else
                    Vystup.WriteLine("<C1 FP=""" & If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30)) & """ ZR=""" & detailDph.ZakladVykaz.ToString("0.00") & lMenaTag & " ONP="""" Odb=""" &
                                     detailDph.ICDPH.ChrTran(" ", "") & """" & lSadzbaTag & lTypDokladuTag & lMJTag & lMnozstvoTag & lColnySadzobnikTag & lNespravnyTag & "  />")

                End If
            End If
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes one C2 line per item. OR comes from DphVykazKV, and DR comes from Dph unless a tariff
    ''' code is set. ONP is written on every line, as "x" when the flag is True.
    ''' </summary>
    Private Sub PridajRiadkyC2(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)
        ' C2 – Uskutočnené zdaniteľné plnenia s nárokom na odpočítanie dane a uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – Súčtový výkaz prijatých zdaniteľných plnení s nárokom na odpočítanie dane 

        Dim lCisloRiadok As Integer = 0

        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList

        Dim lRokDanovehoObdobia As Integer = itemRiadok.Vykaz.Rok

        Dim lValutoveZakladyTag As String = ""
        Dim lSadzbaTag As String = ""
        Dim lTypDokladuTag As String = ""

        AplikaciaWin.AktualizujProgress("Riadok C.2", String.Empty, lList.Count.ToString, -1, False, False)

        For Each detailDph In lList

            lCisloRiadok += 1
            AplikaciaWin.AktualizujProgress($"Doklad {lCisloRiadok}/{lList.Count}", String.Empty, String.Empty, lCisloRiadok, False, False)

            If detailDph.CisloKV Is Nothing Then
                lTypDokladuTag = " FO=""" & detailDph.CisloDokladu.ToString & """"
            Else
                lTypDokladuTag = " FO=""" & detailDph.CisloKV & """"

            End If

            ' Like lMenaTag in C1, the fragment starts by closing the previous attribute, which
            ' here is OR.
            lValutoveZakladyTag = If(detailDph.ColnySadzobnikKod.IsNotEmpty, """ DR=""""", """ DR=""" & detailDph.Dph.ToString("0.00") & """")

            If detailDph.ColnySadzobnikKod IsNot Nothing Then
                If detailDph.Percento > 0 Then
                    lSadzbaTag = " S=""" & detailDph.Percento.ToString("0") & """"
                Else
                    lSadzbaTag = " S="""""
                End If
            Else
                If detailDph.Percento >= 0 Then
                    lSadzbaTag = " S=""" & detailDph.Percento.ToString("0") & """"
                End If
            End If

            ' Same check as on the template route, with FP cut to 30 characters below.
            Dim lCisloPovodnejFA As String = DajASkontrolujCisloPovodnejFA(detailDph, "C2")

            If detailDph.KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not detailDph.Oprava.IsEmpty Then
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine("<C2 FP=""" & (If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30))) & """ ZR=""" &
                                         detailDph.ZakladVykaz.ToString("0.00") & """ OR=""" & detailDph.DphVykazKV.ToString("0.00") & lValutoveZakladyTag & " ONP=""" & (If(detailDph.ONP = True, "x", "")) & """ Dod=""" &
                                         """ KOpr=""" & detailDph.Oprava.Trim & """" & lSadzbaTag & lTypDokladuTag & " /> ")
                    Else
                        Vystup.WriteLine("<C2 FP=""" & (If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30))) & """ ZR=""" &
                                         detailDph.ZakladVykaz.ToString("0.00") & """ OR=""" & detailDph.DphVykazKV.ToString("0.00") & lValutoveZakladyTag & " ONP=""" & (If(detailDph.ONP = True, "x", "")) & """ Dod=""" &
                                         detailDph.ICDPH.ChrTran(" ", "") & """ KOpr=""" & detailDph.Oprava.Trim & """" & lSadzbaTag & lTypDokladuTag & " /> ")
                    End If
                Else
                    If detailDph.ICDPH Is Nothing Then
                        Vystup.WriteLine(" <C2 FP=""" & (If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30))) & """ ZR=""" &
                                         detailDph.ZakladVykaz.ToString("0.00") & """ OR=""" & detailDph.DphVykazKV.ToString("0.00") & lValutoveZakladyTag & " ONP=""" & (If(detailDph.ONP = True, "x", "")) & """ Dod=""" &
                                         """" & lSadzbaTag & lTypDokladuTag & " />")
                    Else
                        Vystup.WriteLine(" <C2 FP=""" & (If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30))) & """ ZR=""" &
                                         detailDph.ZakladVykaz.ToString("0.00") & """ OR=""" & detailDph.DphVykazKV.ToString("0.00") & lValutoveZakladyTag & " ONP=""" & (If(detailDph.ONP = True, "x", "")) & """ Dod=""" &
                                         detailDph.ICDPH.ChrTran(" ", "") & """" & lSadzbaTag & lTypDokladuTag & " />")
                    End If
                End If
            Else
                If detailDph.ICDPH Is Nothing Then
                    Vystup.WriteLine("<C2 FP=""" & (If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30))) & """ ZR=""" &
                                     detailDph.ZakladVykaz.ToString("0.00") & """ OR=""" & detailDph.DphVykazKV.ToString("0.00") & lValutoveZakladyTag & " ONP=""" & (If(detailDph.ONP = True, "x", "")) & """ Dod=""" &
                                     """" & lSadzbaTag & lTypDokladuTag & "  />")
                Else
                    Vystup.WriteLine("<C2 FP=""" & (If(lCisloPovodnejFA.Length < 30, lCisloPovodnejFA, lCisloPovodnejFA.Substring(0, 30))) & """ ZR=""" &
                                     detailDph.ZakladVykaz.ToString("0.00") & """ OR=""" & detailDph.DphVykazKV.ToString("0.00") & lValutoveZakladyTag & " ONP=""" & (If(detailDph.ONP = True, "x", "")) & """ Dod=""" &
                                     detailDph.ICDPH.ChrTran(" ", "") & """" & lSadzbaTag & lTypDokladuTag & "  />")

                End If
            End If
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub
    ''' <summary>
    ''' Writes a D1 line from the first item's totals, with KOpr under the Dodatočný and Oprava
    ''' test. A second line follows only when the row has exactly two items. SumaObratov is
    ''' formatted without decimals here, so 1500.4 gives "1500".
    ''' </summary>
    Private Sub PridajRiadkyD1(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)
        ' D1 – Uskutočnené zdaniteľné plnenia s nárokom na odpočítanie dane a uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – Výkaz prijatých zdaniteľných plnení s nárokom na odpočítanie dane podľa § 50 ods. 6
        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList

        If lList.Count > 0 Then
            If lList(0).KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not lList(0).Oprava.IsEmpty Then
                    Vystup.WriteLine("<D1 " & "Z=""" & lList(0).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(0).SumaDph.ToString("0.00") & """ " & "SumaObratov=""" & lList(0).SumaObratov.ToString("0") & """ " & "ZZn=""" & lList(0).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(0).SumaDphZnizena.ToString("0.00") & """ " & "KOpr=""" & lList(0).Oprava.Trim & """ />")
                Else
                    Vystup.WriteLine("<D1 " & "Z=""" & lList(0).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(0).SumaDph.ToString("0.00") & """ " & "SumaObratov=""" & lList(0).SumaObratov.ToString("0") & """ " & "ZZn=""" & lList(0).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(0).SumaDphZnizena.ToString("0.00") & """ " & "/>")
                End If
            Else
                Vystup.WriteLine("<D1 " & "Z=""" & lList(0).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(0).SumaDph.ToString("0.00") & """ " & "SumaObratov=""" & lList(0).SumaObratov.ToString("0") & """ " & "ZZn=""" & lList(0).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(0).SumaDphZnizena.ToString("0.00") & """ " & "/>")
            End If

            ' The second line's KOpr depends only on that item's Oprava and does not test the
            ' report state.
            If lList.Count = 2 Then
                If Not lList(1).Oprava.IsEmpty Then
                    Vystup.WriteLine("<D1 " & "Z=""" & lList(1).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(1).SumaDph.ToString("0.00") & """ " & "SumaObratov=""" & lList(1).SumaObratov.ToString("0") & """ " &
                                     "ZZn=""" & lList(1).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(1).SumaDphZnizena.ToString("0.00") & """ " & "KOpr=""" & lList(0).Oprava.Trim & """ />")
                Else
                    Vystup.WriteLine("<D1 " & "Z=""" & lList(1).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(1).SumaDph.ToString("0.00") & """ " & "SumaObratov=""" & lList(1).SumaObratov.ToString("0") & """ " &
                                     "ZZn=""" & lList(1).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(1).SumaDphZnizena.ToString("0.00") & """ />")
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes a D2 line from the first item's totals, and a second one when the row has exactly two
    ''' items. The layout is the same as D1 minus SumaObratov.
    ''' </summary>
    Private Sub PridajRiadkyD2(ByVal itemRiadok As tKontrolnyVykazRiadok, ByVal Vystup As System.IO.StringWriter)

        'D2 – Opravy uskutočnených zdaniteľných plnení s nárokom na odpočítanie dane a uskutočnené zdaniteľné plnenia s použitím prenesenia daňovej povinnosti naradené v § 309 osobitného predpisu – Výkaz prijatých zdaniteľných plnení s nárokom na odpočítanie dane podľa § 50 ods. 6
        Dim lList = itemRiadok.RiadkyXml.OrderBy(Function(x) x.CisloDokladu).ToList

        If lList.Count > 0 Then
            If lList(0).KontrolnyVykaz.StavDP = eKontrolnyVykazStav.Dodatočný Then
                If Not lList(0).Oprava.IsEmpty Then
                    Vystup.WriteLine("<D2 " & "Z=""" & lList(0).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(0).SumaDph.ToString("0.00") & """ " & "ZZn=""" & lList(0).SumaZakladZnizena.ToString("0.00") &
                                 """ " & "DZn=""" & lList(0).SumaDphZnizena.ToString("0.00") & """ " & "KOpr=""" & lList(0).Oprava.Trim & """ />")
                Else
                    Vystup.WriteLine("<D2 " & "Z=""" & lList(0).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(0).SumaDph.ToString("0.00") & """ " & "ZZn=""" & lList(0).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(0).SumaDphZnizena.ToString("0.00") & """ />")
                End If
            Else

                Vystup.WriteLine("<D2 " & "Z=""" & lList(0).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(0).SumaDph.ToString("0.00") & """ " & "ZZn=""" & lList(0).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(0).SumaDphZnizena.ToString("0.00") & """ />")
            End If

            ' For two items, the second line gets KOpr whenever its own Oprava is not empty.
            If lList.Count = 2 Then
                If Not lList(1).Oprava.IsEmpty Then
                    Vystup.WriteLine("<D2 " & "Z=""" & lList(1).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(1).SumaDph.ToString("0.00") & """ " & "ZZn=""" & lList(1).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(1).SumaDphZnizena.ToString("0.00") & """ KOpr=""" & lList(1).Oprava.Trim & """ />")
                Else
                    Vystup.WriteLine("<D2 " & "Z=""" & lList(1).SumaZaklad.ToString("0.00") & """ " & "D=""" & lList(1).SumaDph.ToString("0.00") & """ " & "ZZn=""" & lList(1).SumaZakladZnizena.ToString("0.00") & """ " & "DZn=""" & lList(1).SumaDphZnizena.ToString("0.00") & """ />")
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes one line `&lt;tag&gt;value&lt;/tag&gt;` with pPocetTAB tabs in front, which is 3
    ''' unless the caller passes a count. Characters that would break the element are replaced
    ''' rather than escaped: &amp; becomes " And ", &lt; becomes " lt ", &gt; becomes " gt ", #
    ''' becomes " xxx ", and apostrophes are removed. For example, "A&amp;B" is written as "A And
    ''' B".
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As System.IO.StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 3)

        Dim lTAB As String

        pHodnota.IfEmpty(String.Empty)
        pHodnota = pHodnota.Replace("&", " And ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ")

        ' StrDup repeats the tab character the given number of times, so 2 gives two tabs.
        lTAB = StrDup(pPocetTAB, vbTab)

        pVystup.WriteLine($"{lTAB}<{pTag}>{pHodnota}</{pTag}>")

    End Sub
    ''' <summary>
    ''' aktualizuje riadok 2/2
    ''' </summary>
    Friend Sub DanovePriznanie2Xml2016(lAke As Integer)

        ' A negative ChybaPriTvorbeXML stops the template route before any value is set or any
        ' file is saved.
        If ChybaPriTvorbeXML < 0 Then Exit Sub

        Dim lInfoODodavateli As tOrganizacia

        ' Nastavenie Dodavateľa
        Dim lNastavenia As NastaveniaEcoSun = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia

        Dim lDanovyUrad As tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad

        lInfoODodavateli = lNastavenia.Global.VlastnaOrganizacia

        ' Without an own organization, the user gets a blocking message and nothing is saved.
        If lInfoODodavateli Is Nothing Then
            Info.Zakaz("Vlastná organizácia musí byť zadaná")
            Exit Sub
        End If

        Dim lICDPH_Vlastneho_subjektu As String
        Dim lUliceCislo() As String
        Dim lUlica As String
        Dim lCisloDomu As String
        Dim Cislo_Orientacne As String

        lICDPH_Vlastneho_subjektu = lInfoODodavateli.ICDPH

        If lICDPH_Vlastneho_subjektu.IsEmpty Then
            Info.Zakaz("Vlastná organizácia musí mať zadané IČDPH")
            Exit Sub
        End If

        ' zistenie cisla IC DPH
        Dim pocet As Integer = lInfoODodavateli.ICDPH.Length
        ' The digits after the country prefix. Substring throws when ICDPH is shorter than two
        ' characters.
        Dim lPoCislomICDPH As String = lInfoODodavateli.ICDPH.Substring(2, pocet - 2)

        Dim lDruhPriznania As String = String.Empty

        ' Values go into the first Identifikacia element of the template loaded by
        ' InicializujParametre.
        lXml.SetElementValueByParentIndex("Identifikacia", 0, "IcDphPlatitela", lICDPH_Vlastneho_subjektu)

        Select Case lKontrolnyVykaz.StavDP
            Case eKontrolnyVykazStav.Riadny
                lXml.SetElementValueByParentIndex("Identifikacia", 0, "Druh", "R")
            Case eKontrolnyVykazStav.Opravný
                lXml.SetElementValueByParentIndex("Identifikacia", 0, "Druh", "O")
            Case eKontrolnyVykazStav.Dodatočný
                lXml.SetElementValueByParentIndex("Identifikacia", 0, "Druh", "D")
        End Select

        lXml.SetElementValueByParentIndex("Obdobie", 0, "Rok", lKontrolnyVykaz.Rok.ToString)

        ' Only a non-zero month is set, and the same holds for the quarter below, so the
        ' template's own Mesiac or Stvrtrok stays as loaded when the value is 0.
        If lKontrolnyVykaz.Mesiac = 0 Then
        Else
            lXml.SetElementValueByParentIndex("Obdobie", 0, "Mesiac", lKontrolnyVykaz.Mesiac.ToString)
        End If

        If lKontrolnyVykaz.Kvartal = 0 Then
        Else
            lXml.SetElementValueByParentIndex("Obdobie", 0, "Stvrtrok", lKontrolnyVykaz.Kvartal.ToString)
        End If
        lXml.SetElementValueByParentIndex("Identifikacia", 0, "Nazov", lInfoODodavateli.Nazov)
        ' Stat takes the first two characters of the ICDPH, as on the text route.
        lXml.SetElementValueByParentIndex("Identifikacia", 0, "Stat", lICDPH_Vlastneho_subjektu.Substring(0, 2))

        ' Obec is empty when there is no billing address. PSC uses ?. so a missing address or PSC
        ' also gives an empty value.
        lXml.SetElementValueByParentIndex("Identifikacia", 0, "Obec", If(lInfoODodavateli.FakturacnaAdresa Is Nothing, String.Empty, lInfoODodavateli.FakturacnaAdresa.Mesto))
        lXml.SetElementValueByParentIndex("Identifikacia", 0, "PSC", If(lInfoODodavateli.FakturacnaAdresa?.PSC Is Nothing, String.Empty, lInfoODodavateli.FakturacnaAdresa.PSC.Replace(" ", "")))

        'ROZSKLADANIE ADRESY NA ULICU, CISLO DOMU, ORIENTACNE CISLO
        lUliceCislo = DataSpolfunEcoSun.DajSparsovanuAdresu(lInfoODodavateli.FakturacnaAdresa.Ulica)

        ' Index 0 of the parsed street is the street name. Indexes 1 and 2 stand in for missing
        ' house numbers.
        lUlica = lUliceCislo(0)

        lCisloDomu = lInfoODodavateli.FakturacnaAdresa.Supisne
        Cislo_Orientacne = lInfoODodavateli.FakturacnaAdresa.Orientacne

        lXml.SetElementValueByParentIndex("Identifikacia", 0, "Ulica", lUlica)

        If lCisloDomu Is Nothing Or lCisloDomu = "" Then lCisloDomu = lUliceCislo(1)
        If Cislo_Orientacne Is Nothing Or Cislo_Orientacne = "" Then Cislo_Orientacne = lUliceCislo(2)

        ' This route joins the numbers with a slash: "12" and "3" give "12/3".
        lXml.SetElementValueByParentIndex("Identifikacia", 0, "Cislo", lCisloDomu & "/" & Cislo_Orientacne)

        ' Tel is filled from Telefon.Cislo when a phone record exists and is empty otherwise.
        If lInfoODodavateli.Telefon Is Nothing Then
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Tel", String.Empty)
        Else
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Tel", lInfoODodavateli.Telefon.Cislo)
        End If

        If lInfoODodavateli.Mail Is Nothing Then
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Email", String.Empty)
        Else
            lXml.SetElementValueByParentIndex("Identifikacia", 0, "Email", lInfoODodavateli.Mail.Cislo)
        End If

        ' Must follow the header because it resets pocetFA and appends all Transakcie children.
        DanovePriznanie2XmlRiadky()

        ' Runs after every value is set, so it sees the finished document just before SaveXML
        ' writes it.
        lXml.RemoveEmptyAttributesXmlns()

        ' ukladanie XML
        lXml.SaveXML(True)

        ' Same tDphVykaz lookup as the text route. A report with no matching record throws on the
        ' next line.
        Dim lDphVykaz As tDphVykaz = uow.FindObject(Of tDphVykaz)(CriteriaOperator.Parse("VykazKV.Oid=?", lKontrolnyVykaz.Oid))
        VyslednaCielovaCesta = lDphVykaz.CestaNaUlozenieDanPrehl

        ' When the target file exists, its text is read and written back with the "UTF-8" argument
        ' to StrToFile.
        If My.Computer.FileSystem.FileExists(DajCielovySuborNazovXML) Then
            Dim lBSONZoSuboru As String = Subory.FileToStr(DajCielovySuborNazovXML)
            Subory.StrToFile(lBSONZoSuboru, Me.DajCielovySuborNazovXML, False, "UTF-8")
        End If

        Dim lMesiacKalendar = String.Empty

        ' Same period suffix as the text route, for example "_M03" or "_Q2".
        If lKontrolnyVykaz.Mesiac <> 0 Then
            lMesiacKalendar = "_M" & lKontrolnyVykaz.Mesiac.ToString("D2")
        Else
            If lKontrolnyVykaz.Kvartal <> 0 Then
                lMesiacKalendar = "_Q" & lKontrolnyVykaz.Kvartal.ToString()
            Else
                lMesiacKalendar = String.Empty
            End If
        End If

        ' This route's file name starts with "KvDPH_". The directory is chosen in the same order
        ' as on the text route, falling back to "NeexistujeAdresar".
        If VyslednaCielovaCesta <> String.Empty Then
            VyslednaCielovaCesta += "\KvDPH_" & lKontrolnyVykaz.Rok.ToString() & lMesiacKalendar & ".xml"
        Else
            If lDanovyUrad Is Nothing Then
                VyslednaCielovaCesta = "NeexistujeAdresar"
            Else
                If lDanovyUrad.CestaNaUlozenieDanPrehl <> String.Empty Then
                    VyslednaCielovaCesta = lDanovyUrad.CestaNaUlozenieDanPrehl & "\KvDPH_" & lKontrolnyVykaz.Rok.ToString() & lMesiacKalendar & ".xml"
                Else
                    VyslednaCielovaCesta = "NeexistujeAdresar"
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns the original invoice number with spaces passed through ChrTran, or "" when it is
    ''' empty. An empty number only triggers a warning naming the section, the document and its date
    ''' (as "dd. MM. yyyy"), and never stops the export.
    ''' </summary>
    Private Function DajASkontrolujCisloPovodnejFA(detailDph As tDphKvXml, odkial As String) As String
        If detailDph.CisloPovodnejFA.IsEmpty Then
            Info.Vystraha($"Pozor, pri {odkial} nemáte vyplnené číslo pôvodnej FA. Doklad {detailDph.CisloDokladu} z {detailDph.DatumVykaz.ToString("dd. MM. yyyy")}")
        End If
        Dim lVysledok As String = If(detailDph.CisloPovodnejFA.IsEmpty, "", detailDph.CisloPovodnejFA.ChrTran(" ", ""))

        Return lVysledok

    End Function
    ''' <summary>
    ''' Replaces &amp;, &lt;, &gt; and the apostrophe with their entity forms through ChrTran. The
    ''' &amp; step runs first so the ampersands of the later entities are not replaced again.
    ''' </summary>
    Private Function ZnakyDoXML(PovodnyText As String) As String

        Dim txt As String = PovodnyText

        txt = txt.ChrTran("&", "&amp;")
        txt = txt.ChrTran("<", "&lt;")
        txt = txt.ChrTran(">", "&gt;")
        txt = txt.ChrTran("'", "&apos;")

        ' Assigning to the function name sets the return value.
        ZnakyDoXML = txt

    End Function

End Class
End Namespace

' Backs a grid panel of tPamRegistracnyListFO records. Its bar buttons print or export the
' selected records, clear their sending state, or create change records for employment
' relationships active today. Print and older XML exports set defVolbaTlacak and PriamaTlac, then
' hand the panel to oAplikaciaWin.VolajTlacak. Newer XML is built here: an spRegListZecType is
' filled through ExportToXMLPam and serialized to a file. Edits go through the shared Uow and are
' saved by a commit in each handler, after which the grid is refreshed. The fields
' tempUserDirectory and lInfoList keep the export folder and the open warning window between
' calls.
Imports System.Collections.Generic
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pam.rlfo2026

Namespace EcoSun.Win.Pam
Public Class uPanelGridRegistracnyListFO

    ''' <summary>
    ''' Export folder, kept in a field rather than a local, so it also holds the value left by an
    ''' earlier export.
    ''' </summary>
    Private tempUserDirectory As String

    Sub New()
        InitializeComponent()
        If Not Systemove.IsDesignMode() Then
            ' The designer has no running application, so the extra bar items are merged into the
            ' main bar at position 6 only at run time.
            Me.PridajPolozkyNaHlavnyBar(BarActions, 6)

        End If
        Me.defVolbaTlacak = 0
        ' The print submenu stays hidden; the buttons below reach printing by setting their own
        ' option code.
        Me.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Private Sub BarButtonExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonExportPDF.ItemClick
        ' The option code and the direct-print flag are set before the call because the panel
        ' itself is passed to VolajTlacak.
        Me.defVolbaTlacak = 1110
        Me.PriamaTlac = True
        oAplikaciaWin.VolajTlacak(Me, 20, Nothing)
        GridView.RefreshData()
    End Sub

    Private Sub BarButtonExportXML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonExportXML.ItemClick
        Me.defVolbaTlacak = 1139
        Me.PriamaTlac = True
        ' The format version is chosen from today's date, not from the records. Versions before
        ' Version2026 still go through the print routine, and newer ones are built by
        ' VytvorXMLRLFO.
        Dim rloVer As enumVerziaRLFO = DataSpolFun.PouzitVerziuRLFO(Today.Date)
        If rloVer < enumVerziaRLFO.Version2026 Then
            oAplikaciaWin.VolajTlacak(Me, 22, Nothing)
        Else
            VytvorXMLRLFO()
        End If

        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Builds one bulk XML file from the selected rows, in this order: gather rows that have an
    ''' insurer, resolve and create the folder, find a free file name, open a warning window, fill
    ''' the document, serialize it, attach the file to an insurer, then commit. It stops before
    ''' writing when nothing is selected or the folder cannot be created.
    ''' </summary>
    Private Sub VytvorXMLRLFO()
        Dim menoZlozky As String = "RegistracneListyFO_XML_Hromadne"
        Dim menoSuboru As String = "RegistracneListyFO_XML.xml"
        Dim vysledok As New ExportToXMLPam(oAplikaciaData)
        vysledok.ListRLFO = New List(Of tPamRegistracnyListFO)
        Dim tempSocPoistovna As tSocPoistovna = Nothing
        'plnenie kolekcie z markerov
        If GridView.SelectedRowsCount > 0 Then
            ' Rows without an insurer get a warning and are left out. The folder comes from the
            ' last accepted row's insurer, while the attachment owner is the first accepted row's
            ' insurer.
            For i = 0 To GridView.SelectedRowsCount - 1
                Dim tempRlfo = CType(GridView.GetRow(GridView.GetSelectedRows(i)), tPamRegistracnyListFO)
                If tempRlfo.Zamestnanec.SocPoistovna IsNot Nothing Then
                    tempUserDirectory = tempRlfo.Zamestnanec.SocPoistovna.UlozenieOznameni
                    If tempSocPoistovna Is Nothing Then
                        tempSocPoistovna = tempRlfo.Zamestnanec.SocPoistovna
                    End If
                    vysledok.ListRLFO.Add(tempRlfo)
                Else
                    Info.Vystraha(tempRlfo.Zamestnanec.CeleMenoBezFunkcie & " nemá vyplnenú Sociálnu poisťovňu!")
                End If
            Next
        Else
            Info.Vystraha("Nie je označený žiadny záznam!")
            Exit Sub
        End If
        ' With no insurer folder, a per-user folder under the login name is used; otherwise the
        ' fixed subfolder name is appended to the insurer's folder.
        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = oAplikaciaData.Cesty.UsersDir(menoZlozky, False, oAplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = System.IO.Path.Combine(tempUserDirectory, menoZlozky)
        End If
        'Kontrola adresara
        Dim exitPriecinok As Boolean = Subory.AdresarKontrolaVytvor(tempUserDirectory, True)
        If exitPriecinok = False Then
            Info.Vystraha("Nie je vytvorený, alebo prístupný priečinok!", tempUserDirectory)
            Exit Sub
        End If
        Dim indexSuboru As Integer = 0
        Dim nazovSuboru As String = menoSuboru
        ' Existing files are not overwritten: a counter prefix is raised until the name is free.
        ' Example: with the plain name and (1) taken, the file becomes
        ' (2)RegistracneListyFO_XML.xml.
        While My.Computer.FileSystem.FileExists(System.IO.Path.Combine(tempUserDirectory, nazovSuboru))
            indexSuboru += 1
            nazovSuboru = "(" & indexSuboru & ")" & menoSuboru
        End While
        If indexSuboru > 0 Then
            menoSuboru = nazovSuboru
        End If
        ' The window is opened before the document is built because it is passed to
        ' HromadnyRLFOv2026 below.
        Dim infoVytvara = New InfoList(Uow.AplikaciaData.odkazAplikaciaWin)
        infoVytvara.ShowWindow()
        infoVytvara.NastavNadpis("Upozornenia pri vytváraní XML: " & menoSuboru)

        'vytvorenie dokumentu
        Dim novyRLZec As New spRegListZecType()
        novyRLZec.typDoc = spRegListZecTypeTypDoc.RLZEC0001

        ' Fills novyRLZec in place; the result message at the end reads the record list it leaves
        ' there.
        vysledok.HromadnyRLFOv2026(DirectCast(Uow, UnitOfWorkSelneRix), novyRLZec, infoVytvara)
        Dim serializer As New XmlSerializer(GetType(spRegListZecType))
        Dim ns As New XmlSerializerNamespaces()
        ' Records are written in the default namespace with no prefix, and xsi is declared with
        ' its usual prefix.
        ns.Add("", "http://socpoist.sk/xsd/rlzec2026")
        ns.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")
        Dim settings As New XmlWriterSettings With {
            .Indent = True,
            .Encoding = System.Text.Encoding.UTF8,
            .OmitXmlDeclaration = False
        }
        Using fileStream As New FileStream(System.IO.Path.Combine(tempUserDirectory, menoSuboru), FileMode.Create)
            Using xmlWriter As XmlWriter = XmlWriter.Create(fileStream, settings)
                ' Passing True writes standalone="yes" into the XML declaration.
                xmlWriter.WriteStartDocument(True)
                serializer.Serialize(xmlWriter, novyRLZec, ns)
            End Using
        End Using
        'kópia do archíva
        Dim suborVytvorenyXML As New System.IO.FileInfo(System.IO.Path.Combine(tempUserDirectory, menoSuboru))
        If suborVytvorenyXML IsNot Nothing Then
            ' The written file is stored as an attachment of the first accepted row's insurer; the
            ' commit that follows saves it with the rest of the unit of work.
            vysledok.VytvorPrilohuZFileInfo(DirectCast(Uow, UnitOfWorkSelneRix), suborVytvorenyXML, GetType(tSocPoistovna), tempSocPoistovna)
        End If
        Uow.CommitChanges()
        ' The null-conditional operator makes this test false when the document has no list at
        ' all, so an empty result reports the stop message instead of throwing.
        If novyRLZec.zoznamRLZec?.regListyZec IsNot Nothing AndAlso novyRLZec.zoznamRLZec.regListyZec.Count > 0 Then
            infoVytvara.PridajRiadok("Registračný list vytvorený", $"Súbor:{System.IO.Path.Combine(tempUserDirectory, menoSuboru)}", EnumObrazok.HotovoMale)
        Else
            infoVytvara.PridajRiadok("Registračný list nie je vytvorený!", "Opravte údaje pre RLFO.", EnumObrazok.Stop)
        End If


    End Sub

    Private Sub BarButtonItemTlacZoznamu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacZoznamu.ItemClick
        Me.defVolbaTlacak = 1140
        Me.PriamaTlac = True
        oAplikaciaWin.VolajTlacak(Me, 20, Nothing)
        GridView.RefreshData()
    End Sub

    ''' <summary>
    ''' Marks the selected records as not sent by clearing both the sending date and the flag. One
    ''' commit covers all rows, and nothing happens without a selection.
    ''' </summary>
    Private Sub BarButtonItemZmazDatumOdoslania_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmazDatumOdoslania.ItemClick
        If GridView.SelectedRowsCount > 0 Then
            Dim tempRlfo As tPamRegistracnyListFO
            For i = 0 To GridView.SelectedRowsCount - 1
                tempRlfo = CType(GridView.GetRow(GridView.GetSelectedRows(i)), tPamRegistracnyListFO)
                tempRlfo.DatumOdoslania = Nothing
                tempRlfo.OdoslaneDoSP = False
            Next
            Uow.CommitChanges()
            RefreshGrid()
        End If
    End Sub

    ''' <summary>
    ''' Warning window of the last analysis run; it is closed at the start of the next run so only
    ''' one stays open.
    ''' </summary>
    Private lInfoList As InfoList = Nothing

    Private Sub BarButtonItemAnalytickeUdajeRLFO_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAnalytickeUdajeRLFO.ItemClick
        ' First day of the application's working month; it becomes DatumVznikuZmeny of every
        ' change record created or updated below.
        Dim zaciatokMesaca As Date = New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaData.ROT.Obdobie, 1)
        Dim dnes As Date = Now.Date
        ' Active today means started strictly before today and ending today, later, or never.
        ' Example: a relationship that starts today is excluded, while one that ends today is
        ' included.
        Dim filterPP = CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Zaciatok)}<? And ({NameOf(tPamPracovnyPomer.Koniec)}>=? Or Isnull({NameOf(tPamPracovnyPomer.Koniec)}))", dnes, dnes)
        Dim listPP As New XPCollectionSun(Of tPamPracovnyPomer)(Uow, filterPP)
        If lInfoList IsNot Nothing Then
            lInfoList.CloseWindow()
            lInfoList = Nothing
        End If
        If listPP.Count > 0 Then
            If lInfoList Is Nothing Then
                lInfoList = New InfoList(Uow.AplikaciaData.odkazAplikaciaWin)
                lInfoList.ShowWindow()
            End If
            lInfoList.NastavNadpis("Upozornenia pri generovaní RLFO - Zmena")
            Dim vztah As tcisDruhRLFO = Nothing
            Dim riadokError As Integer
            For Each iPP In listPP
                ' Each missing item adds its own power of two, so the sum shows which items
                ' failed. For example, a missing ISCO code and bank account give 1 + 16 = 17. Only
                ' a nonzero total is acted on here.
                riadokError = 0
                If iPP.StatisISCO08 Is Nothing Then
                    riadokError = 1
                End If
                If String.IsNullOrEmpty(iPP.Parametre.MiestoVykonuPrace) Then
                    riadokError += 2
                End If
                ' Foreigners without residence are checked for a home address, and all others for
                ' an employee address.
                If Not iPP.Zamestnanec.CudzinecBezPobytuSR AndAlso iPP.Zamestnanec.AdresaZamestnanca Is Nothing Then
                    riadokError += 4
                End If
                If iPP.Zamestnanec.CudzinecBezPobytuSR AndAlso iPP.Zamestnanec.DomacaAdresa Is Nothing Then
                    riadokError += 8
                End If
                If iPP.Parametre.NaUcet AndAlso iPP.Parametre.BankovyUcet Is Nothing Then
                    riadokError += 16
                End If
                If riadokError > 0 Then
                    If iPP.Zamestnanec.CudzinecBezPobytuSR Then
                        lInfoList.PridajRiadok($"Cudzinec bez pobytu SR {iPP.CelyNazovPP} nemá zadaný niektorý z údajov!", "Zamestnanec adresy (trvalú, poštovú) a v PP, bankový účet kód činnosti a miesto práce!", EnumObrazok.Stop)
                    Else
                        lInfoList.PridajRiadok($"Zamestnance {iPP.CelyNazovPP} nemá zadaný niektorý z údajov!", "Zamestnanec adresy (trvalú/poštovú) a v PP, bankový účet kód činnosti a miesto práce!", EnumObrazok.Stop)
                    End If
                Else
                    ' Looks for a change record of this relationship sent on or after a fixed
                    ' cutoff. If one is found, only its change date is moved; otherwise a new
                    ' record is created.
                    Dim tempRLFO As tPamRegistracnyListFO = Uow.FindObject(Of tPamRegistracnyListFO)(CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.PracovnyPomer)}=? And 
                                                                                                                                {NameOf(tPamRegistracnyListFO.DatumOdoslania)}>=? And 
                                                                                                                                {NameOf(tPamRegistracnyListFO.TypRLFO)}=?", iPP.Oid, New Date(2025, 11, 1), enumTypRLFO.Zmena))
                    If tempRLFO Is Nothing Then
                        lInfoList.PridajRiadok($"Nový záznam v tabuľke RLFO pre zamestnanca {iPP.CelyNazovPP}!", "OK!", EnumObrazok.Novy)
                        ' nový RLFO
                        tempRLFO = New tPamRegistracnyListFO(Uow) With {
                            .PracovnyPomer = iPP,
                            .Identifikator = iPP.Oid,
                            .DatumVznikuZmeny = zaciatokMesaca,
                            .DatumVznikuPoistenia = iPP.Zaciatok,
                            .DatumVznikuPravnehoVztahu = iPP.Zaciatok,
                            .Zamestnanec = iPP.Zamestnanec,
                            .TypRLFO = enumTypRLFO.Zmena,
                            .Rok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(),
                            .Mesiac = Uow.AplikaciaData.ROT.Obdobie,
                            .AnalytickeZmeny = True
                            }
                        ' The state of work is filled only when the workplace municipality has a
                        ' state code matching a tStat; otherwise it stays unset.
                        If iPP.StatisObecPracoviska IsNot Nothing AndAlso Not String.IsNullOrEmpty(iPP.StatisObecPracoviska.StatObce) Then
                            Dim tempStat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse($"StatKod = ?", iPP.StatisObecPracoviska.StatObce))
                            If tempStat IsNot Nothing Then
                                tempRLFO.StatVykonuPrace = tempStat.Skratka2
                            End If
                        End If
                    Else
                        tempRLFO.DatumVznikuZmeny = zaciatokMesaca
                        lInfoList.PridajRiadok($"Zamestnanec {iPP.CelyNazovPP} už mal vytvorený záznam v tabuľke RLFO!", "OK!", EnumObrazok.OK)
                    End If
                End If
            Next
            ' One commit saves all new and updated records. With no active relationships, nothing
            ' is committed and no window opens.
            Uow.CommitChanges()
            RefreshGrid()
        End If
    End Sub

    Private Sub uPanelGridRegistracnyListFO_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace

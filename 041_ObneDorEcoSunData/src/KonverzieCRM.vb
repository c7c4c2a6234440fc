' Fills CRM code lists in the database: a fixed list of contact-number types, a fixed list of
' activity types and, when the application flags ask for it, several legal code lists read from an
' XML file. DatoveFunkcieCRM is the entry point. It builds the two fixed lists through
' TabulkaCiselnika and then hands over to ImportCiselnikovPravnik. That class resolves the file
' path, loads the XML and runs one pass per code list, in a fixed order and through a single
' shared unit of work. Each pass adds only rows whose Kod is not already stored.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


''' <summary>
''' Reads each code-list section of the XML and creates one persistent object per row whose Kod is
''' not already stored, so running it again adds new codes but never changes existing ones.
''' </summary>
Public Class ImportCiselnikovPravnik
    Private AplikaciaData As AplikaciaData
    ''' <summary>
    ''' Holds the bare file name until Importuj replaces it with the full path from DajDefDataXml,
    ''' which ImportujData then loads.
    ''' </summary>
    Private FileNamePravnik As String = "PravnikCiselniky"

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        AplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Importuje data do konta z definovaného XML súboru.
    ''' </summary>
    Public Sub Importuj()
        FileNamePravnik = AplikaciaData.DajDefDataXml(FileNamePravnik, EnumDefDir.KrajinyMeny, "xml")

        ' When the file is absent nothing is imported and no error is raised.
        If My.Computer.FileSystem.FileExists(FileNamePravnik) = True Then
            Try
                ImportujData()
            Catch ex As Exception
                ' Any failure while importing, such as a missing section, a short row or an
                ' unparsable number, is rethrown as a new Exception whose message carries the file
                ' path.
                Throw New Exception(String.Format(My.Resources.Resources.Pro_ImportCiselnikovPravnik_ChybaPriImportXMLSubor0, FileNamePravnik))
            End Try
        End If
    End Sub

    Private Sub ImportujData()
        ' One unit of work serves every list, and each ImpPravCiselnik pass commits it before the
        ' next pass starts.
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim doc As New System.Xml.XmlDocument()
        ' With no resolver, external DTDs and entities named in the file are not fetched.
        doc.XmlResolver = Nothing
        doc.Load(FileNamePravnik)
        ' Pass order matters. typ_spis stores tTypPravo rows before sud_poplatok, whose rows look
        ' up their Typ by Kod. typ_prv runs later, so those lookups can only find types from
        ' typ_spis or types already in the database. The number passed with each section picks the
        ' row creator in ImpPravCiselnik and does not follow the call order.
        ImpPravCiselnik(uow, doc, "typ_spis", 1, GetType(tTypPravo))
        ImpPravCiselnik(uow, doc, "u_prv_slu", 7, GetType(tUkonSluzbyPravo))
        ImpPravCiselnik(uow, doc, "n_hot_vyd_adv", 2, GetType(tNahradaPravo))
        ImpPravCiselnik(uow, doc, "vyd_kli", 3, GetType(tVydavkyPravo))
        ImpPravCiselnik(uow, doc, "u_hod_odm", 5, GetType(tUkonHodinPravo))
        ImpPravCiselnik(uow, doc, "rezijPausal", 6, GetType(tRezijnyPausalPravo))
        ImpPravCiselnik(uow, doc, "ZNah1Km", 8, GetType(tZNahrada1KmPravo))
        ImpPravCiselnik(uow, doc, "stupen_sudu", 9, GetType(tStupenPravo))
        ImpPravCiselnik(uow, doc, "sud_poplatok", 4, GetType(tTypSudnyPoplatokPravo))
        ImpPravCiselnik(uow, doc, "prepHodnotVeci", 10, GetType(tHodnotaVeciPravo))
        ImpPravCiselnik(uow, doc, "u_prv_hnv", 11, GetType(tHodnotuVeciVyjadreniePravo))
        ' Fills the same tTypPravo table as typ_spis, so a Kod already brought in by typ_spis is
        ' skipped here.
        ImpPravCiselnik(uow, doc, "typ_prv", 12, GetType(tTypPravo))
        ImpPravCiselnik(uow, doc, "nazov_ucast", 13, GetType(tPopisUcastnikaPravo))

    End Sub

    ''' <summary>
    ''' For example, with coHladam "typ_spis" and koho 1, a row whose first child holds "A1" is
    ''' looked up as [Kod] = 'A1'. If no tTypPravo with that Kod exists, ImpTyp creates one.
    ''' </summary>
    Private Sub ImpPravCiselnik(ByVal uow As UnitOfWorkEcoSun, ByVal doc As System.Xml.XmlDocument,
                                ByVal coHladam As String, ByVal koho As Integer, ByVal typdat As Type)
        Dim lTypmBM As XPObjectObneDor
        ' Takes the first element with this tag anywhere under the root, and each of its child
        ' nodes is one row. If the tag is absent, Item(0) is Nothing and the loop throws.
        For Each chd As System.Xml.XmlNode In doc.DocumentElement.GetElementsByTagName(coHladam).Item(0).ChildNodes
            ' The first child of a row is always its Kod, trimmed for the lookup. typdat must be
            ' the same type that the chosen creator builds, or the duplicate check looks in the
            ' wrong table.
            lTypmBM = DirectCast(uow.FindObject(typdat, [CriteriaOperator].Parse("[Kod] = ?", chd.ChildNodes.Item(0).InnerXml.Trim)), XPObjectObneDor)
            If lTypmBM Is Nothing Then
                ' Values of koho outside 1 to 13 create nothing for a missing code.
                Select Case koho
                    Case 1 : ImpTyp(uow, chd)
                    Case 2 : ImpHVA(uow, chd)
                    Case 3 : ImpVK(uow, chd)
                    Case 4 : ImpSudPopl(uow, chd)
                    Case 5 : ImpUHO(uow, chd)
                    Case 6 : ImpRezijPausal(uow, chd)
                    Case 7 : ImpUPS(uow, chd)
                    Case 8 : ImpNahra1Km(uow, chd)
                    Case 9 : ImpStupen(uow, chd)
                    Case 10 : ImpHodnotaVeci(uow, chd)
                    Case 11 : ImpHodnotNemozno(uow, chd)
                    Case 12 : ImpTypSpisu(uow, chd)
                    Case 13 : ImpPopisuUcas(uow, chd)
                End Select
            End If
        Next
        ' Commits all rows of this list together, so later passes and their lookups see them as
        ' stored rows.
        uow.CommitChanges()

    End Sub

    Private Sub ImpHodnotNemozno(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tHodnotuVeciVyjadreniePravo(uow)
        ' Every creator reads fields by child position, so the XML must keep this column order.
        ' XmlDocument drops insignificant whitespace by default, so indentation does not shift the
        ' positions.
        lDataObject.Kod = node.ChildNodes(0).InnerXml
        lDataObject.Nazov = node.ChildNodes(1).InnerXml
        lDataObject.Podiel = node.ChildNodes(2).InnerXml
        ' CInt, CDec and CBool use the current culture and throw on text they cannot convert,
        ' which aborts the whole import.
        lDataObject.PNCit = CInt(node.ChildNodes(3).InnerXml)
        lDataObject.PNMen = CInt(node.ChildNodes(4).InnerXml)

        lDataObject.Save()
    End Sub

    Private Sub ImpSudPopl(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tTypSudnyPoplatokPravo(uow)
        lDataObject.Kod = node.ChildNodes(0).InnerXml


        ' When no tTypPravo has that Kod, FindObject returns Nothing and the fee is saved without
        ' a type.
        lDataObject.Typ = DirectCast(uow.FindObject(GetType(tTypPravo),
                                                     [CriteriaOperator].Parse("[Kod] = ?", node.ChildNodes.Item(1).InnerXml.Trim)), tTypPravo)
        lDataObject.Popis = node.ChildNodes(2).InnerXml
        lDataObject.Poplatok = CDec(node.ChildNodes(3).InnerXml)
        lDataObject.Save()
    End Sub

    Private Sub ImpTyp(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tTypPravo(uow)
        lDataObject.Kod = node.ChildNodes(0).InnerXml
        lDataObject.Nazov = node.ChildNodes(1).InnerXml
        lDataObject.Save()
    End Sub

    Private Sub ImpPopisuUcas(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tPopisUcastnikaPravo(uow)
        lDataObject.Kod = node.ChildNodes(0).InnerXml
        lDataObject.Nazov = node.ChildNodes(1).InnerXml
        lDataObject.Save()
    End Sub

    Private Sub ImpStupen(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tStupenPravo(uow)
        lDataObject.Kod = node.ChildNodes(0).InnerXml
        lDataObject.Nazov = node.ChildNodes(1).InnerXml
        lDataObject.Skr = node.ChildNodes(2).InnerXml
        lDataObject.Save()
    End Sub

    Private Sub ImpUPS(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tUkonSluzbyPravo(uow)
        lDataObject.Kod = node.ChildNodes(0).InnerXml
        lDataObject.Nazov = node.ChildNodes(1).InnerXml
        lDataObject.Podiel = node.ChildNodes(2).InnerXml
        lDataObject.PNCit = CInt(node.ChildNodes(3).InnerXml)
        lDataObject.PNMen = CInt(node.ChildNodes(4).InnerXml)
        ' The text must be a Boolean word such as "True" or "False", or a number, where zero
        ' becomes False.
        lDataObject.PocitatCasovyUsek = CBool(node.ChildNodes(5).InnerXml)
        lDataObject.CasovyUsek = CInt(node.ChildNodes(6).InnerXml)

        lDataObject.Save()

    End Sub

    Private Sub ImpRezijPausal(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tRezijnyPausalPravo(uow)
        lDataObject.Kod = node.ChildNodes(0).InnerXml
        lDataObject.VypocZaklad = CDec(node.ChildNodes(1).InnerXml)
        lDataObject.RezijnyPausal = CDec(node.ChildNodes(2).InnerXml)
        lDataObject.NahradaZaCas = CDec(node.ChildNodes(3).InnerXml)
        lDataObject.Save()
    End Sub

    Private Sub ImpNahra1Km(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tZNahrada1KmPravo(uow)
        lDataObject.Kod = node.ChildNodes(0).InnerXml
        ' Both ends of the validity range are parsed with the day.month.year pattern with dots.
        lDataObject.DatumOd = Retazce.ParseDatumFromXml(node.ChildNodes(1).InnerXml.ToString, "dd.MM.yyyy")
        lDataObject.DatumDo = Retazce.ParseDatumFromXml(node.ChildNodes(2).InnerXml.ToString, "dd.MM.yyyy")
        lDataObject.Nahrada = CDec(node.ChildNodes(3).InnerXml)
        lDataObject.Save()
    End Sub


    Private Sub ImpHVA(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lNahrada As New tNahradaPravo(uow)
        lNahrada.Kod = node.ChildNodes(0).InnerXml
        lNahrada.Nazov = node.ChildNodes(1).InnerXml
        lNahrada.Save()
    End Sub
    Private Sub ImpVK(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lVydavky As New tVydavkyPravo(uow)
        lVydavky.Kod = node.ChildNodes(0).InnerXml
        lVydavky.Nazov = node.ChildNodes(1).InnerXml
        lVydavky.Save()
    End Sub
    Private Sub ImpUHO(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lUkonHodin As New tUkonHodinPravo(uow)
        lUkonHodin.Kod = node.ChildNodes(0).InnerXml
        lUkonHodin.Nazov = node.ChildNodes(1).InnerXml
        lUkonHodin.NavrhHodnota = CDec(node.ChildNodes(2).InnerXml)
        lUkonHodin.Save()
    End Sub

    Private Sub ImpHodnotaVeci(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lUkonHodin As New tHodnotaVeciPravo(uow)
        lUkonHodin.Kod = node.ChildNodes(0).InnerXml
        ' The range bounds and amounts are stored as written. Nothing here checks that ZakladOd is
        ' below ZakladDo.
        lUkonHodin.ZakladOd = CDec(node.ChildNodes(1).InnerXml)
        lUkonHodin.ZakladDo = CDec(node.ChildNodes(2).InnerXml)
        lUkonHodin.CenaZaklad = CDec(node.ChildNodes(3).InnerXml)
        lUkonHodin.ZKazdych = CDec(node.ChildNodes(4).InnerXml)
        lUkonHodin.Navyse = CDec(node.ChildNodes(5).InnerXml)
        lUkonHodin.Vzorec = node.ChildNodes(6).InnerXml
        lUkonHodin.Save()
    End Sub

    ''' <summary>
    ''' Builds the same object as ImpTyp and serves the typ_prv section.
    ''' </summary>
    Private Sub ImpTypSpisu(ByVal uow As UnitOfWorkEcoSun, ByVal node As System.Xml.XmlNode)
        Dim lDataObject As New tTypPravo(uow)
        lDataObject.Kod = node.ChildNodes(0).InnerXml
        lDataObject.Nazov = node.ChildNodes(1).InnerXml
        lDataObject.Save()
    End Sub

End Class


''' <summary>
''' Shared helpers that seed the CRM code lists for an application's data.
''' </summary>
Public Class DatoveFunkcieCRM

    Public Shared Sub ImportCiselnikovCRM(ByVal lAplikaciaData As AplikaciaData, ByVal lenRocne As eRocneKonverzie)
        ' Any value other than Nie runs the seeding.
        If lenRocne = eRocneKonverzie.Nie Then Return
        VytvorCiselnikTypCisla(lAplikaciaData)
        VytvorCiselnikTypAktivity(lAplikaciaData)
        ' Or evaluates both flags. The DirectCast throws InvalidCastException if the data is not
        ' an AplikaciaDataEcosun.
        If DirectCast(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or DirectCast(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
            Dim lImportCiselnikovPravnik As New ImportCiselnikovPravnik(lAplikaciaData)
            lImportCiselnikovPravnik.Importuj()
        End If
    End Sub

    Public Shared Sub VytvorCiselnikTypAktivity(ByVal lAplikaciaData As AplikaciaData)
        Dim defCislo As Boolean = True
        ' Row arrays passed to PridajRiadok give values in this field order: name first, then the
        ' CMMS flag as text.
        Dim lFields As String() = {"Nazov",
                                   "CMMS"}

        Dim ciselnik As New TabulkaCiselnika(lAplikaciaData, defCislo, lFields, GetType(tTypAktivity), New UnitOfWorkEcoSun(lAplikaciaData))
        ' Each activity type gets its own unit of work, created in the TabulkaCiselnika call
        ' above. The first six rows have CMMS set to "False".
        ciselnik.PridajRiadok(New String() {My.Resources.Resources.Telefonát, "False"}, 2)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {My.Resources.Resources.Schôdzka, "False"}, 2)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {My.Resources.EcoSunDataRes.Mail, "False"}, 2)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {My.Resources.Resources.Ponuka, "False"}, 2)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {Konstanty.STR_TypUlohyPrehliadkyVtz, "False"}, 2) ' Zdroj: Konstanty
        ciselnik.PridajRiadok(New String() {Konstanty.STR_TypUlohySkolenieVtz, "False"}, 2) ' Zdroj: Konstanty

        ' These three activity types carry CMMS "True".
        ciselnik.PridajRiadok(New String() {My.Resources.Resources.Požiadavka, "True"}, 2)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {My.Resources.EcoSunDataRes.Porucha, "True"}, 2)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {My.Resources.Resources.Havária, "True"}, 2)  ' Zdroj: Resources

    End Sub

    Private Shared Sub VytvorCiselnikTypCisla(ByVal lAplikaciaData As AplikaciaData)
        Dim defCislo As Boolean = True
        ' Each row supplies TypID, the display name and the Pevne flag, in that order.
        Dim lFields As String() = {"TypID",
                                   "Typ",
                                   "Pevne"}
        Dim ciselnik As New TabulkaCiselnika(lAplikaciaData, defCislo, lFields, GetType(tTypCisla), New UnitOfWorkEcoSun(lAplikaciaData))
        ' TypID runs from 1 to 8 in a fixed sequence, and every row is marked Pevne "True".
        ciselnik.PridajRiadok(New String() {"1", My.Resources.Resources.Telefón, "True"}, 1)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {"2", My.Resources.EcoSunDataRes.Mobil, "True"}, 1)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {"3", My.Resources.EcoSunDataRes.Fax, "True"}, 1)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {"4", My.Resources.Resources.Mail0, "True"}, 1)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {"5", My.Resources.Resources.Skype, "True"}, 1)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {"6", My.Resources.Resources.Messenger, "True"}, 1)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {"7", My.Resources.Resources.ICQ, "True"}, 1)  ' Zdroj: Resources
        ciselnik.PridajRiadok(New String() {"8", My.Resources.Resources.HTTP, "True"}, 1)  ' Zdroj: Resources
    End Sub

End Class

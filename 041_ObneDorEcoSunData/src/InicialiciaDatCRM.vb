' Seeds the CRM lookup tables on first start and then runs the permission-list and importable-list
' steps. VytvorData creates an InicialiciaDatCRMobject and calls InicializujData. That method
' opens one unit of work, which every Napln* helper writes into through the uowInit field. It
' upserts mobile application records from an XML file when one exists. It fills each lookup table
' only if it is empty, committing after each table. It also moves an existing "not started" state
' whose StavID is 0 over to 99.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class InicialiciaDatCRM
    ''' <summary>
    ''' The order is fixed: CRM lookup seeding first, then the permission list, then the list
    ''' import. Only InicializujData returns early when lenRocne is Ano. The other two calls still
    ''' receive lenRocne and run in that case.
    ''' </summary>
    Friend Shared Sub VytvorData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        Dim UnitInit As New InicialiciaDatCRMobject
        UnitInit.InicializujData(lAplikaciaData, lenRocne)

        Opravnenia.VytvorCiselnikOpravneni(lAplikaciaData, lenRocne)

        'naplni ciselniky obsahujuce importovatelne data
        DatoveFunkcieCRM.ImportCiselnikovCRM(lAplikaciaData, lenRocne)

    End Sub
End Class

Public Class InicialiciaDatCRMobject
    ''' <summary>
    ''' Set only inside InicializujData. The private fill helpers rely on it, so they work only
    ''' after that assignment.
    ''' </summary>
    Private uowInit As UnitOfWorkEcoSun

    Friend Sub InicializujData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        ' When lenRocne is Ano, nothing is opened, seeded or committed here, and uowInit stays
        ' unset.
        If lenRocne = eRocneKonverzie.Ano Then Return

        uowInit = New UnitOfWorkEcoSun(lAplikaciaData)

        ' načíta mobilné aplikácie
        Dim vSubor = lAplikaciaData.DajDefDataXml("MobilneAplikacie", EnumDefDir.AktualnaDir, "xml")
        ' A missing MobilneAplikacie file is not an error; the step is simply skipped.
        ' NaplnMobilneAplikacie opens its own unit of work rather than using uowInit.
        If My.Computer.FileSystem.FileExists(vSubor) Then
            NaplnMobilneAplikacie(lAplikaciaData, vSubor)
        End If

        Using xpCollection As New XPCollectionSun(uowInit, GetType(tStavPosty))
            ' Each table is seeded only when it holds no rows, so rerunning start-up never
            ' duplicates fixed entries. The commit follows at once, so each table is saved
            ' independently of later steps.
            If xpCollection.Count = 0 Then
                NaplnStavPosty()
                uowInit.CommitChanges()
            End If
        End Using

        Using xpCollection As New XPCollectionSun(uowInit, GetType(tKategoriaPosty))
            If xpCollection.Count = 0 Then
                NaplnTypPosty()
                uowInit.CommitChanges()
            End If
        End Using

        Using xpCollection As New XPCollectionSun(uowInit, GetType(tBankovyUstav))
            If xpCollection.Count = 0 Then
                ' If ZoznamBank.txt is absent, NaplnBanky adds nothing and the commit has no
                ' changes to write. The table therefore stays empty and is tried again on the next
                ' start.
                NaplnBanky()
                uowInit.CommitChanges()
            End If
        End Using

        Using xpCollection As New XPCollectionSun(uowInit, GetType(tStavUlohy))
            If xpCollection.Count = 0 Then
                NaplnStav(False)
                uowInit.CommitChanges()
            Else
                ' For a non-empty table, the filter keeps rows whose Stav equals the Nezahájené
                ' resource text. The StavID is changed only when exactly one row matches and that
                ' row's StavID is 0. It becomes 99, the same value NaplnStav gives this state in a
                ' fresh table.
                xpCollection.Filter = CriteriaOperator.Parse("[Stav]=?", My.Resources.Nezahájené)
                If xpCollection.Count = 1 Then
                    If xpCollection.Object(0).StavID = 0 Then

                        ' záznam nezahájené zmeň stavID že aby nepobral nový koncový reťazec-viď nastav IDStav()
                        xpCollection.Object(0).StavID = 99
                        xpCollection.Object(0).Save()
                        uowInit.CommitChanges()
                    End If
                End If
            End If
        End Using

        Using xpCollection As New XPCollectionSun(uowInit, GetType(tStavPripadu))
            If xpCollection.Count = 0 Then
                NaplnStav(True)
                uowInit.CommitChanges()
            Else
                ' Same adjustment as for tStavUlohy, applied to the tStavPripadu table. Both
                ' tables are seeded by NaplnStav with identical IDs and labels.
                xpCollection.Filter = CriteriaOperator.Parse("[Stav]=?", My.Resources.Nezahájené)
                If xpCollection.Count = 1 Then
                    If xpCollection.Object(0).StavID = 0 Then
                        ' záznam nezahájené zmeň stavID že aby nepobral nový koncový reťazec-viď nastav IDStav()
                        xpCollection.Object(0).StavID = 99
                        xpCollection.Object(0).Save()
                        uowInit.CommitChanges()
                    End If
                End If
            End If
        End Using

        Using xpCollection As New XPCollectionSun(uowInit, GetType(tDolezitostKontaktu))
            If xpCollection.Count = 0 Then
            Else
            End If
        End Using

        Using xpCollection As New XPCollectionSun(uowInit, GetType(tKategoriaPripadu))
            If xpCollection.Count = 0 Then
            Else
            End If
        End Using
    End Sub

#Region "Doležitost kontaktu"
    Private Sub NaplnDolezitostKontaktu()
        Dim vDolezitostKontaktu As tDolezitostKontaktu

        ' Each entry is a separate object saved into uowInit. Nothing is committed here, so
        ' persisting the rows is left to the caller.
        vDolezitostKontaktu = New tDolezitostKontaktu(uowInit)
        vDolezitostKontaktu.Nazov = My.Resources._0_Nezaujima_sa
        vDolezitostKontaktu.Save()

        vDolezitostKontaktu = New tDolezitostKontaktu(uowInit)
        vDolezitostKontaktu.Nazov = My.Resources._1_Zaujima_sa
        vDolezitostKontaktu.Save()

        vDolezitostKontaktu = New tDolezitostKontaktu(uowInit)
        vDolezitostKontaktu.Nazov = My.Resources._2_Nakupuje
        vDolezitostKontaktu.Save()

        vDolezitostKontaktu = New tDolezitostKontaktu(uowInit)
        vDolezitostKontaktu.Nazov = My.Resources._3_Dôležitý
        vDolezitostKontaktu.Save()

        vDolezitostKontaktu = New tDolezitostKontaktu(uowInit)
        vDolezitostKontaktu.Nazov = "4-VIP"
        vDolezitostKontaktu.Save()

        vDolezitostKontaktu = Nothing
    End Sub
#End Region

#Region "Trieda Stav Posty"
    Private Sub NaplnStavPosty()
        ' Creates six fixed states with TypID 1 to 6, in the same order as the list. Each is
        ' marked Pevne.
        NovyStavPosty(1, My.Resources.Zaevidovaná)
        NovyStavPosty(2, My.Resources.Prevzatá)
        NovyStavPosty(3, My.Resources.Rozpracovaná)
        NovyStavPosty(4, My.Resources.Na_schválenie)
        NovyStavPosty(5, My.Resources.Schválená)
        NovyStavPosty(6, My.Resources.Odoslaná)
    End Sub
    Private Sub NovyStavPosty(lTypID As Integer, lNazov As String)
        Dim vStavPosty As tStavPosty = Nothing

        vStavPosty = New tStavPosty(uowInit)
        vStavPosty.TypID = lTypID
        vStavPosty.Nazov = lNazov
        vStavPosty.Pevne = True
        vStavPosty.Save()
    End Sub
#End Region

#Region "Trieda BankovyUstav"
    Private Sub NaplnBanky()
        Dim vUlozenyText As String = String.Empty
        ' The path is built from the application's install directory plus a settings subfolder,
        ' not from the AplikaciaData definition folders used for the XML file.
        Dim vCesta As String = $"{My.Application.Info.DirectoryPath}\settings\ZoznamBank.txt"

        If System.IO.File.Exists(vCesta) Then
            vUlozenyText = Subory.FileToStr(vCesta)
        Else
            Return
        End If

        ' Records are separated by "|" and fields by ";". For example,
        ' "NameA;1234;AB;ABCDEFGH|NameB;5678;CD;IJKLMNOP" yields two records of four fields each.
        ' A record with any other field count is skipped silently. This includes an empty piece
        ' left after a trailing "|".
        Dim vUlozenyPole() As String = vUlozenyText.Split("|")
        For Each ZaznamPIN As String In vUlozenyPole
            Dim vPole() As String = ZaznamPIN.Split(";")

            If vPole.Length = 4 Then
                ' The fields are taken positionally: name, bank code, abbreviation, SWIFT. The
                ' parameter order of NovyTypBanky puts the name first, so the file's column order
                ' must match it.
                NovyTypBanky(vPole(0), vPole(1), vPole(2), vPole(3))
            End If
        Next ZaznamPIN
    End Sub

    Private Sub NovyTypBanky(ByVal lNazov As String, lKodBanky As String, ByVal lSkratka As String, ByVal lSWIFT As String)
        Dim vTypBanky As New tBankovyUstav(uowInit)

        ' Each field is trimmed, so spaces around the separators in the text file do not reach the
        ' stored values.
        vTypBanky.Kod = lKodBanky.Trim
        vTypBanky.Skratka = lSkratka.Trim
        vTypBanky.Nazov = lNazov.Trim
        vTypBanky.SWIFT = lSWIFT.Trim
        vTypBanky.Save()
    End Sub
#End Region

#Region "Trieda TypPosty"
    Private Sub NaplnTypPosty()
        NovyTypPosty("Listová")
        NovyTypPosty("Elektronická")
        NovyTypPosty("Kurierom")
    End Sub
    Private Sub NovyTypPosty(ByVal lNazov As String)
        ' Declared as Object, so Nazov, Pevne and Save are bound late at run time. A mistyped or
        ' renamed property fails only when this runs, not at compile time.
        Dim vStavPosty As Object = New tKategoriaPosty(uowInit)
        vStavPosty.Nazov = lNazov
        vStavPosty.Pevne = True
        vStavPosty.Save()
    End Sub
#End Region

#Region "Trieda Stav"
    Private Sub NaplnStav(lAktivita As Boolean)
        ' The first state gets StavID 99 instead of 0, consistent with the correction applied in
        ' InicializujData. The rest use 1 to 7.
        NovyStavUlohy(99, My.Resources.Nezahájené, lAktivita)
        NovyStavUlohy(1, My.Resources.Prebieha, lAktivita)
        NovyStavUlohy(2, My.Resources.Dokončené, lAktivita)
        NovyStavUlohy(3, My.Resources.Čaká, lAktivita)
        NovyStavUlohy(4, My.Resources.Odložené, lAktivita)
        NovyStavUlohy(5, My.Resources.Neúspešné, lAktivita)
        NovyStavUlohy(6, My.Resources.Akceptované, lAktivita)
        NovyStavUlohy(7, My.Resources.Odmietnuté, lAktivita)
    End Sub
    Private Sub NovyStavUlohy(ByVal lStavID As Integer, ByVal lStav As String, lAktivita As Boolean)
        Dim vStavUlohy As Object
        ' One helper serves both tables. True creates a tStavPripadu row and False creates a
        ' tStavUlohy row, with identical StavID, Stav and Pevne values.
        If lAktivita Then
            vStavUlohy = New tStavPripadu(uowInit)
        Else
            vStavUlohy = New tStavUlohy(uowInit)
        End If
        vStavUlohy.StavID = lStavID
        vStavUlohy.Stav = lStav
        vStavUlohy.Pevne = True
        vStavUlohy.Save()
    End Sub
#End Region

#Region "Aktivity"
    Private Sub NaplnKategorieAktivit()
        Dim vKategoriaAktivity As tKategoriaPripadu
        Dim vPodKategoriaAktivity As tPodKategoriaPripadu

        ' Each category collects its subcategories through PodKategoria.Add before Save. A
        ' category and its children are therefore created together in uowInit; no commit is made
        ' here.
        vKategoriaAktivity = New tKategoriaPripadu(uowInit)
        vKategoriaAktivity.Nazov = My.Resources.SW_obchodné_prípady

        vPodKategoriaAktivity = New tPodKategoriaPripadu(uowInit)
        vPodKategoriaAktivity.Nazov = My.Resources.Helios
        vKategoriaAktivity.PodKategoria.Add(vPodKategoriaAktivity)
        vKategoriaAktivity.Save()

        vKategoriaAktivity = New tKategoriaPripadu(uowInit)
        vKategoriaAktivity.Nazov = My.Resources.HW_obchodné_prípady

        vPodKategoriaAktivity = New tPodKategoriaPripadu(uowInit)
        vPodKategoriaAktivity.Nazov = My.Resources.Xerox
        vKategoriaAktivity.PodKategoria.Add(vPodKategoriaAktivity)

        vPodKategoriaAktivity = New tPodKategoriaPripadu(uowInit)
        vPodKategoriaAktivity.Nazov = "HW"
        vKategoriaAktivity.PodKategoria.Add(vPodKategoriaAktivity)
        vKategoriaAktivity.Save()

        vKategoriaAktivity = New tKategoriaPripadu(uowInit)
        vKategoriaAktivity.Nazov = My.Resources.Servisné_prípady

        vPodKategoriaAktivity = New tPodKategoriaPripadu(uowInit)
        vPodKategoriaAktivity.Nazov = "Xerox"
        vKategoriaAktivity.PodKategoria.Add(vPodKategoriaAktivity)

        vPodKategoriaAktivity = New tPodKategoriaPripadu(uowInit)
        vPodKategoriaAktivity.Nazov = My.Resources.Ostatné
        vKategoriaAktivity.PodKategoria.Add(vPodKategoriaAktivity)
        vKategoriaAktivity.Save()

        vKategoriaAktivity = New tKategoriaPripadu(uowInit)
        vKategoriaAktivity.Nazov = My.Resources.Programátorské_projekty

        vPodKategoriaAktivity = New tPodKategoriaPripadu(uowInit)
        vPodKategoriaAktivity.Nazov = My.Resources.Úprava
        vKategoriaAktivity.PodKategoria.Add(vPodKategoriaAktivity)

        vPodKategoriaAktivity = New tPodKategoriaPripadu(uowInit)
        vPodKategoriaAktivity.Nazov = My.Resources.EcoSunDataRes.Chyba
        vKategoriaAktivity.PodKategoria.Add(vPodKategoriaAktivity)

        vPodKategoriaAktivity = New tPodKategoriaPripadu(uowInit)
        vPodKategoriaAktivity.Nazov = My.Resources.Nová_funkcia
        vKategoriaAktivity.PodKategoria.Add(vPodKategoriaAktivity)
        vKategoriaAktivity.Save()

        vKategoriaAktivity = Nothing
        vPodKategoriaAktivity = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' naplni tabulku mobilných aplikácií
    ''' </summary>
    Public Sub NaplnMobilneAplikacie(lAplikaciaData As AplikaciaData, FileNameX As String)

        Dim uow As New Data.UnitOfWorkEcoSun(lAplikaciaData)
        Dim doc As New System.Xml.XmlDocument

        ' Each child of the root element is one application record. Children that have no child
        ' nodes of their own are skipped.
        doc.Load(FileNameX)

        For Each xn As Xml.XmlNode In doc.DocumentElement.ChildNodes
            Dim mobAp As Fw.Data.tMobilnaAplikacia

            If xn.ChildNodes.Count = 0 Then
                Continue For
            End If

            ' Looks up an existing record by the numeric MobilnaAplikacia value converted to the
            ' enum. When found, it is updated in place instead of duplicated. A new object is
            ' created only when no match exists.
            mobAp = uow.FindObject(Of Fw.Data.tMobilnaAplikacia)(CriteriaOperator.Parse("MobilnaAplikacia = ? ", CType(CInt(xn("MobilnaAplikacia").InnerXml), Fw.Data.EnumMobilneAplikacie)))

            If mobAp Is Nothing Then
                mobAp = New Fw.Data.tMobilnaAplikacia(uow)
                mobAp.MobilnaAplikacia = CInt(xn("MobilnaAplikacia").InnerXml)
            End If

            ' Every field is overwritten from the XML, including on existing records. An element
            ' missing from a node makes the indexer return Nothing and throws. Non-numeric or
            ' non-boolean text makes CInt, CShort or CBool throw. Note that the element ApkName
            ' feeds ApkNazov.
            mobAp.DruhOs = CInt(xn("DruhOs").InnerXml)
            mobAp.Popis = xn("Popis").InnerXml
            mobAp.Nazov = xn("Nazov").InnerXml
            mobAp.GcmApiKey = xn("GcmApiKey").InnerXml
            mobAp.Verzia = CShort(xn("Verzia").InnerXml)
            mobAp.Modularita = CBool(xn("Modularita").InnerXml)
            mobAp.ApkNazov = xn("ApkName").InnerXml
            mobAp.Save()
            ' A commit runs after every node, so records processed before a failing node stay
            ' saved.
            uow.CommitChanges()
        Next
    End Sub

End Class

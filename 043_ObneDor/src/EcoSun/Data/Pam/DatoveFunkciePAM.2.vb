' Imports statistical and payroll code lists into the database from XML files, then remaps retired
' SK ISCO occupation codes to their replacements. Each list is loaded only when its file exists.
' The public import method drives everything: it reports each list's name to the passed Konverzie
' object. It then hands the file either to a StatistickeCiselnikyXML helper built on the class's
' shared doc and uow, or to loaders of this class. The ISCO remap and the attachment-list import
' open their own units of work and commit there, while the attachment import checks the shared uow
' first to decide whether to run.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.IO
Imports System.Xml
Imports System.Security.Permissions
Imports DevExpress.Data.Filtering
Namespace Global.ObneDor.EcoSun.Data
Partial Public Class DatoveFunkciePAM : Implements IDisposable
    ''' <summary>
    ''' Each list is optional: a missing file is skipped silently, with no report to lkonverzie. The
    ''' ISCO remap at the end runs unconditionally, after every list has been handled.
    ''' </summary>
    Public Sub ImportCiselnikovStatistikaPam(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, ByVal lkonverzie As Konverzie)
        lkonverzie.InformujSql("tCiselnikovPoistovni", 0)
        Me.ImportCiselnikovPoistovni(lAplikaciaData)
        ' The helper is built on this class's doc and uow, so its loads use the same session the
        ' class itself holds.
        Dim lStatistickeCiselnikyXML As New StatistickeCiselnikyXML(doc, uow)
        lStatistickeCiselnikyXML.ImportCiselnikovStatistika(lAplikaciaData, lkonverzie)

        ''tady jsou ciselniky mimo DB
        Dim lSubor As String = lAplikaciaData.DajDefDataXml("cisRodStav", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("cisRodStav", 0)
            ' The name array and the Int32 array are paired by position, so both must have equal
            ' length: RodinnyStavKod is paired with 0, RodinnyStav with 5 and RodinnyStavEn with
            ' 7. The same pairing holds for every loader call below.
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, lSubor, GetType(tRodinnyStav), New String() {"RodinnyStavKod", "RodinnyStav", "RodinnyStavEn"}, New Int32() {0, 5, 7})
        End If
        lSubor = lAplikaciaData.DajDefDataXml("cisTypDochodku", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("cisTypDochodku", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, lSubor, GetType(tDochodokTyp), New String() {"DochodokTypKod", "DochodokTyp"}, New Int32() {0, 5})
        End If
        lSubor = lAplikaciaData.DajDefDataXml("cisNarodnost", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("cisNarodnost", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, lSubor, GetType(tNarodnost), New String() {"NarodnostKod", "Narodnost"}, New Int32() {0, 5})
        End If
        ' These lists use bare file names rather than DajDefDataXml, so FileExists and the loader
        ' resolve them against the process's current directory, not the DefData folder.
        If FileIO.FileSystem.FileExists("cisTypKolektivnejZmluvyTREXIMA.xml") Then
            lkonverzie.InformujSql("cisTypKolektivnejZmluvyTREXIMA", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, "cisTypKolektivnejZmluvyTREXIMA.xml", GetType(tTypKolektivnejZmluvy), New String() {"TypZmluvyKod", "TypZmluvy"}, New Int32() {0, 5})
        End If
        If FileIO.FileSystem.FileExists("cisVznikZanikPracMiestaTREXIMA.xml") Then
            lkonverzie.InformujSql("cisVznikZanikPracMiestaTREXIMA", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, "cisVznikZanikPracMiestaTREXIMA.xml", GetType(tVznikZanikPracMiesto), New String() {"PracMiestoKod", "PracovneMiesto", "PracMiestoSkratene"}, New Int32() {0, 5, 6})
        End If
        If FileIO.FileSystem.FileExists("cisPribuzenskyVztah.xml") Then
            lkonverzie.InformujSql("cisPribuzenskyVztah", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, "cisPribuzenskyVztah.xml", GetType(tPribuzenskyVztah), New String() {"PribuzenskyVztahKod", "PribuzenskyVztah"}, New Int32() {0, 5})
        End If
        If FileIO.FileSystem.FileExists("cis2712_PracovnyPomerTREXIMA.xml") Then
            lkonverzie.InformujSql("cis2712_PracovnyPomerTREXIMA", 0)
            ' The pairing need not ascend: PracovnyPomer takes 6 and PracPomerPlny takes 5.
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, "cis2712_PracovnyPomerTREXIMA.xml", GetType(tCisPracovnyPomer), New String() {"PracovnyPomerKod", "PracovnyPomer", "PracPomerPlny"}, New Int32() {0, 6, 5})
        End If
        lSubor = lAplikaciaData.DajDefDataXml("cisOdbZvazy", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            ' Here the load is gated twice: the file must exist and PreverPocetZaznamov must
            ' return True for that file against tOdborovyZvaz. Otherwise nothing is reported or
            ' loaded.
            If lStatistickeCiselnikyXML.PreverPocetZaznamov(lSubor, doc, uow, GetType(tOdborovyZvaz)) Then
                lkonverzie.InformujSql("cisOdbZvazy", 0)
                lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, lSubor, GetType(tOdborovyZvaz), New String() {"OzKod", "Nazov"}, New Int32() {0, 5})
            End If
        End If
        lSubor = lAplikaciaData.DajDefDataXml("cisOdvetvie", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("cisOdvetvie", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, lSubor, GetType(tOdvetvie), New String() {"Kod", "Nazov"}, New Int32() {0, 1})
        End If
        lSubor = lAplikaciaData.DajDefDataXml("DovodyPrerusenia", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("DovodyPrerusenia", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, lSubor, GetType(tCisDovodPrerusenia), New String() {"Kod", "Nazov"}, New Int32() {0, 1})
        End If

        ''Z TB_PRO123.dbc
        lSubor = lAplikaciaData.DajDefDataXml("tKov", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("tKov", 0)
            ' From here on, some lists go through this class's own loaders instead of the helper,
            ' with the same name and index arrays.
            Me.NacitajXMLVFP(lAplikaciaData, lSubor, GetType(tcisKOV), New String() {"Kod", "Nazov"}, New Int32() {0, 1})
        End If
        lSubor = lAplikaciaData.DajDefDataXml("tSkoly", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("tSkoly", 0)
            Me.NacitajXMLVFP(lAplikaciaData, lSubor, GetType(tcisSkoly), New String() {"Kod", "Nazov", "Mesto", "Typ"}, New Int32() {0, 1, 2, 3})
        End If


        ''Zoznam druhov RLFO
        lSubor = lAplikaciaData.DajDefDataXml("tDruhRLFO", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("tDruhRLFO", 0)
            Me.NacitajVFPDruhRLFO(lAplikaciaData, lSubor, GetType(tcisDruhRLFO), New String() {"TypZamestnancaSP", "TypZamestnancaSPcislo", "Popis", "Starobne", "Nemocenske", "Invalidne", "VNezamestnanosti", "Garancne", "Urazove", "RezervnyFond", "Zdravotne", "Triedenie", "PlatnostDO"}, New Int32() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12})
        End If

        lSubor = lAplikaciaData.DajDefDataXml("tDruhZamestnania", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("tDruhZamestnania", 0)
            ' Index 1 is skipped: Popis pairs with 2 and the following names with 3 through 8.
            Me.NacitajVFPDruhZamestnania(lAplikaciaData, lSubor, GetType(tcisDruhZamestnania), New String() {"DruhZamestnania", "Popis", "Nemocenske", "VNezamestnanosti", "Dochodkove", "Garancne", "Urazove", "NepravidelnyPrijem"}, New Int32() {0, 2, 3, 4, 5, 6, 7, 8})
        End If


        If FileIO.FileSystem.FileExists("cisDoplnkovyKodTREXIMA.xml") Then
            lkonverzie.InformujSql("cisDoplnkovyKodTREXIMA", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, "cisDoplnkovyKodTREXIMA.xml", GetType(tDoplnkovyKodTR), New String() {"DoplnkovyKodKod", "DoplnkovyKod"}, New Int32() {0, 5})
        End If

        lSubor = lAplikaciaData.DajDefDataXml("cisNajvyssieDosiahnuteVzdelanieTREXIMA", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("cisNajvyssieDosiahnuteVzdelanieTREXIMA", 0)
            lStatistickeCiselnikyXML.NacitajXMLStatistikaSK(lAplikaciaData, lSubor, GetType(tNajvyssieVzdelanieTR), New String() {"NajvyssieVzdelanieKod", "NajvyssieVzdelanie"}, New Int32() {0, 5})
        End If


        ''iny typ ciselnika
        lSubor = lAplikaciaData.DajDefDataXml("TypZamestnancaSP", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("TypZamestnancaSP", 0)
            ' This loader gets only the file path, with no name or index arrays.
            Me.NaplnTypZamestnancaSP(lAplikaciaData, lSubor)
        End If

        lSubor = lAplikaciaData.DajDefDataXml("ZivotneMinimum", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("ZivotneMinimum", 0)
            Me.NacitajZivotneMinimum(lAplikaciaData, lSubor, GetType(tZivotneMinimum), New String() {"PlatnostOd", "Ciastka"}, New Int32() {0, 1})
        End If

        lSubor = lAplikaciaData.DajDefDataXml("ZrazkyKonstanty", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            lkonverzie.InformujSql("ZrazkyKonstanty", 0)
            Me.NacitajZrazkyKonstanty(lAplikaciaData, lSubor, GetType(tPamZrazkyKonstanty), New String() {"PlatnostOd", "BeznaNepostihCiastkaPovinny", "BeznaNepostihCiastkaManzelka", "BeznaNepostihCiastkaDeti", "VyzivneNepostihCiastkaPovinny", "VyzivneNepostihCiastkaManzelka", "VyzivneNepostihCiastkaDeti", "DochodcaNepostihCiastkaPovinny", "DochodcaNepostihCiastkaManzelka", "DochodcaNepostihCiastkaDeti", "NasobokZivotnehoMinima"}, New Int32() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10})
        End If

        lSubor = lAplikaciaData.DajDefDataXml("tdss", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            ' The last three lists are loaded without any report to lkonverzie.
            Me.NaplnSOLLATRA(lAplikaciaData, lSubor)
        End If

        lSubor = lAplikaciaData.DajDefDataXml("tdds", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            Me.NaplnDDS(lAplikaciaData, lSubor)
        End If

        lSubor = lAplikaciaData.DajDefDataXml("IK_SPTK_dovody_povolenia_pobytu_prilohy", EnumDefDir.DefData, "xml")
        If FileIO.FileSystem.FileExists(lSubor) Then
            ' This loader imports only when its target table holds at most one row.
            Me.ImportujPotrebnePrilohy(lAplikaciaData, lSubor)
        End If

        ' Aktualizácia kódoch SK ISCO
        Dim vStareKody() As String = {"3153002", "3153003", "3435009", "7544003", "2341001", _
                                      "2642007", "2652007", "3339002", "2141009", "2141009", _
                                      "2141014", "2141014", "3116004", "3116004", "3351000", _
                                      "3351000", "3351000", "3351000", "3351000", "8322004", _
                                      "8322004", "8332001", "8332001", "8332005", "8332005", _
                                      "2269000", "3118000", "3222000", "5141000", "7124000", _
                                      "5132000", "1345004", "1345007", "1411003", "1411004", _
                                      "2114003", "2114006", "2636010", "3111004", "3111009", _
                                      "3114004", "3114005", "3413002", "3422005", "3433002", _
                                      "3433003", "7131001", "7131002", "7319006", "7544001", _
                                      "7544002", "8151001", "8151002", "8151003", "8151004", _
                                      "8219006", "9121001", "9121002", "9129001"}
        ' Old and new codes are paired by index, 59 each, so the arrays must stay the same length
        ' and aligned when edited. Several old codes repeat with different targets (2141009 is
        ' paired with 2141046 and 2141047). Several old codes also share one target (8151001 to
        ' 8151004 all map to 8151007).
        Dim vNoveKody() As String = {"3153999", "3153999", "3435999", "7544999", "2355003", _
                                     "2641008", "2633008", "2654008", "2141046", "2141047", _
                                     "2141048", "2141049", "3116008", "3116009", "3351001", _
                                     "3351002", "3351003", "3351004", "3351006", "8322006", _
                                     "8322007", "8332006", "8332007", "8332006", "8332007", _
                                     "2269001", "3118001", "3222001", "5141001", "7124001", _
                                     "5132002", "1345009", "1345009", "1411005", "1411005", _
                                     "2114004", "2114007", "2636002", "2114010", "2143004", _
                                     "3114006", "3114006", "2636004", "3422007", "3433008", _
                                     "3433008", "7131003", "7131003", "2163006", "7544004", _
                                     "7544004", "8151007", "8151007", "8151007", "8151007", _
                                     "8211000", "9121005", "9121005", "7544004"}
        AktualizujSkIsco(lAplikaciaData, vStareKody, vNoveKody)
    End Sub

    ''' <summary>
    ''' Repoints employment records from each old occupation code to its paired new one, then
    ''' deletes the old code rows, all in its own unit of work.
    ''' </summary>
    Private Sub AktualizujSkIsco(ByRef lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, in_StareKody As String(), in_NoveKody As String())
        Using lUnitOfWorkPaySoftKap As New UnitOfWorkEcoSun(lAplikaciaData)
            ' Index li walks both arrays, so in_NoveKody must have at least as many entries as
            ' in_StareKody.
            For li = 0 To in_StareKody.Count - 1
                ' Selects every tPamPracovnyPomer whose StatisISCO08 reference has Kod equal to
                ' the old code; NameOf keeps the criteria string in step with property renames.
                ' For example, old code 3153002 selects the records that are then repointed to
                ' 3153999.
                Dim vPracovnyPomer = New XPCollectionSun(Of tPamPracovnyPomer)(lUnitOfWorkPaySoftKap, CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tPamPracovnyPomer.StatisISCO08), NameOf(tSKISCO08.Kod)), in_StareKody(li)))
                If vPracovnyPomer.Count > 0 Then
                    Dim vStatisISCO08 As tSKISCO08 = CType(lUnitOfWorkPaySoftKap.FindObject(GetType(tSKISCO08), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSKISCO08.Kod)), in_NoveKody(li))), tSKISCO08)
                    ' If the new code does not exist, the matched records are left on the old
                    ' code.
                    If Not vStatisISCO08 Is Nothing Then
                        For Each clen In vPracovnyPomer
                            clen.StatisISCO08 = vStatisISCO08
                        Next
                    End If
                End If
            Next
            ' All reassignments are committed in one step before any old code is deleted in the
            ' second pass.
            lUnitOfWorkPaySoftKap.CommitChanges()
            For lj = 0 To in_StareKody.Count - 1
                ' Old codes that are absent are skipped.
                Dim vStatisISCO As tSKISCO08 = CType(lUnitOfWorkPaySoftKap.FindObject(GetType(tSKISCO08), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSKISCO08.Kod)), in_StareKody(lj))), tSKISCO08)
                If Not vStatisISCO Is Nothing Then
                    vStatisISCO.Delete()
                End If
            Next
            ' Deletions are committed separately from the reassignments.
            lUnitOfWorkPaySoftKap.CommitChanges()
        End Using
    End Sub

#Region "Import Potrebnych priloh ku tabulke tZozPrilohInfoKarty3Kraj"
    ''' <summary>
    ''' Imports a spreadsheet-style XML file of stay purposes and their required attachments into
    ''' tZozPrilohInfoKarty3Kraj, one record per accepted data row.
    ''' </summary>
    Private Sub ImportujPotrebnePrilohy(ByRef in_AplikaciaData As ObneDor.Fw.Data.AplikaciaData, ByVal in_XMLsubor As String)
        Dim vZozPrilohInfoKartyCol = New XPCollectionSun(uow, GetType(tZozPrilohInfoKarty3Kraj))
        ' The import runs only when the table holds zero or one row; with two or more it is
        ' treated as already filled. The count is read through the shared uow, while inserts go
        ' through a separate unit of work.
        If vZozPrilohInfoKartyCol.Count > 1 Then
            Exit Sub
        End If

        Dim vFI As New FileInfo(in_XMLsubor)
        ' XmlSerializer maps the file onto the PrilohyInfoKarty.Workbook classes, whose Worksheet,
        ' Table, Row, Cell and Data nesting is walked below.
        Dim vSerializer As New System.Xml.Serialization.XmlSerializer(GetType(PrilohyInfoKarty.Workbook))
        Dim srin As New StreamReader(vFI.FullName)

        Dim vPrilohyInfoKarty As PrilohyInfoKarty.Workbook = CType(vSerializer.Deserialize(srin), PrilohyInfoKarty.Workbook)
        Using vUnitOfWorkPaySoftKap As New UnitOfWorkEcoSun(in_AplikaciaData)
            ' Group, purpose and attachments live outside the loop, so a value set by one row
            ' carries into later rows. In particular, the group from a three-cell row is reused by
            ' every following two-cell row.
            Dim vRowNum As Integer = 0
            Dim vZoznamPrilohInfoKarty As tZozPrilohInfoKarty3Kraj = Nothing
            Dim vSkupinaUcelovPobytu As String = String.Empty
            Dim vUcelPobytu As String = String.Empty
            Dim vPotrebnePrilohy As String = String.Empty
            For Each row In vPrilohyInfoKarty.Worksheet.Table.Row
                vRowNum += 1
                ' preskoc hlavditky
                If vRowNum < 3 Then
                    Continue For
                End If
                Dim vCellNumber As Integer = 0
                Dim vCount As Integer = row.Cell.Count
                ' A three-cell row opens a new group: cell 0 holds the group name, cell 1 the
                ' purpose and cell 2 the attachments.
                If vCount = 3 Then
                    ' The first item of cell 0 is assumed to be a B element; any other type makes
                    ' the cast throw. A B without Font skips the row and keeps the previous group.
                    If CType(CType(row.Cell(0).Data.Items, Object())(0), PrilohyInfoKarty.B).Font Is Nothing Then
                        Continue For
                    End If
                    vSkupinaUcelovPobytu = CType(CType(row.Cell(0).Data.Items, Object())(0), PrilohyInfoKarty.B).Font.Value
                    ' The purpose comes from plain text when the first text part is present and
                    ' non-empty, otherwise from the Font value of the first item.
                    If row.Cell(1).Data.Text Is Nothing OrElse (String.IsNullOrEmpty(row.Cell(1).Data.Text(0))) Then
                        vUcelPobytu = CType(CType(row.Cell(1).Data.Items, Object())(0), PrilohyInfoKarty.Font).Value
                    Else
                        vUcelPobytu = row.Cell(1).Data.Text(0)
                    End If
                    ' For attachments the test is on items instead: with no items the first text
                    ' part is used, otherwise the first item's Font value.
                    If CType(row.Cell(2).Data.Items, Object()) Is Nothing Then
                        vPotrebnePrilohy = row.Cell(2).Data.Text(0)
                    Else
                        vPotrebnePrilohy = CType(CType(row.Cell(2).Data.Items, Object())(0), PrilohyInfoKarty.Font).Value
                    End If
                ElseIf vCount = 2 Then
                    ' A two-cell row continues the current group with cells shifted left by one;
                    ' before any three-cell row the group is still empty. Example: a three-cell
                    ' row with group G followed by two two-cell rows yields three records, all
                    ' with DovodPovoleniaVynimky G.
                    If (row.Cell(0).Data.Text Is Nothing) OrElse String.IsNullOrEmpty(row.Cell(0).Data.Text(0)) Then
                        vUcelPobytu = CType(CType(row.Cell(0).Data.Items, Object())(0), PrilohyInfoKarty.Font).Value
                    Else
                        vUcelPobytu = row.Cell(0).Data.Text(0)
                    End If
                    If CType(row.Cell(1).Data.Items, Object()) Is Nothing Then
                        vPotrebnePrilohy = row.Cell(1).Data.Text(0)
                    Else
                        vPotrebnePrilohy = CType(CType(row.Cell(1).Data.Items, Object())(0), PrilohyInfoKarty.Font).Value
                    End If
                Else
                    ' preskoc hovo co ma inu strukturu
                    Continue For
                End If
                ' Each accepted row adds one record to the unit of work; nothing is written until
                ' the single commit after the loop.
                Dim vZoznamPrilohInfoKartyNew = New tZozPrilohInfoKarty3Kraj(vUnitOfWorkPaySoftKap)
                vZoznamPrilohInfoKartyNew.DovodPovoleniaVynimky = vSkupinaUcelovPobytu
                vZoznamPrilohInfoKartyNew.UcelPobytu = vUcelPobytu
                vZoznamPrilohInfoKartyNew.Prilohy = vPotrebnePrilohy
            Next
            vUnitOfWorkPaySoftKap.CommitChanges()
        End Using
        ' The reader stays open across the whole import and is closed here after the commit.
        srin.Close()
        srin.Dispose()
    End Sub
#End Region
End Class
End Namespace

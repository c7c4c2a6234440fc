' Grid panel for posting definitions with two toolbar actions. One runs a yearly carry-over from
' the previous year into the current year through RocnaEcoSunPam and then reloads the grid. The
' other fills an empty grid from an XML template in the templates directory. It matches rows by
' sequence number, resolves account codes to analytical account records, and commits the unit of
' work once after all rows. A private helper copies one record from one unit of work into another.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Customization
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports System.Xml

Imports DevExpress.XtraSplashScreen


Namespace EcoSun.Win.Pam
Public Class uPanelGridDefinicieZauctovania
    Inherits ObneDor.Fw.Win.uPanelGrid
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim lRokO As String
        Dim lRokDo As String

        ' The source year is one less than the current application year, kept as a string; for
        ' example, a Rok of 10 gives "9".
        lRokO = (CInt(oAplikaciaData.ROT.AppRok.Rok) - 1).ToString
        lRokDo = oAplikaciaData.ROT.AppRok.Rok

        If lRokO = lRokDo Then
            Fw.Win.Info.Vystraha("Rok Z a rok DO musia byť rozdielné")
            Exit Sub
        End If

        ' Each year gets its own application data context of type Pam, so the carry-over reads
        ' from one year and writes to the other.
        Dim lAppDataOd = CType(DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(oAplikaciaData, lRokO.ToInteger, eAplikaciaTyp.Pam), AplikaciaDataEcosun)
        Dim lAppDataDo = CType(DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(oAplikaciaData, lRokDo.ToInteger, eAplikaciaTyp.Pam), AplikaciaDataEcosun)

        ' The constructor takes the target context first and the source context second, then the
        ' two years as source and target.
        Dim luzav As New RocnaEcoSunPam(lAppDataDo, lAppDataOd, lRokO, lRokDo)
        luzav.SpracujRocne(RocnaUzavierkaBase.eRocnaRezim.Spracovanie)

        luzav.SpustiSqlRocne()
        ' The processor is disposed before the grid reloads, so the refresh shows the rows written
        ' by the SQL step.
        luzav.Dispose()
        RefreshGrid()

    End Sub

    ''' <summary>
    ''' Returns the copy made by CopyXPOHelper, which belongs to the target unit of work and not to
    ''' the source.
    ''' </summary>
    Private Function KopiaZaznamu(Uloha As tPamDefinicieZauctovania,
                                  lZdrojUOW As UnitOfWorkEcoSun,
                                  lCielUow As UnitOfWorkEcoSun) As tPamDefinicieZauctovania

        Dim lUloha As tPamDefinicieZauctovania

        Dim HelperCopyXPO = New CopyXPOHelper(lZdrojUOW, lCielUow)

        lUloha = HelperCopyXPO.Copy(Uloha)


        HelperCopyXPO = Nothing

        KopiaZaznamu = lUloha

    End Function

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick

        Dim lCelaCestaStrateg As String = oAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.SablonaCSV, EnumDefDir.Sablony)

        ' The template may only be loaded into a table that has no rows.
        If GridView.RowCount > 0 Then
            Fw.Win.Info.Vystraha("Načítanie vzorových údajov je možný do prázdnej tabuľky!")

            Exit Sub
        End If

        If Not My.Computer.FileSystem.FileExists(System.IO.Path.Combine(lCelaCestaStrateg, "DefiniciaZauctovaniaPam.xml")) Then
            Fw.Win.Info.Vystraha("Neexistuje súbor", System.IO.Path.Combine(lCelaCestaStrateg, "DefiniciaZauctovaniaPam.xml"))

            Exit Sub
        End If

        Fw.Win.Info.Cakaj(True, "Pracujem")

        Dim doc As New XmlDocument
        Dim uloha As tPamDefinicieZauctovania = Nothing

        Dim strPom As String = String.Empty

        doc.Load(System.IO.Path.Combine(lCelaCestaStrateg, "DefiniciaZauctovaniaPam.xml"))

        Dim ucetMD As String = String.Empty
        Dim ucetDAL As String = String.Empty

        ' Each child element is one row, and its sub-nodes are read by position: 0 sequence
        ' number, 1 employment types, 2 functions, 3 debit account, 4 credit account, 5 wage
        ' items, 6 note.
        For Each nodeVzor As System.Xml.XmlNode In doc.DocumentElement.ChildNodes


            ' Lookup by sequence number means repeated numbers in the template update the same
            ' object rather than creating duplicates.
            uloha = Me.Uow.FindObject(Of tPamDefinicieZauctovania)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamDefinicieZauctovania.PoradCislo)), nodeVzor.ChildNodes(0).InnerXml))

            If uloha Is Nothing Then
                uloha = New tPamDefinicieZauctovania(CType(Uow, UnitOfWorkEcoSun)) With {
                    .PoradCislo = CDec(nodeVzor.ChildNodes(0).InnerXml)
                }
            End If

            uloha.DruhyPracPomeru = nodeVzor.ChildNodes(1).InnerXml
            uloha.PracovneFunkcie = nodeVzor.ChildNodes(2).InnerXml

            ucetMD = nodeVzor.ChildNodes(3).InnerXml

            If Not String.IsNullOrEmpty(ucetMD) Then
                ' An empty code clears the account, and a code with no matching account also
                ' leaves it Nothing.
                uloha.UcetMD = Me.Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUcetAnalytika.Ucet)), ucetMD))
            Else
                uloha.UcetMD = Nothing
            End If

            ucetDAL = nodeVzor.ChildNodes(4).InnerXml

            If Not String.IsNullOrEmpty(ucetDAL) Then
                uloha.UcetDAL = Me.Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUcetAnalytika.Ucet)), ucetDAL))
            Else
                uloha.UcetDAL = Nothing
            End If

            uloha.MzdyPolozky = nodeVzor.ChildNodes(5).InnerXml
            uloha.Poznamka = nodeVzor.ChildNodes(6).InnerXml


            uloha.Save()

        Next

        ' All rows are committed together only after the whole file has been processed.
        Uow.CommitChanges()
        RefreshGrid()

        Fw.Win.Info.Cakaj(False, "Pracujem")
    End Sub
End Class
End Namespace

' Prints or exports selection data for one month and year, optionally narrowed by a from–to date
' range. The month and year come from the application's current period. It can produce an
' employees-by-birth-month report or an XML statistics file. The base class methods run first, and
' their results decide whether the local steps run. Tlac branches on the tree node's ParentIndex.
' The report branch builds MainCollection through PripravMainKolekciuPodlaTypu, sets the heading
' and prepares the report. The XML branch calls either ExportToXMLPam.TreximaXml2026 or the
' template-based TlacPolozkuXML. Both XML paths write into tempUserDirectory and number the file
' name when it already exists.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Text
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Pam
Public Class TlacakVyberOdDo
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Taken from the global application object when the form is created; it supplies paths, the
    ''' current user's login and the accounting period.
    ''' </summary>
    Dim AplikaciaData As AplikaciaData = CType(oAplikaciaWin, AplikaciaWin).AplikaciaData
    ''' <summary>
    ''' UTF-8 without a byte-order mark; TlacPolozkuXML passes it to the XML writer.
    ''' </summary>
    Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runtime constructor: sets the selection print type and opens the unit of work that
    ''' MainCollection and both XML exports read through.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TypTlacenia = eTypTlaceniaTlacak.Vyber
        ' Uow must exist before PripravMainKolekciuPodlaTypu or either XML export runs, since all
        ' of them use it.
        Uow = New UnitOfWorkEcoSun(CType(oAplikaciaWin, AplikaciaWin).AplikaciaData)
    End Sub

    ''' <summary>
    ''' When OdkialTlacim is zero, the base class validates. Otherwise month and year must both be
    ''' set and non-zero; the first missing one warns the user and returns False.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If OdkialTlacim = 0 Then
            Return MyBase.Validator
        End If
        If Not DataSpolFun.MaHodnotu(Me.BCalcEditMesiac.EditValue) OrElse CType(Me.BCalcEditMesiac.EditValue, Integer) = 0 Then
            Info.Vystraha("Zadajte hodnotu mesiac !")
            Return False
        End If
        If Not DataSpolFun.MaHodnotu(Me.BCalcEditRok.EditValue) OrElse CType(Me.BCalcEditRok.EditValue, Integer) = 0 Then
            Info.Vystraha("Zadajte hodnotu rok !")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' After the base prepares the parameters, the tree node name becomes the main heading only if
    ''' no heading was set.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        If String.IsNullOrEmpty(Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny) Then
            Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = Me.oTlacakTree.NodeNazov
        End If
    End Sub

    ''' <summary>
    ''' Filtering runs only when the base call succeeds and month and year are non-zero. If the base
    ''' call fails, the result is still forced to True, so callers go on.
    ''' </summary>
    Public Overrides Function PripravMainKolekciuPodlaTypu(odkial As Integer, lTypCollection As Type) As Boolean
        Dim lfiltrString As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim lfiltrOd As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim lfiltrDo As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim lfiltrout As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim lReturn As Boolean = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
        Dim aSortZam As DevExpress.Xpo.SortProperty = Nothing
        If lReturn Then
            If DataSpolFun.MaHodnotu(Me.BCalcEditMesiac.EditValue) AndAlso CType(Me.BCalcEditMesiac.EditValue, Integer) <> 0 AndAlso CType(Me.BCalcEditRok.EditValue, Integer) <> 0 Then

                ' First day of the selected period: year 2024 and month 3 give 1 March 2024, the
                ' cut-off for the Koniec test below.
                Dim aDatOd = New Date(CType(Me.BCalcEditRok.EditValue, Integer), CType(Me.BCalcEditMesiac.EditValue, Integer), 1)
                ' The primary sort is the month of the related employee's date of birth.
                Dim aSortMesiac = New DevExpress.Xpo.SortProperty(String.Format("GetMonth({0}.{1})", "Zamestnanec", "DatumNarodenia"), DevExpress.Xpo.DB.SortingDirection.Ascending)

                Select Case oTlacakTree.ParentIndex
                    Case eRPTZamestnanciPodlaNarodenia.RPT_ZamestnanciPodlaNarodenia
                        ' Only the month of each date is used. For example, Od = 15 Feb gives
                        ' GetMonth >= 2; the day and year are ignored.
                        If DataSpolFun.MaHodnotu(Me.BDateEditOd.EditValue) AndAlso CType(Me.BDateEditOd.EditValue, Date) <> Nothing Then
                            lfiltrOd = DevExpress.Data.Filtering.CriteriaOperator.Parse("GetMonth(Zamestnanec.DatumNarodenia) >= ?", CType(Me.BDateEditOd.EditValue, Date).Month)
                        End If
                        If DataSpolFun.MaHodnotu(Me.BDateEditDo.EditValue) AndAlso CType(Me.BDateEditDo.EditValue, Date) <> Nothing Then
                            lfiltrDo = DevExpress.Data.Filtering.CriteriaOperator.Parse("GetMonth(Zamestnanec.DatumNarodenia) <= ?", CType(Me.BDateEditDo.EditValue, Date).Month)
                        End If
                        ' GroupOperator.Combine drops a null operand, so a missing Od or Do date
                        ' leaves that bound out of the filter.
                        lfiltrout = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lfiltrOd, lfiltrDo)
                        ' Keeps relations with no Koniec, or with Koniec on or after the first day
                        ' of the selected month.
                        lfiltrString = DevExpress.Data.Filtering.CriteriaOperator.Parse("Koniec IS NULL Or Koniec >= ?", aDatOd)
                        lfiltrout = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lfiltrout, lfiltrString)

                        ' The day of birth is the secondary key, so entries within each month are
                        ' ordered by day.
                        aSortZam = New DevExpress.Xpo.SortProperty(String.Format("GetDay({0}.{1})", "Zamestnanec", "DatumNarodenia"), DevExpress.Xpo.DB.SortingDirection.Ascending)

                    ' For any other node lfiltrout stays Nothing, so the collection is unfiltered
                    ' and sorted only by birth month.
                    Case Else


                End Select

                ' Replaces MainCollection with a new collection over Uow, using the built filter
                ' and the month sort.
                MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, lfiltrout, {aSortMesiac})
                ' The day sort is added after the month sort, so it only breaks ties inside a
                ' month.
                If Not aSortZam Is Nothing AndAlso oTlacakTree.ParentIndex = eRPTZamestnanciPodlaNarodenia.RPT_ZamestnanciPodlaNarodenia Then
                    MainCollection.Sorting.Add(aSortZam)
                End If
            End If
        Else
            lReturn = True
        End If
        Return lReturn
    End Function

    ''' <summary>
    ''' Fills month and year from ROT.Obdobie and ROT.AppRok.Rok and disables both editors, so
    ''' Validator and the filters use the current period.
    ''' </summary>
    Private Sub TlacakVyberES_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.oTlacakParametreEcoSun.Panel Is Nothing Then

        End If
        Me.BCalcEditMesiac.EditValue = CType(Me.AplikaciaData, AplikaciaBase).ROT.Obdobie
        Me.BCalcEditMesiac.Enabled = False
        Me.BCalcEditRok.EditValue = CType(Me.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
        Me.BCalcEditRok.Enabled = False

    End Sub

    ''' <summary>
    ''' The local branches run only when the base Tlac succeeds; the result is True either way.
    ''' </summary>
    Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim nazovXml As String = String.Empty
        If MyBase.Tlac(odkial, cotlacim) Then
            Select Case oTlacakTree.ParentIndex
                Case eRPTZamestnanciPodlaNarodenia.RPT_ZamestnanciPodlaNarodenia
                    ' The collection of tPamPracovnyPomer must be built before PripravReport reads
                    ' it.
                    PripravMainKolekciuPodlaTypu(CType(odkial, Integer), GetType(tPamPracovnyPomer))
                    Dim lOd = CType(Me.BDateEditOd.EditValue, Date)
                    Dim lDo = CType(Me.BDateEditDo.EditValue, Date)
                    Dim nVyraz = String.Empty
                    ' Builds the heading suffix. Od in March and Do in June give a range ending "3
                    ' do 6". With no Do date the upper month is 12, which matches the missing
                    ' upper bound in the filter.
                    If lOd <> Nothing Then
                        nVyraz = "v mesiacoch  od " & lOd.Month.ToString
                    End If

                    If lDo <> Nothing Then
                        nVyraz = String.Format("{0} do {1}", nVyraz, lDo.Month)
                    Else
                        nVyraz = String.Format("{0} do {1}", nVyraz, 12)
                    End If
                    If String.IsNullOrEmpty(nVyraz) Then
                        Me.parentTlacakParam.objtParametreReport.NadpisHlavny = oTlacakTree.NodeNazov
                    Else
                        Me.parentTlacakParam.objtParametreReport.NadpisHlavny = String.Format("{0} -{1}", oTlacakTree.NodeNazov, nVyraz)
                    End If
                    PripravReport("RPT_ZamestnanciPodlaNarodenia", oTlacakTree.NodeNazov)
                Case eRPTISCP.ISCP_TREXIMA_XML
                    ' The base name joins the year and the two-digit period: year 2025, period 4
                    ' gives StatistikaISCP_2025_04.
                    nazovXml = "StatistikaISCP" & "_" & CType(MyBase.Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok & "_" & CType(MyBase.Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie.ToString.PadLeft(2, "0"c)
                    Dim aRokISCP = CType(MyBase.Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger
                    ' From year 2026 the file is produced by TreximaXml2026, with a wait indicator
                    ' shown around it. Earlier years use the iscp.xml and iscp.xsd template
                    ' export.
                    If aRokISCP >= 2026 Then
                        Info.Cakaj(True, "Vytváram XML ISCP 1-04")
                        VytvorISCP_XML(MyBase.Uow, nazovXml)
                        Info.Cakaj(False, "Pracujem")
                    Else
                        TlacPolozkuXML("ISCP_TREXIMA_XML", "iscp.xml", "iscp.xsd", nazovXml & ".xml", nazovXml & ".xsd", True, eRPTISCP.ISCP_TREXIMA_XML, odkial)
                    End If
            End Select
        End If
        Return True
    End Function


    ''' <summary>
    ''' Writes the XML into the user's ISCP_TREXIMA_XML folder, creating it if needed, under a name
    ''' not yet taken. The export runs only when both the Od and Do dates are set.
    ''' </summary>
    Private Sub VytvorISCP_XML(ByVal in_uow As UnitOfWorkEcoSun, ByVal in_SuborNazov As String)

        Dim tempDirectory As String = Me.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.NapovedaDir, EnumDefDir.Predvoleny)
        Me.tempUserDirectory = Me.AplikaciaData.Cesty.UsersDir("ISCP_TREXIMA_XML", False, AplikaciaData.AktualnyUzivatel.LoginMeno, "")
        Subory.AdresarKontrolaVytvor(Me.tempUserDirectory)


        Dim stopLoop As Integer = 0
        in_SuborNazov &= ".xml"
        Dim lNazovCopy = in_SuborNazov
        ' Adds a number prefix until the name is free: if X.xml exists it tries (1)X.xml, then
        ' (2)X.xml, and so on.
        While My.Computer.FileSystem.FileExists(IO.Path.Combine(Me.tempUserDirectory, lNazovCopy))
            stopLoop += 1
            lNazovCopy = "(" & stopLoop & ")" & in_SuborNazov
        End While

        If stopLoop > 0 Then
            in_SuborNazov = lNazovCopy
        End If

        Dim nameXml = IO.Path.Combine(Me.tempUserDirectory, in_SuborNazov)
        Dim lDatumOd As Date = CType(BDateEditOd.EditValue, Date)
        Dim lDatumDo As Date = CType(BDateEditDo.EditValue, Date)
        If Not String.IsNullOrEmpty(in_SuborNazov) AndAlso Not String.IsNullOrEmpty(nameXml) AndAlso lDatumOd <> Nothing AndAlso lDatumDo <> Nothing Then
            Call ExportToXMLPam.TreximaXml2026(Me.Uow, lDatumOd, lDatumDo, nameXml, Me)
        End If

    End Sub

    ''' <summary>
    ''' Template-based export: picks the data source, writes the XML file, makes sure the XSD sits
    ''' beside it, and can open the result.
    ''' </summary>
    Private Sub TlacPolozkuXML(ByVal lDirectoryName As String, ByVal lOriginalXMLName As String, ByVal lOriginalXSDName As String, ByVal lTargetXMLName As String, ByVal lTargetXSDName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)
        Dim objExportToXML = New ExportToXMLPam(Me.AplikaciaData)
        ' The parameter panel is the source only when its runtime type equals the tree's allowed
        ' grid panel type; otherwise the unit of work is used with MainCollection.
        If Not Me.oTlacakParametreEcoSun Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not Me.oTlacakTree.PovolenyGridPanel Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType Is Me.oTlacakTree.PovolenyGridPanel Then
            objExportToXML.SetSourceObject(Me.oTlacakParametreEcoSun.Panel, Me.MainCollection)
        Else
            objExportToXML.SetSourceObject(Me.Uow, Me.MainCollection)
        End If

        Dim tempDirectory As String = Me.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.NapovedaDir, EnumDefDir.Predvoleny)
        Me.tempUserDirectory = Me.AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "")
        Subory.AdresarKontrolaVytvor(Me.tempUserDirectory)

        Dim stopLoop As Integer = 0
        Dim lNazovCopy = lTargetXMLName
        While My.Computer.FileSystem.FileExists(IO.Path.Combine(Me.tempUserDirectory, lNazovCopy))
            stopLoop += 1
            lNazovCopy = "(" & stopLoop & ")" & lTargetXMLName
        End While
        If stopLoop > 0 Then
            lTargetXMLName = lNazovCopy
        End If

        ' InitializeFilesText must run first, with the free target path, the BOM-less encoding and
        ' the tree index. ReplaceAllNodes is then called with lAke and the Od/Do dates.
        objExportToXML.InitializeFilesText(IO.Path.Combine(Me.tempUserDirectory, lTargetXMLName), utf8WithoutBom, Me.oTlacakTree.Index, True)
        objExportToXML.ReplaceAllNodes(lAke, CType(Me.BDateEditOd.EditValue, Date), CType(Me.BDateEditDo.EditValue, Date))
        ' The XSD is copied from the default directory only when it is missing, so an existing
        ' copy in the user folder is kept.
        If Not My.Computer.FileSystem.FileExists(IO.Path.Combine(Me.tempUserDirectory, lTargetXSDName)) Then ' pokial neexistuje v pouzivatelskom adresari tak ho tam skopiruje z originalu.
            My.Computer.FileSystem.CopyFile(IO.Path.Combine(tempDirectory, lOriginalXSDName), IO.Path.Combine(Me.tempUserDirectory, lTargetXSDName))
        End If

        ' Reports the created path, then opens a file dialog in that folder with the new file
        ' preselected. The chosen file opens in its associated shell application.
        If lShowAfterCreate Then

            Info.Oznam("Bol vytvorený XML súbor '" & IO.Path.Combine(Me.tempUserDirectory, lTargetXMLName) & "'")
            Dim dialog As New OpenFileDialog()
            dialog.InitialDirectory = Me.tempUserDirectory
            dialog.Filter = "XML súbory (*.xml)|*.xml"
            dialog.FilterIndex = 1
            dialog.FileName = lTargetXMLName
            If dialog.ShowDialog() = DialogResult.OK Then
                Dim oSpustac As New Process()
                oSpustac.StartInfo.UseShellExecute = True
                oSpustac.StartInfo.FileName = IO.Path.Combine(Me.tempUserDirectory, dialog.FileName)
                oSpustac.Start()
                ' WaitForExit blocks this form until the opened application closes.
                oSpustac.WaitForExit()
            End If

        End If

    End Sub

End Class
End Namespace

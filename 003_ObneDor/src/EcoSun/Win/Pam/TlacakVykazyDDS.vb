' Prints the DDS payment breakdown report for one chosen DDS insurer and the current accounting
' period, and exports the same data to XML or CSV files that are saved as attachments. PoShowGroup
' binds the insurer and creator lookups once. PripravMainKolekciu then narrows MainCollection to
' tPamDDSVypocet rows of that insurer, month and year. The print paths run the base Tlac, then
' PripravMainKolekciu, then PripravReport. The export buttons call PripravMainKolekciu before
' TlacPolozkuXML or TlacPolozkuCSV. Those exporters share Uow, MainCollection and
' tempUserDirectory, so the collection must be prepared first.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports System.IO


Namespace EcoSun.Win.Pam
Public Class TlacakVykazyDDS
    Inherits TlacakEcoSun
    ''' <summary>
    ''' Taken from oAplikaciaWin when the form is created; it supplies the current period (ROT), the
    ''' signed-in user and the path helpers used for every export.
    ''' </summary>
    Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' Marks the form for master-detail printing, resolves the FormsXMLExport directory with
    ''' EnumDefDir.Vytvorit, and creates a unit of work and the PDF exporter; PoShowGroup later
    ''' replaces this Uow with a fresh one.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.TypTlacenia = eTypTlaceniaTlacak.FormMasterDetail

        tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.FormsXMLExport, EnumDefDir.Vytvorit)

        Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Me.lExportPDF = New ExportToFDFVykazy()
    End Sub

#End Region

    ''' <summary>
    ''' Adds report parameters only for parent node 2410, on top of what the base already set: the
    ''' heading, the payment due date, the period as "month / year", the place and the creation
    ''' date.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        Select Case oTlacakTree.ParentIndex
            Case 2410 'Rozpis platieb DDS
                Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Rozpis platby príspevkov a výkaz príspevkov na doplnkové dôchodkové sporenie"
                Me.oMemoryParametreRpt.otPrametreRPT.Parameter1 = CStr(BDateEditTerminUhrady.EditValue)
                Me.oMemoryParametreRpt.otPrametreRPT.Popis = String.Format("za účtovné obdobie {0} / {1}", AplikaciaData.ROT.Obdobie.ToString, AplikaciaData.ROT.appRok.rok)
                ' Parameter2 is written only when a creator is picked, so an empty lookup leaves
                ' whatever the base assigned.
                If DataSpolFun.maHodnotu(BLookUpEditVyhotovil.EditValue) Then
                    Me.oMemoryParametreRpt.otPrametreRPT.Parameter2 = CType(BLookUpEditVyhotovil.EditValue, tUzivatel).LoginMeno
                End If
                Me.oMemoryParametreRpt.otPrametreRPT.Parameter3 = CStr(BTextEditMiesto.EditValue)
                Me.oMemoryParametreRpt.otPrametreRPT.Parameter4 = CStr(BDateEditVyhotovilDna.EditValue)
        End Select
    End Sub

    ''' <summary>
    ''' A chosen insurer replaces the base collection with one filtered to that insurer and period;
    ''' with no insurer picked, the collection built by the base is kept.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim Loadnuto As Boolean = MyBase.PripravMainKolekciu(odkial)
        If Loadnuto Then
            If DataSpolFun.maHodnotu(BGridLookUpEditDDS.EditValue) Then
                Dim value As tDDS = CType(BGridLookUpEditDDS.EditValue, tDDS)
                If value IsNot Nothing Then
                    ' The three ? placeholders are bound in order to the insurer object,
                    ' ROT.Obdobie and the period year, so for period 3 the filter matches rows
                    ' with Mesiac = 3 of that year.
                    Dim Kriterium As CriteriaOperator = CriteriaOperator.Parse("PamDDS.PoistovnaDDS = ? And Mesiac = ? And Rok = ?", value, Me.AplikaciaData.ROT.Obdobie, Me.AplikaciaData.ROT.appRok.rok)
                    Me.TypCollection = GetType(ObneDor.EcoSun.Data.tPamDDSVypocet)
                    Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection, Kriterium)
                Else
                    ' The lookup reports a value that does not cast to a tDDS, so loading is
                    ' treated as failed.
                    Loadnuto = False
                End If
            End If
        Else
            Loadnuto = True
        End If
        Return Loadnuto
    End Function
    ''' <summary>
    ''' The default print group defers to the base checks; every other group only requires an
    ''' insurer, warning and stopping when none is chosen.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If OdkialTlacim = eGroupNastavenieTlace.Default Then
            Return MyBase.Validator()
        Else
            If Not DataSpolFun.maHodnotu(BGridLookUpEditDDS.EditValue) Then
                Info.Vystraha("Vyberte DDS poisťovňu !")
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' The whole setup runs only while UzInitializoval is false. The new Uow is the one shared by
    ''' the lookups, the filtered collection and the exporters.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        If Not Me.UzInitializoval Then
            MyBase.PoShowGroup()
            Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Dim XPCollectionDDS As New XPServerCollectionSourceSun(Uow, GetType(tDDS))
            BindXpoGridLookup(BGridLookUpEditDDS, tDDS.ColumnNames.Nazov, XPCollectionDDS, tDDS.ColumnNames.Nazov, New String() {tDDS.ColumnNames.Nazov}, Nothing, 0, "")
            ' When the form was opened from a panel of the allowed grid type, the insurer comes
            ' from that panel's focused row and the lookup is locked. Otherwise the user picks
            ' one.
            If oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then
                Me.BGridLookUpEditDDS.EditValue = CType(oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle), XPObjectObneDor)
                Me.BGridLookUpEditDDS.Enabled = False
            Else
                Me.BGridLookUpEditDDS.Enabled = True
            End If

            ' The creator lookup lists only the users returned by XpColPlatniUzivatelia, displayed
            ' by login name.
            BindXpoLookup(BLookUpEditVyhotovil, tUzivatel.Fields.LoginMeno.PropertyName, DataSpolFun.XpColPlatniUzivatelia(Uow, Nothing), "Vyhotovil", New String() {tUzivatel.Fields.LoginMeno.PropertyName}, Nothing, 0)
        End If
    End Sub
    ''' <summary>
    ''' Fills an XML template for node code lAke and writes it under a unique name. Templates come
    ''' from the FormsXSD default directory, and output goes to a per-insurer or per-user folder.
    ''' The file is then either opened for the user or stored as an attachment.
    ''' </summary>
    Private Sub TlacPolozkuXML(lDirectoryName As String, lOriginalXMLName As String, lOriginalXSDName As String, lTargetXMLName As String, lTargetXSDName As String, lShowAfterCreate As Boolean, lAke As Integer)
        Dim lExportToXML As New ExportToXMLPam(AplikaciaData)


        Dim JeJa As Boolean = oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel
        ' The source is the calling panel when it matches the allowed grid type, otherwise the
        ' unit of work, in both cases with MainCollection.
        If JeJa Then 'So selektovaným stavom na panely
            lExportToXML.SetSourceObject(oTlacakParametreEcoSun.Panel, Me.MainCollection)
        Else 'bez selektovaného stavu
            lExportToXML.SetSourceObject(Me.Uow, Me.MainCollection)
        End If

        ' A chosen insurer overrides the source set above, and the cast at the directory step
        ' reads its attachment folder from it.
        If Not IsNothing(BGridLookUpEditDDS.EditValue) Then
            lExportToXML.SetSourceObject(Me.Uow, BGridLookUpEditDDS.EditValue)
            lExportToXML.sourceObject = CType(BGridLookUpEditDDS.EditValue, tDDS)
        End If

        Dim lTempDirectory As String = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.FormsXSD, EnumDefDir.Vytvorit)

        tempUserDirectory = CType(lExportToXML.sourceObject, tDDS).UlozeniePriloh

        ' Without an attachment folder on the insurer, the user's own directory for lDirectoryName
        ' is used; otherwise lDirectoryName becomes a subfolder of the insurer's folder.
        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        End If
        Subory.AdresarKontrolaVytvor(tempUserDirectory, True)


        Dim xNumber As Integer = 0
        Dim lTargetXMLNamePOK As String = lTargetXMLName
        ' Prefixes a counter until the name is free: if PrispevkyDDS_ABC.xml exists, it tries
        ' "(1)PrispevkyDDS_ABC.xml", then "(2)PrispevkyDDS_ABC.xml", and so on.
        Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lTargetXMLNamePOK))
            xNumber += 1
            lTargetXMLNamePOK = "(" & xNumber & ")" & lTargetXMLName
        Loop
        If xNumber > 0 Then
            lTargetXMLName = lTargetXMLNamePOK
        End If
        lExportToXML.InitializeFiles(IO.Path.Combine(lTempDirectory, lOriginalXMLName), IO.Path.Combine(lTempDirectory, lOriginalXSDName), IO.Path.Combine(tempUserDirectory, lTargetXMLName), IO.Path.Combine(tempUserDirectory, lTargetXSDName), True)
        ' Node values are filled using the insurer and the payment number typed in
        ' BCalcEditCisloPlatby.
        lExportToXML.ReplaceAllNodes(lAke, CType(BGridLookUpEditDDS.EditValue, tOrganizacia), CInt(BCalcEditCisloPlatby.EditValue))
        ' The schema is copied only once per folder, so later exports reuse the existing XSD next
        ' to their XML.
        If Not My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lTargetXSDName)) Then
            My.Computer.FileSystem.CopyFile(IO.Path.Combine(lTempDirectory, lOriginalXSDName), IO.Path.Combine(tempUserDirectory, lTargetXSDName))
        End If

        If lShowAfterCreate Then
            Info.Oznam("Bol vytvorený XML súbor '" & IO.Path.Combine(tempUserDirectory, lTargetXMLName) & "'")

            Dim _OpenFileDialog As New OpenFileDialog
            _OpenFileDialog.InitialDirectory = tempUserDirectory
            _OpenFileDialog.Filter = "XML súbory (*.xml)|*.xml"
            _OpenFileDialog.FilterIndex = 1
            _OpenFileDialog.FileName = lTargetXMLName
            ' The picked file is opened with its shell-associated program, and the form waits
            ' until that program exits.
            If _OpenFileDialog.ShowDialog() = DialogResult.OK Then

                Dim _PsiProc As New Process
                _PsiProc.StartInfo.UseShellExecute = True
                _PsiProc.StartInfo.FileName = IO.Path.Combine(tempUserDirectory, _OpenFileDialog.FileName)
                _PsiProc.Start()
                _PsiProc.WaitForExit()

            End If
        Else
            lExportToXML.VytvorPrilohuZoSuboruXML(tempUserDirectory, lTargetXMLName, 0)
        End If
    End Sub

    ''' <summary>
    ''' Builds a three-letter insurer code from the uppercased first three characters of its name,
    ''' mapping "DOP" to "TATR". It then exports into folder DDS_&lt;code&gt;_XML as an attachment,
    ''' not shown to the user.
    ''' </summary>
    Private Sub BSimpleButtonGenerovatXML_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovatXML.Click
        If PripravMainKolekciu(eGroupNastavenieTlace.Paneltlac) Then
            If Not ObneDor.Fw.Data.DataSpolFun.maHodnotu(BGridLookUpEditDDS.EditValue) Then
                ObneDor.Fw.Win.Info.Vystraha("Vyberte DDS poisťovňu pre ktorú sa bude generovať XML súbor !")
                Return
            End If

            Dim lNazovDDS As String = CType(BGridLookUpEditDDS.EditValue, tOrganizacia).Nazov
            lNazovDDS = UCase(lNazovDDS).Substring(0, 3)
            If lNazovDDS = "DOP" Then lNazovDDS = "TATR"

            ' For code ABC and period 5, the target is "PrispevkyDDS_ABC_<year>_05.xml" with
            ' schema "PrispevkyDDS_ABC.xsd"; PadLeft keeps the month at two digits.
            TlacPolozkuXML("DDS_" & lNazovDDS & "_XML", "PrispevkyDDS.xml", "PrispevkyDDS.xsd", "PrispevkyDDS_" & lNazovDDS & "_" & CType(Uow.AplikaciaData, AplikaciaData).ROT.AppRok.Rok & "_" & CType(Uow.AplikaciaData, AplikaciaData).ROT.Obdobie.ToString.PadLeft(2, "0"c) & ".xml", "PrispevkyDDS_" & lNazovDDS & ".xsd", False, 2410)

            Info.Oznam("Vytvorený XML súbor bol uložený do príloh " & CType(BGridLookUpEditDDS.EditValue, tOrganizacia).Nazov)
        End If
    End Sub
    ''' <summary>
    ''' The report is prepared only when the base print succeeds, the collection loads and the node
    ''' is 2410.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 2410 'Rozpis platieb DDS

                        PripravReport("RPT_RozpisPlatiebDDS", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End Select
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs the same report path as Tlac but always with the panel print group and the form's
    ''' current coTlacim.
    ''' </summary>
    Private Sub BSimpleButtonRozpisPlatieb_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRozpisPlatieb.Click
        If MyBase.Tlac(eGroupNastavenieTlace.Paneltlac, Me.coTlacim) Then
            If PripravMainKolekciu(eGroupNastavenieTlace.Paneltlac) Then
                Select Case oTlacakTree.ParentIndex
                    Case 2410 'Rozpis platieb DDS

                        PripravReport("RPT_RozpisPlatiebDDS", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the contribution breakdown for the chosen insurer to a CSV file whose name starts
    ''' with the organisation's ICO followed by a day-month-year stamp. It then opens the file or
    ''' stores it as an attachment.
    ''' </summary>
    Private Sub TlacPolozkuCSV(lDirectoryName As String, lShowAfterCreate As Boolean, lAke As Integer)
        Dim lGenerovatExportToCSV As New ExportToCSVPam()


        If Me.oTlacakParametreEcoSun IsNot Nothing AndAlso Me.oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso Me.oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then
            lGenerovatExportToCSV.SetSourceObject(Me.oTlacakParametreEcoSun.Panel, Me.MainCollection)
        Else
            lGenerovatExportToCSV.SetSourceObject(Me.Uow, Me.MainCollection)
        End If
        ' The output root is looked up under "Rozpis platieb DDS", with the user's directory for
        ' lDirectoryName as fallback.
        tempUserDirectory = lGenerovatExportToCSV.FindOutputDirectory("Rozpis platieb DDS")

        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        End If
        Subory.AdresarKontrolaVytvor(tempUserDirectory, True)

        Dim lSUD As tOrganizacia = CType(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia, tOrganizacia)
        Dim lhlaviciky As String
        Dim lDennaPecatka As String = Today.Day.ToString
        lDennaPecatka = lDennaPecatka.PadLeft(2, "0"c)
        Dim lMesacnaPecatka As String = Today.Month.ToString
        lMesacnaPecatka = lMesacnaPecatka.PadLeft(2, "0"c)

        ' With ICO 12345678 on day 7 of month 3, the name is "1234567800.0703<year>00"; the last
        ' two digits are the sequence number.
        lhlaviciky = lSUD.ICO & "00." & lDennaPecatka & lMesacnaPecatka & Today.Year.ToString & "00"

        Dim xNumber As Integer = 0
        Dim lCiselnaRadaPOK As String = lhlaviciky
        ' When the name is taken, the sequence rises to 01, 02 and so on until the file does not
        ' exist.
        Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lCiselnaRadaPOK))
            xNumber += 1
            lCiselnaRadaPOK = lSUD.ICO & "00." & lDennaPecatka & lMesacnaPecatka & Today.Year.ToString & xNumber.ToString.PadLeft(2, "0"c)
        Loop
        If xNumber > 0 Then
            lhlaviciky = lCiselnaRadaPOK
        End If

        lGenerovatExportToCSV.InitializeCSV(IO.Path.Combine(tempUserDirectory, lhlaviciky), True)
        ' The identifier passed is the same stamp and sequence used after the dot in the file
        ' name, so the file name and its content carry one number.
        lGenerovatExportToCSV.NaplnRozpisPrispevkovDDS(CType(BGridLookUpEditDDS.EditValue, tDDS), lDennaPecatka & lMesacnaPecatka & Today.Year.ToString & xNumber.ToString.PadLeft(2, "0"c))

        If lShowAfterCreate Then
            Info.Oznam("Bol vytvorený CSV súbor '" & IO.Path.Combine(tempUserDirectory, lhlaviciky) & "'")

            Dim _OpenFileDialog As New OpenFileDialog
            _OpenFileDialog.InitialDirectory = tempUserDirectory
            _OpenFileDialog.FileName = lhlaviciky
            If _OpenFileDialog.ShowDialog() = DialogResult.OK Then

                Dim _PsiProc As New Process
                _PsiProc.StartInfo.UseShellExecute = True
                _PsiProc.StartInfo.FileName = IO.Path.Combine(tempUserDirectory, _OpenFileDialog.FileName)
                _PsiProc.Start()
                _PsiProc.WaitForExit()

            End If
        Else
            ' The insurer is set as the source object before the file is turned into an
            ' attachment.
            lGenerovatExportToCSV.sourceObject = CType(BGridLookUpEditDDS.EditValue, tDDS)
            lGenerovatExportToCSV.VytvorPrilohuZoSuboruCSV(tempUserDirectory, lhlaviciky, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Bound to the TXTpreTATR button. It derives the insurer code exactly like the XML export and
    ''' writes into folder DDS_&lt;code&gt;_CSV as an attachment.
    ''' </summary>
    Private Sub BSimpleButtonGenerovatCSV_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTXTpreTATR.Click
        If PripravMainKolekciu(eGroupNastavenieTlace.Paneltlac) Then
            If Not ObneDor.Fw.Data.DataSpolFun.maHodnotu(BGridLookUpEditDDS.EditValue) Then
                ObneDor.Fw.Win.Info.Vystraha("Vyberte DDS poisťovňu pre ktorú sa bude generovať CSV súbor !")
                Return
            End If

            Dim lNazovDDS As String = CType(BGridLookUpEditDDS.EditValue, tOrganizacia).Nazov
            lNazovDDS = UCase(lNazovDDS).Substring(0, 3)
            If lNazovDDS = "DOP" Then lNazovDDS = "TATR"

            TlacPolozkuCSV("DDS_" & lNazovDDS & "_CSV", False, 2410)
            Info.Oznam("Vytvorený CSV súbor bol uložený do príloh " + CType(BGridLookUpEditDDS.EditValue, tOrganizacia).Nazov)
        End If
    End Sub

End Class
End Namespace

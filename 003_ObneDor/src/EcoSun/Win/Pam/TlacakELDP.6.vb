' Builds XML report files on disk from the payroll records in MainCollection and then registers
' each written file as an attachment. Each of the four routines follows the same path. It picks an
' output directory from a tax office path, from the form's RL setting, or from the user's own
' folder, and finds a free file name there. It then has ExportToXMLPam fill the file, optionally
' lets the user open it, and finally hands the file to the attachment step. The routines share the
' class field tempUserDirectory, the unit of work Uow and the report-kind selection in
' BEnumGridLookUpEditDruhVykazu. The target file must be set, through lCielovyXMLsubor or one of
' the InitializeFiles calls, before ReplaceAllNodes writes the content.
Imports DevExpress.Pdf
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports System.Text
Imports ObneDor.Fw
Imports DevExpress.Office.History
Imports System.Xml

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

#Region "ELDP a UP/3a - Vytvorenie XML suboru"

    ''' <summary>
    ''' Writes an ELDP file through ExportToXMLPam without a separate template step: the exporter
    ''' gets only the unit of work and the target path before ReplaceAllNodes fills it.
    ''' </summary>
    Private Sub VytvorXMLCezTrieduPrehladu(ByVal lDirectoryName As String,
                                           ByVal lTargetXMLName As String,
                                           ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer)
        ' lZdrojovyObjekt below refers to this same instance, so setting uow here also applies to
        ' every later call made through lZdrojovyObjekt.
        Dim lExportXMLclass As New ExportToXMLPam(AplikaciaData)
        lExportXMLclass.uow = Uow
        Dim lZdrojovyObjekt As ExportToXMLPam
        lZdrojovyObjekt = lExportXMLclass
        Dim lDirectoryUser As String = AplikaciaData.Cesty.DefaultDir(RFtel, Cesty.eTypDefault.tdUser)

        ' tempUserDirectory is a class field, not a local. For codes other than 2281 and 2282 it
        ' keeps whatever value it already holds when this method starts. For 2281 and 2282 the
        ' code casts the first record of MainCollection to tPamMzdyVypocet, so that record must be
        ' of that type.
        Select Case lAke
            Case 2281, 2282
                'ELDP
                'Daňový úrad miesto prijatia daňového priznania - CestaNaUlozenieMesPrehl
                tempUserDirectory = (CType(MainCollection.Object(0), tPamMzdyVypocet)).PracPomer.Zamestnavatel?.DanovyUrad?.CestaNaUlozenieMesPrehl
        End Select

        ' An empty or Nothing tax office path, for example when Zamestnavatel or DanovyUrad is
        ' Nothing and the ?. chain yields Nothing, falls back to a per-user folder named
        ' lDirectoryName under the current login.
        If Not String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        Else
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        End If
        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory, True)
        Dim counter As Integer = 0
        Dim tempFileName As String = lTargetXMLName
        ' Makes the file name unique by adding a counter in front of the name, not behind it. If
        ' "ELDP.xml" and "(1)ELDP.xml" both exist, the loop stops at counter 2 and the name
        ' becomes "(2)ELDP.xml".
        Do While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, tempFileName))
            counter += 1
            tempFileName = "(" & counter & ")" & lTargetXMLName
        Loop
        If counter > 0 Then
            lTargetXMLName = tempFileName
        End If

        ' From here on lTargetXMLName holds the full rooted path, while tempFileName still holds
        ' the bare name.
        lTargetXMLName = Path.Combine(tempUserDirectory, tempFileName)
        lZdrojovyObjekt.lCielovyXMLsubor = lTargetXMLName
        ' IIf evaluates both branches and returns Object. A kumulativny report kind selects
        ' tdMzdPrehlUrad; any other selection selects tdPrehladPlatieb.
        lZdrojovyObjekt.ReplaceAllNodes(lAke, IIf(BEnumGridLookUpEditDruhVykazu.EditValue.Equals(eDruhPrehladu.dpKumulativny), eTypDatumkuELDP.tdMzdPrehlUrad, eTypDatumkuELDP.tdPrehladPlatieb), Nothing, Me)

        If lShowAfterCreate Then
            ' lTargetXMLName is already rooted, so Path.Combine returns it unchanged and the
            ' message shows the plain full path.
            Info.Oznam("Bol vytvorený XML súbor '" & Path.Combine(tempUserDirectory, lTargetXMLName) & "'")
            Dim lOpenFileDialog As New Windows.Forms.OpenFileDialog
            With lOpenFileDialog
                .InitialDirectory = tempUserDirectory
                .Filter = "XML súbory (*.xml)|*.xml"
                .FilterIndex = 1
                .FileName = lTargetXMLName
                ' On OK, the file the user picked is opened with its associated program. .FileName
                ' is then a full path, so the Combine again yields it unchanged.
                If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
                    Dim lProces As New Process
                    lProces.StartInfo.UseShellExecute = True
                    lProces.StartInfo.FileName = Path.Combine(tempUserDirectory, .FileName)
                    lProces.Start()
                    ' WaitForExit blocks this UI thread until the started program closes.
                    lProces.WaitForExit()
                End If
            End With
            lOpenFileDialog.Dispose()
        End If

        ' The attachment is created only if the file really exists and the own organization has a
        ' tax office; otherwise the file stays on disk with no attachment.
        Dim vysledniecko As String = Path.Combine(tempUserDirectory, tempFileName)
        If IO.File.Exists(vysledniecko) AndAlso Uow.VlastnaOrganizacia.DanovyUrad IsNot Nothing Then
            Dim fi = New IO.FileInfo(vysledniecko)
            lZdrojovyObjekt.VytvorPrilohuZFileInfo(Uow, fi, GetType(tDanovyUrad), Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Writes the XML as text, with no template files, encoded as UTF-8. It then strips empty
    ''' namespace declarations from the result before attaching the file.
    ''' </summary>
    Private Sub TlacPolozkuXMLText(ByVal lDirectoryName As String, ByVal lTargetXMLName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer)
        Dim lExportXMLclass As New ExportToXMLPam(AplikaciaData)

        ' The export reads from the parameter panel only when that panel's exact type matches the
        ' grid panel allowed by the tree; otherwise it reads from the unit of work. The AndAlso
        ' chain stops before any member of a Nothing object is read.
        If oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso
           oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            lExportXMLclass.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            lExportXMLclass.SetSourceObject(Uow, MainCollection)
        End If

        'ELDP
        Dim lDirectoryUser As String = AplikaciaData.Cesty.DefaultDir(RFtel, Cesty.eTypDefault.tdUser)

        ' Picks the base directory by code: 2281 and 2282 use the employer's tax office path from
        ' the first record, 304 uses the global own organization's tax office path, and any other
        ' code uses the exporter's RL output directory.
        Select Case lAke
            Case 2281, 2282 'prístup iba k ELDP
                'Daňový úrad miesto prijatia daňového priznania - CestaNaUlozenieMesPrehl
                tempUserDirectory = (CType(MainCollection.Object(0), tPamMzdyVypocet)).PracPomer.Zamestnavatel?.DanovyUrad?.CestaNaUlozenieMesPrehl

            ' The cast requires AplikaciaData to be an AplikaciaDataEcosun at run time.
            Case 304
                tempUserDirectory = (CType(AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad?.CestaNaUlozenieMesPrehl

            Case Else
                'Cesta na výstupný XML súbor sa berie z formulára - TAB RL
                tempUserDirectory = lExportXMLclass.FindOutputDirectory("RL")
        End Select

        If Not String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        Else
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        End If
        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory, True)
        Dim counter As Integer = 0
        Dim tempFileName As String = lTargetXMLName
        Do While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, tempFileName))
            counter += 1
            tempFileName = "(" & counter & ")" & lTargetXMLName
        Loop
        If counter > 0 Then
            lTargetXMLName = tempFileName
        End If

        lTargetXMLName = Path.Combine(tempUserDirectory, tempFileName)
        ' The target file is prepared with its full path and UTF-8 before any content is written,
        ' and ReplaceAllNodes below relies on it.
        lExportXMLclass.InitializeFilesText(lTargetXMLName, Encoding.UTF8, lAke, True)
        ' 1301 passes Nothing instead of Me as the last argument. 304 chooses hlasenie when that
        ' kind is selected and vykazPoistnychDavok otherwise. All other codes use the ELDP
        ' date-type choice.
        If lAke = 1301 Then
            lExportXMLclass.ReplaceAllNodes(lAke, eAudiovysielanieVlastny.audiovysielanie, Nothing, Nothing)
        ElseIf lAke = 304 Then
            lExportXMLclass.ReplaceAllNodes(lAke, IIf(BEnumGridLookUpEditDruhVykazu.EditValue.Equals(eDruhHlasenia.hlasenie), eDruhHlasenia.hlasenie, eDruhHlasenia.vykazPoistnychDavok), Nothing, Me)
        Else
            lExportXMLclass.ReplaceAllNodes(lAke, IIf(BEnumGridLookUpEditDruhVykazu.EditValue.Equals(eDruhPrehladu.dpKumulativny), eTypDatumkuELDP.tdMzdPrehlUrad, eTypDatumkuELDP.tdPrehladPlatieb), Nothing, Me)
        End If

        ' The file is read back as plain text. Because lTargetXMLName is rooted, the Combine with
        ' the AddBs directory resolves to that same path.
        Dim tempString As String = My.Computer.FileSystem.ReadAllText(Path.Combine(Retazce.AddBs(tempUserDirectory), lTargetXMLName))
        ' Removes every literal xmlns="" by plain string replacement, not by parsing the XML, so
        ' any occurrence of that exact text in the file is dropped.
        tempString = tempString.Replace("xmlns=""""", String.Empty)
        My.Computer.FileSystem.WriteAllText(Path.Combine(tempUserDirectory, lTargetXMLName), tempString, False)

        If lShowAfterCreate Then
            Info.Oznam("Bol vytvorený XML súbor '" & Path.Combine(tempUserDirectory, lTargetXMLName) & "'")
            Dim lOpenFileDialog As New Windows.Forms.OpenFileDialog
            With lOpenFileDialog
                .InitialDirectory = tempUserDirectory
                .Filter = "XML súbory (*.xml)|*.xml"
                .FilterIndex = 1
                .FileName = lTargetXMLName
                If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
                    Dim lProces As New Process
                    lProces.StartInfo.UseShellExecute = True
                    lProces.StartInfo.FileName = Path.Combine(tempUserDirectory, .FileName)
                    lProces.Start()
                    lProces.WaitForExit()
                End If
            End With
            lOpenFileDialog.Dispose()
        End If
        ' Receives the directory and the bare unique name, not the rooted path.
        lExportXMLclass.VytvorPrilohuZoSuboruXML(tempUserDirectory, tempFileName, lAke)
    End Sub

    ''' <summary>
    ''' Builds the target from a template XML and XSD found in the user default directory. Only code
    ''' 1301 then rewrites nodes; for every other code the output is whatever InitializeFiles
    ''' produces.
    ''' </summary>
    Private Sub TlacPolozkuXMLSerialize(ByVal lDirectoryName As String, ByVal lOriginalXMLName As String, ByVal lOriginalXSDName As String, ByVal lTargetXMLName As String, ByVal lTargetXSDName As String,
                       ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)
        Dim lExportXMLclass As New ExportToXMLPam(AplikaciaData)

        If oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso
           oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            lExportXMLclass.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            lExportXMLclass.SetSourceObject(Uow, MainCollection)
        End If

        'ELDP
        Dim lDirectoryUser As String = AplikaciaData.Cesty.DefaultDir(RFtel, Cesty.eTypDefault.tdUser)

        'Daňový úrad miesto prijatia daňového priznania - CestaNaUlozenieMesPrehl
        If lAke = 2281 Or lAke = 2282 Then
            tempUserDirectory = (CType(MainCollection.Object(0), tPamMzdyVypocet)).PracPomer.Zamestnavatel?.DanovyUrad?.CestaNaUlozenieMesPrehl
        ElseIf lAke = 304 Then
            tempUserDirectory = (CType(AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad?.CestaNaUlozenieMesPrehl
        Else
            'Cesta na výstupný XML súbor sa berie z formulára - TAB RL
            tempUserDirectory = lExportXMLclass.FindOutputDirectory("RL")
        End If

        If Not String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        Else
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        End If
        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory, True)
        Dim counter As Integer = 0
        Dim tempFileName As String = lTargetXMLName
        Do While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, tempFileName))
            counter += 1
            tempFileName = "(" & counter & ")" & lTargetXMLName
        Loop
        If counter > 0 Then
            lTargetXMLName = tempFileName
        End If

        ' The source template XML and XSD come from lDirectoryUser, and the targets go to the
        ' chosen output directory. The target XSD name does not get the counter prefix that the
        ' XML name gets.
        lExportXMLclass.InitializeFiles(Path.Combine(lDirectoryUser, lOriginalXMLName),
                                             Path.Combine(lDirectoryUser, lOriginalXSDName),
                                             Path.Combine(tempUserDirectory, lTargetXMLName),
                                            Path.Combine(tempUserDirectory, lTargetXSDName), True)
        If lAke = 1301 Then
            lExportXMLclass.ReplaceAllNodes(lAke, eAudiovysielanieVlastny.audiovysielanie, Nothing, Nothing)
        End If

        If lShowAfterCreate Then
            ' Here lTargetXMLName is still a bare name, so Combine builds the full path shown to
            ' the user.
            Info.Oznam("Bol vytvorený XML súbor '" & Path.Combine(tempUserDirectory, lTargetXMLName) & "'")
            Dim lOpenFileDialog As New Windows.Forms.OpenFileDialog
            With lOpenFileDialog
                .InitialDirectory = tempUserDirectory
                .Filter = "XML súbory (*.xml)|*.xml"
                .FilterIndex = 1
                .FileName = lTargetXMLName
                If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
                    Dim lProces As New Process
                    lProces.StartInfo.UseShellExecute = True
                    lProces.StartInfo.FileName = Path.Combine(tempUserDirectory, .FileName)
                    lProces.Start()
                    lProces.WaitForExit()
                End If
            End With
            lOpenFileDialog.Dispose()
        End If
        ' lTargetXMLName already holds the prefixed unique name, because the counter check above
        ' copied tempFileName into it.
        lExportXMLclass.VytvorPrilohuZoSuboruXML(tempUserDirectory, lTargetXMLName, lAke)

    End Sub

    ''' <summary>
    ''' Same directory and naming logic as the serialize variant, but every code gets its nodes
    ''' rewritten. It also makes sure the XSD sits next to the output and cleans the namespaces for
    ''' every code except 1301.
    ''' </summary>
    Private Sub TlacPolozkuXML(ByVal lDirectoryName As String, ByVal lOriginalXMLName As String, ByVal lOriginalXSDName As String, ByVal lTargetXMLName As String, ByVal lTargetXSDName As String,
                       ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)
        Dim lExportXMLclass As New ExportToXMLPam(AplikaciaData)

        If oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso
           oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            lExportXMLclass.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            lExportXMLclass.SetSourceObject(Uow, MainCollection)
        End If

        'ELDP
        Dim lDirectoryUser As String = AplikaciaData.Cesty.DefaultDir(RFtel, Cesty.eTypDefault.tdUser)

        'Daňový úrad miesto prijatia daňového priznania - CestaNaUlozenieMesPrehl
        If lAke = 2281 Or lAke = 2282 Then
            tempUserDirectory = (CType(MainCollection.Object(0), tPamMzdyVypocet)).PracPomer.Zamestnavatel?.DanovyUrad?.CestaNaUlozenieMesPrehl
        ElseIf lAke = 304 Then
            tempUserDirectory = (CType(AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VlastnaOrganizacia.DanovyUrad?.CestaNaUlozenieMesPrehl
        Else
            'Cesta na výstupný XML súbor sa berie z formulára - TAB RL
            tempUserDirectory = lExportXMLclass.FindOutputDirectory("RL")
        End If

        If Not String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        Else
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        End If
        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory, True)
        Dim counter As Integer = 0
        Dim tempFileName As String = lTargetXMLName
        Do While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, tempFileName))
            counter += 1
            tempFileName = "(" & counter & ")" & lTargetXMLName
        Loop
        If counter > 0 Then
            lTargetXMLName = tempFileName
        End If

        ' For 1301 no template files are initialized; the exporter receives only the target path
        ' and writes the whole file through ReplaceAllNodes with this form passed in.
        If lAke = 1301 Then
            lExportXMLclass.lCielovyXMLsubor = Path.Combine(tempUserDirectory, lTargetXMLName)
            lExportXMLclass.ReplaceAllNodes(lAke, eAudiovysielanieVlastny.audiovysielanie, Nothing, Me)
        Else
            lExportXMLclass.InitializeFiles(Path.Combine(lDirectoryUser, lOriginalXMLName),
                                             Path.Combine(lDirectoryUser, lOriginalXSDName),
                                             Path.Combine(tempUserDirectory, lTargetXMLName),
                                            Path.Combine(tempUserDirectory, lTargetXSDName), True)
            ' Uses the same report-kind choice as the text variant: 304 chooses between hlasenie
            ' and vykazPoistnychDavok, and the other codes choose the ELDP date type.
            If lAke = 304 Then
                lExportXMLclass.ReplaceAllNodes(lAke, IIf(BEnumGridLookUpEditDruhVykazu.EditValue.Equals(eDruhHlasenia.hlasenie), eDruhHlasenia.hlasenie, eDruhHlasenia.vykazPoistnychDavok), Nothing, Me)
            Else
                lExportXMLclass.ReplaceAllNodes(lAke, IIf(BEnumGridLookUpEditDruhVykazu.EditValue.Equals(eDruhPrehladu.dpKumulativny), eTypDatumkuELDP.tdMzdPrehlUrad, eTypDatumkuELDP.tdPrehladPlatieb), Nothing, Me)
            End If
        End If


        ' The XSD is copied from the user default directory only when no file of that name is in
        ' the output directory yet. Several prefixed XML files in one folder therefore share one
        ' XSD.
        If Not My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetXSDName)) Then
            My.Computer.FileSystem.CopyFile(Path.Combine(lDirectoryUser, lOriginalXSDName), Path.Combine(tempUserDirectory, lTargetXSDName))
        End If

        ' The 1301 output is left as ReplaceAllNodes wrote it. Other codes get the literal
        ' xmlns="" text removed and the file rewritten in place.
        If lAke <> 1301 Then
            Dim tempString As String = My.Computer.FileSystem.ReadAllText(Path.Combine(tempUserDirectory, lTargetXMLName))
            tempString = tempString.Replace("xmlns=""""", String.Empty)
            My.Computer.FileSystem.WriteAllText(Path.Combine(tempUserDirectory, lTargetXMLName), tempString, False)
        End If

        If lShowAfterCreate Then
            Info.Oznam("Bol vytvorený XML súbor '" & Path.Combine(tempUserDirectory, lTargetXMLName) & "'")
            Dim lOpenFileDialog As New Windows.Forms.OpenFileDialog
            With lOpenFileDialog
                .InitialDirectory = tempUserDirectory
                .Filter = "XML súbory (*.xml)|*.xml"
                .FilterIndex = 1
                .FileName = lTargetXMLName
                If (.ShowDialog = Windows.Forms.DialogResult.OK) Then
                    Dim lProces As New Process
                    lProces.StartInfo.UseShellExecute = True
                    lProces.StartInfo.FileName = Path.Combine(tempUserDirectory, .FileName)
                    lProces.Start()
                    lProces.WaitForExit()
                End If
            End With
            lOpenFileDialog.Dispose()
        End If
        ' Called after the optional viewer has closed, because WaitForExit above holds execution
        ' until then.
        lExportXMLclass.VytvorPrilohuZoSuboruXML(tempUserDirectory, lTargetXMLName, lAke)
    End Sub

#End Region


End Class
End Namespace

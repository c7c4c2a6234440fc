' Lets the user choose a target folder and builds an XML report file through ExportToXMLPam.
' Checking BCheckEditTlacNaZiadost shows the folder field, and its button fills
' BButtonEditCielovyPriecinok with the chosen path. TlacPolozkuXMLText picks the data source,
' looks up the insurer record and resolves the output folder from the report code. It then picks
' an unused file name, writes the XML, removes empty namespace attributes and can open the result.
' The tempUserDirectory field carries the resolved folder between these steps.
Imports System.Drawing.Printing
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Gx
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

Partial Public Class TlacakPrehladyPam
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Runs on the edit's button click. It starts the folder dialog in the user directory and puts
    ''' the chosen path into the edit, which TlacPolozkuXMLText reads for code 53.
    ''' </summary>
    Private Sub BButtonEditCielovyPriecinok_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditCielovyPriecinok.ButtonClick
        AdresarDialog.RootFolder = Environment.SpecialFolder.MyComputer
        AdresarDialog.SelectedPath = AplikaciaData.Cesty.UserDir("")
        AdresarDialog.Description = "Priečinok pre uloženie výkazu"

        ' Creates the start folder if it is missing. If creation fails, Zakaz reports it and the
        ' dialog still opens.
        If Not My.Computer.FileSystem.DirectoryExists(AdresarDialog.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(AdresarDialog.SelectedPath)
            Catch ex As Exception
                Zakaz("Nie je možné vytvoriť priečinok: """ & AdresarDialog.SelectedPath & """!")
            End Try
        End If

        If AdresarDialog.ShowDialog = DialogResult.OK Then
            BButtonEditCielovyPriecinok.EditValue = AdresarDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Shows the target folder field only while on-demand printing is checked. Unchecking hides the
    ''' field but leaves its value in place.
    ''' </summary>
    Private Sub BCheckEditTlacNaZiadost_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacNaZiadost.CheckedChanged
        If BCheckEditTlacNaZiadost.Checked = True Then
            lciCielovyPriecinok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciCielovyPriecinok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub TlacPolozkuXMLText(lDirectoryName As String, lTargetXMLName As String, lShowAfterCreate As Boolean, lAke As Integer)
        Dim lExportToXMLPam = New ExportToXMLPam(AplikaciaData)

        ' The export reads from the parameter panel only when the panel's runtime type is exactly
        ' the tree's allowed grid panel type. Otherwise it reads from the unit of work.
        If oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType() Is oTlacakTree.PovolenyGridPanel Then
            lExportToXMLPam.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            lExportToXMLPam.SetSourceObject(Uow, MainCollection)
        End If

        ' Looks up the insurer whose Nazov equals the fixed name. If no such record exists, the
        ' method returns before creating any file.
        Dim lSocialnaPoistovna = Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))

        If lSocialnaPoistovna Is Nothing Then
            Return
        End If

        lExportToXMLPam.SocialnaPoistovna = lSocialnaPoistovna

        Dim lDefaultDir As String = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Express, EnumDefDir.ScanSource)
        'Stoci na tvrdy dir, ak sme v expresne, lebo inak nemam ako vediet o ktoru Agendu ide a teda softver pam by mal definovat predvolenu cestu do adresara =DirScan= a cesty si nastavit napriamo v QR

        Dim lText As String
        ' Code 53 prefers the folder the user entered and falls back to the insurer's
        ' UlozenieVykazov. The monthly codes take the path from the first record's employer's tax
        ' office, and a missing employer or office gives Nothing. Any other code leaves
        ' tempUserDirectory as it was.
        Select Case lAke
            Case 53
                If Not String.IsNullOrEmpty(Convert.ToString(BButtonEditCielovyPriecinok.EditValue)) Then
                    tempUserDirectory = Convert.ToString(BButtonEditCielovyPriecinok.EditValue)
                Else
                    oTlacakgrid.CaptionGrid = "Vykaz o subore poistencov C531 (0581 4)"
                    tempUserDirectory = lSocialnaPoistovna.UlozenieVykazov
                End If
            Case 2410, 2411, 2412, 2411, 2281, 2238
                oTlacakgrid.CaptionGrid = "Mesacny pracovny prehlad"
                tempUserDirectory = CType(MainCollection.Object(0), tPamMzdyVypocet).PracPomer.Zamestnavatel?.DanovyUrad?.CestaNaUlozenieMesPrehl
            Case Else

        End Select

        ' An empty base falls back to the current user's directory for lDirectoryName. Otherwise
        ' lDirectoryName becomes a subfolder of the base, and that folder is then created if
        ' needed.
        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        Subory.AdresarKontrolaVytvor(tempUserDirectory, True)

        ' Adds a counter prefix until the name is free. If report.xml and (1)report.xml already
        ' exist, the file becomes (2)report.xml.
        Dim pocetoh = 0
        Dim lTargetXMLNameSurcharged = lTargetXMLName
        While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetXMLNameSurcharged))
            pocetoh += 1
            lTargetXMLNameSurcharged = "(" & pocetoh & ")" & lTargetXMLName
        End While
        If pocetoh > 0 Then lTargetXMLName = lTargetXMLNameSurcharged

        lTargetXMLName = Path.Combine(tempUserDirectory, lTargetXMLNameSurcharged)
        lExportToXMLPam.InitializeFilesText(lTargetXMLName, System.Text.Encoding.UTF8, lAke, True)

        Dim label = CheckEditPKsoboStrom.Tag
        ' For code 2411, the Tag of CheckEditPKsoboStrom picks the node builder. Nothing or 1 uses
        ' ReplaceAllNodes, and any other value uses ReplaceAllNodes2.
        If lAke = 2411 Then
            If label Is Nothing Or label = 1 Then lExportToXMLPam.ReplaceAllNodes(lAke, 1, Nothing, Nothing) Else lExportToXMLPam.ReplaceAllNodes2(lAke, 1, Nothing, Nothing)
        Else
            lExportToXMLPam.ReplaceAllNodes(lAke, 1, Nothing, Nothing)
        End If

        ' Rewrites the generated file in place, removing each empty default-namespace attribute
        ' xmlns="" that the node replacement left behind.
        lText = My.Computer.FileSystem.ReadAllText(Path.Combine(tempUserDirectory, lTargetXMLName))
        lText = lText.Replace("xmlns=""""", String.Empty)
        My.Computer.FileSystem.WriteAllText(Path.Combine(tempUserDirectory, lTargetXMLName), lText, False)

        ' When requested, shows the file path and then a file dialog. The selected file opens in
        ' its associated program, and the method waits until that process exits.
        If lShowAfterCreate = True Then
            Oznam("Bol vytvorený XML súbor '" & Path.Combine(tempUserDirectory, lTargetXMLName) & "'")

            Dim lOpenFileDialog As New OpenFileDialog() With {
                .InitialDirectory = tempUserDirectory,
                .Filter = "XML súbory (*.xml)|*.xml",
                .FilterIndex = 1,
                .FileName = lTargetXMLName
            }

            If lOpenFileDialog.ShowDialog() = DialogResult.OK Then
                Dim lProcess As New Process()
                With lProcess
                    .StartInfo.UseShellExecute = True
                    .StartInfo.FileName = Path.Combine(tempUserDirectory, lOpenFileDialog.FileName)
                    .Start()
                    .WaitForExit()
                End With
            End If
            lOpenFileDialog.Dispose()
        End If
    End Sub
End Class
End Namespace

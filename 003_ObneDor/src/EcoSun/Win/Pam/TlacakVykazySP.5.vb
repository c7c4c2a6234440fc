' Builds the social-insurance report exports for the print dialog as XML files in a per-report
' folder, then turns each written file into an attachment. Each export method follows the same
' path. It chooses the data source, either the parameter grid panel or the unit of work, with
' MainCollection. It resolves the output folder into the shared field tempUserDirectory and picks
' a file name. It calls ExportToXMLPam to fill the XML, and may open the file. It then re-points
' sourceObject at the insurer before VytvorPrilohuZoSuboruXML. Failures are reported to the caller
' through the Nepokracuj and noRecord flags. The remaining handlers refresh the form's insurance
' values and the report attachments.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakVykazySP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Writes the report through the text-based export, so no template is loaded. From year 2026
    ''' on, the method only records the target path on the exporter: nothing is written, shown or
    ''' attached, because both year-gated blocks are skipped.
    ''' </summary>
    Private Sub TlacPolozkuXMLText(lDirectoryName As String, lTargetXMLName As String, lShowAfterCreate As Boolean, lAke As Integer, lOdkialTlacim As Integer)

        Dim lSocPoist As tSocPoistovna = Nothing
        lSocPoist = CType(BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)

        Dim lExportToXML As New ExportToXMLPam(Me.AplikaciaData)
        ' The panel becomes the source only if the parameter panel and the tree node's allowed
        ' panel type both exist and the panel's runtime type is exactly that type; Is compares
        ' Type identity, so a derived panel type falls back to the unit of work.
        If oTlacakParametreEcoSun?.Panel IsNot Nothing AndAlso Me.oTlacakTree.PovolenyGridPanel IsNot Nothing Then
            If oTlacakParametreEcoSun.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel Then
                lExportToXML.SetSourceObject(oTlacakParametreEcoSun.Panel, CType(Me.MainCollection, XPCollectionSun))
            Else
                lExportToXML.SetSourceObject(CType(Me.Uow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun))
            End If
        Else
            lExportToXML.SetSourceObject(CType(Me.Uow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun))
        End If

        Dim path = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Tlac, EnumDefDir.Vzor)

        ' An empty result means no configured "Výkaz" folder, so the per-user folder for the
        ' current login is used instead; otherwise lDirectoryName becomes a subfolder of the
        ' configured one.
        tempUserDirectory = lExportToXML.FindOutputDirectory("Výkaz")

        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = IO.Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        ' If the folder cannot be found or created, the caller is told to stop via Nepokracuj and
        ' nothing is written.
        If Not Subory.AdresarKontrolaVytvor(tempUserDirectory, True) Then
            Info.Vystraha({"Chýba cieľový adresár pre uloženie súboru!", tempUserDirectory})
            Me.Nepokracuj = True
            Exit Sub
        End If

        ' Existing files are never overwritten: a counter prefix is added until the name is free.
        ' For example, if "vykaz.xml" and "(1)vykaz.xml" both exist, the loop ends at i = 2 and
        ' the file becomes "(2)vykaz.xml".
        Dim i As Integer = 0
        Dim lPomocnyNazovXMLsuboru As String = lTargetXMLName
        Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lPomocnyNazovXMLsuboru))
            i += 1
            lPomocnyNazovXMLsuboru = "(" & CStr(i) & ")" & lTargetXMLName
        Loop

        If i > 0 Then lTargetXMLName = lPomocnyNazovXMLsuboru

        ' The year of the application's current period decides the format. For 2025 the file is
        ' produced here with UTF-8 encoding and the node index of the tree; for 2026 and later
        ' only the target path is stored.
        If Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger() < 2026 Then

            lExportToXML.InitializeFilesText(IO.Path.Combine(tempUserDirectory, lTargetXMLName), System.Text.Encoding.UTF8, Me.oTlacakTree.Index, False)
            lExportToXML.ReplaceAllNodes(lAke, CType(ComboBoxCharakterDavky.EditValue, Integer), Nothing, Nothing)

        Else
            ' From 2026 the path is only stored on the exporter; this method writes nothing to it.
            lExportToXML.lCielovyXMLsubor = IO.Path.Combine(tempUserDirectory, lTargetXMLName)
        End If


        ' Viewing, namespace cleanup and attachment creation all run only for years before 2026,
        ' matching the branch that actually wrote the file.
        If Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger() < 2026 Then

            If lShowAfterCreate Then
                Info.Oznam("Bol vytvorený XML súbor '" & IO.Path.Combine(tempUserDirectory, lTargetXMLName) & "'")

                ' The dialog opens on the new file so the user can confirm it or pick another XML
                ' in the same folder; the chosen file is then opened by the shell's default
                ' program.
                Dim Dialog As New OpenFileDialog
                Dialog.InitialDirectory = tempUserDirectory
                Dialog.Filter = "XML súbory (*.xml)|*.xml"
                Dialog.FilterIndex = 1
                Dialog.FileName = lTargetXMLName

                If Dialog.ShowDialog() = DialogResult.OK Then
                    Dim Proces As New Process

                    Proces.StartInfo.UseShellExecute = True
                    Proces.StartInfo.FileName = IO.Path.Combine(tempUserDirectory, Dialog.FileName)
                    Proces.Start()

                    ' WaitForExit blocks the form until the opened program exits, so the
                    ' attachment steps below run only after the user has finished viewing.
                    Proces.WaitForExit()
                End If
            End If

            ' With no insurer chosen in the lookup, the record named "Sociálna poisťovňa" is used
            ' as the default owner for the attachment.
            If lSocPoist Is Nothing Then lSocPoist = Me.Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
            lExportToXML.sourceObject = lSocPoist
            If My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lTargetXMLName)) Then
                Dim lPomXML As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(tempUserDirectory, lTargetXMLName))
                ' Removes every literal empty namespace declaration xmlns="" from the saved text,
                ' rewriting the file in place before it is attached.
                lPomXML = lPomXML.Replace("xmlns=""""", String.Empty)
                My.Computer.FileSystem.WriteAllText(IO.Path.Combine(tempUserDirectory, lTargetXMLName), lPomXML, False)
            End If

            ' The last argument is passed as 0 in all three export methods.
            lExportToXML.VytvorPrilohuZoSuboruXML(tempUserDirectory, lTargetXMLName, 0)
        End If
    End Sub

    ''' <summary>
    ''' Class-based variant: the exporter gets the target path, the insurer, and the current month
    ''' and year before ReplaceAllNodes fills it. Unlike the text variant, the file is built and can
    ''' be shown for every year. Only the attachment step is limited to years before 2026.
    ''' </summary>
    Private Sub TlacPolozkuXMLTrieda(lDirectoryName As String, lTargetXMLName As String, lShowAfterCreate As Boolean, lAke As Integer, lOdkialTlacim As Integer)

        Dim lSocPoist As tSocPoistovna = Nothing
        lSocPoist = CType(BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)

        Dim lExportToXML As New ExportToXMLPam(Me.AplikaciaData)
        If oTlacakParametreEcoSun?.Panel IsNot Nothing AndAlso Me.oTlacakTree.PovolenyGridPanel IsNot Nothing Then
            If oTlacakParametreEcoSun.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel Then
                lExportToXML.SetSourceObject(oTlacakParametreEcoSun.Panel, CType(Me.MainCollection, XPCollectionSun))
            Else
                lExportToXML.SetSourceObject(CType(Me.Uow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun))
            End If
        Else
            lExportToXML.SetSourceObject(CType(Me.Uow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun))
        End If

        Dim path = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Tlac, EnumDefDir.Vzor)

        tempUserDirectory = lExportToXML.FindOutputDirectory("Výkaz")

        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = IO.Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        If Not Subory.AdresarKontrolaVytvor(tempUserDirectory, True) Then
            Info.Vystraha({"Chýba cieľový adresár pre uloženie súboru!", tempUserDirectory})
            Me.Nepokracuj = True
            Exit Sub
        End If

        Dim i As Integer = 0
        Dim lPomocnyNazovXMLsuboru As String = lTargetXMLName
        Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lPomocnyNazovXMLsuboru))
            i += 1
            lPomocnyNazovXMLsuboru = "(" & CStr(i) & ")" & lTargetXMLName
        Loop

        If i > 0 Then lTargetXMLName = lPomocnyNazovXMLsuboru

        ' These four properties must be set before ReplaceAllNodes, which runs with no sort
        ' collection and no form reference.
        lExportToXML.lCielovyXMLsubor = IO.Path.Combine(tempUserDirectory, lTargetXMLName)
        lExportToXML.sourceObject = lSocPoist
        lExportToXML.lAktualnyMesiac = Uow.AplikaciaData.ROT.Obdobie.ToString()
        lExportToXML.lAktualnyRok = Uow.AplikaciaData.ROT.AppRok.Rok
        ' The batch character chosen in the combo box is passed as an integer code.
        lExportToXML.ReplaceAllNodes(lAke, CType(ComboBoxCharakterDavky.EditValue, Integer), Nothing, Nothing)

        If lShowAfterCreate Then
            Info.Oznam("Bol vytvorený XML súbor '" & IO.Path.Combine(tempUserDirectory, lTargetXMLName) & "'")

            Dim Dialog As New OpenFileDialog
            Dialog.InitialDirectory = tempUserDirectory
            Dialog.Filter = "XML súbory (*.xml)|*.xml"
            Dialog.FilterIndex = 1
            Dialog.FileName = lTargetXMLName

            If Dialog.ShowDialog() = DialogResult.OK Then
                Dim Proces As New Process

                Proces.StartInfo.UseShellExecute = True
                Proces.StartInfo.FileName = IO.Path.Combine(tempUserDirectory, Dialog.FileName)
                Proces.Start()

                Proces.WaitForExit()
            End If
        End If

        ' Only before 2026 is the file stored as an attachment; the insurer looked up here is not
        ' assigned to sourceObject, which still holds the lookup value set above.
        If Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger() < 2026 Then

            If lSocPoist Is Nothing Then lSocPoist = Me.Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))

            lExportToXML.VytvorPrilohuZoSuboruXML(tempUserDirectory, lTargetXMLName, 0)
        End If

    End Sub


    ''' <summary>
    ''' Template-based export: the XML and XSD templates are read from the default print template
    ''' folder and written under the report folder. lNeprepisuj (default True) replaces an existing
    ''' file of the same name, dropping its attachment record; False picks a free numbered name
    ''' instead.
    ''' </summary>
    Private Sub TlacPolozkuXML(lDirectoryName As String, lOriginalXMLName As String, lOriginalXSDName As String, lTargetXMLName As String, lTargetXSDName As String, lShowAfterCreate As Boolean, lAke As Integer, Optional lNeprepisuj As Boolean = True)

        Dim lSocPoist As tSocPoistovna = Nothing
        lSocPoist = CType(BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)
        Dim pocetPriloh As Integer
        ' For report nodes 2110 and 2120 the attachment rows are counted for the current month,
        ' year and selected insurer. The Oid access here expects an insurer to be selected in the
        ' lookup.
        Select Case oTlacakTree.ParentIndex
            Case 2110
                pocetPriloh = Me.Uow.Evaluate(GetType(tVykazSocialnaPoistovnaPriloha), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}.{4}=?", NameOf(tVykazSocialnaPoistovnaPriloha.Mesiac), NameOf(tVykazSocialnaPoistovnaPriloha.Rok), NameOf(tVykazSocialnaPoistovnaPriloha.Vykaz), NameOf(tVykazSocialnaPoistovna.SocPoistovna), NameOf(XPObjectBase.Oid)), Uow.AplikaciaData.ROT.Obdobie, CInt(Uow.AplikaciaData.ROT.AppRok.Rok), lSocPoist.Oid))
            Case 2120
                pocetPriloh = Me.Uow.Evaluate(GetType(tVykazSocPoistPrilNepravidelny), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}.{4}=?", NameOf(tVykazSocPoistPrilNepravidelny.Mesiac), NameOf(tVykazSocPoistPrilNepravidelny.Rok), NameOf(tVykazSocPoistPrilNepravidelny.Vykaz), NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna), NameOf(XPObjectBase.Oid)), Uow.AplikaciaData.ROT.Obdobie, CInt(Uow.AplikaciaData.ROT.AppRok.Rok), lSocPoist.Oid))
            ' Other parent nodes get -1, so the zero-count guard below never stops them.
            Case Else
                pocetPriloh = -1
        End Select

        ' Zero matching attachment rows means there is nothing to export; noRecord tells the
        ' caller no file was made.
        If pocetPriloh = 0 Then
            Info.Vystraha({"Neexistuje žiadny záznam na spracovanie. XML súbor nebol vytvorený!"})
            noRecord = True
            Exit Sub
        End If


        Dim lExportToXML As New ExportToXMLPam(Me.AplikaciaData)
        If oTlacakParametreEcoSun?.Panel IsNot Nothing AndAlso Me.oTlacakTree.PovolenyGridPanel IsNot Nothing Then
            If oTlacakParametreEcoSun.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel Then
                lExportToXML.SetSourceObject(oTlacakParametreEcoSun.Panel, CType(Me.MainCollection, XPCollectionSun))
            Else
                lExportToXML.SetSourceObject(CType(Me.Uow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun))
            End If
        Else
            lExportToXML.SetSourceObject(CType(Me.Uow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun))
        End If

        ' SetSourceObject may leave no source object, which is handled the same as an empty count;
        ' a successful run clears noRecord.
        If lExportToXML.sourceObject Is Nothing Then
            Info.Vystraha({"Neexistuje žiadny záznam na spracovanie. XML súbor nebol vytvorený!"})
            noRecord = True
            Exit Sub
        Else
            noRecord = False
        End If

        Dim path = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Tlac, EnumDefDir.Vzor)

        tempUserDirectory = lExportToXML.FindOutputDirectory("Výkaz")

        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = IO.Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        ' The return value is ignored here. A missing or unwritable folder shows up below, when
        ' InitializeFiles leaves no loaded document.
        Subory.AdresarKontrolaVytvor(tempUserDirectory, True)

        ' Overwrite mode does not delete the file itself. OsetriPrilohu removes the matching
        ' attachment records and clears the file's read-only flag so the new content can replace
        ' it.
        If Not lNeprepisuj Then
            Dim i As Integer = 0
            Dim lPomocnyNazovXMLsuboru As String = lTargetXMLName
            Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lPomocnyNazovXMLsuboru))
                i += 1
                lPomocnyNazovXMLsuboru = "(" & CStr(i) & ")" & lTargetXMLName
            Loop

            If i > 0 Then lTargetXMLName = lPomocnyNazovXMLsuboru
        Else
            OsetriPrilohu(lTargetXMLName, tempUserDirectory, False, False)
        End If

        ' Loads the template pair and binds it to the target XML and XSD paths; the trailing True
        ' is passed through to the exporter.
        lExportToXML.InitializeFiles(IO.Path.Combine(path, lOriginalXMLName), IO.Path.Combine(path, lOriginalXSDName), IO.Path.Combine(tempUserDirectory, lTargetXMLName), IO.Path.Combine(tempUserDirectory, lTargetXSDName), True)

        ' No loaded document after initialization means the template or target could not be used,
        ' so the caller is told to stop.
        If IsNothing(lExportToXML?.lXml?.xmlDoc) Then
            Me.Nepokracuj = True
            ObneDor.Fw.Win.Info.Vystraha("Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!")
            Exit Sub
        End If


        Dim lSortCollection As New SortingCollection

        ' The sort chosen in the form orders the employment records. Sorting by surname also sorts
        ' by employment number within the same name; number or birth-number sorting use a single
        ' key.
        If DataSpolFun.MaHodnotu(BEnumGridLookUpEditTriedenie.EditValue) Then
            Select Case CType(BEnumGridLookUpEditTriedenie.EditValue, enumTriedenieCisloZamestRC)

                Case enumTriedenieCisloZamestRC.Priezviska
                    lSortCollection.Add(New SortProperty("PracovnyPomer.Zamestnanec.PriezviskoMenoTitul", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    lSortCollection.Add(New SortProperty("PracovnyPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))

                Case enumTriedenieCisloZamestRC.Čísla_PP
                    lSortCollection.Add(New SortProperty("PracovnyPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))

                Case enumTriedenieCisloZamestRC.Rodného_čísla
                    lSortCollection.Add(New SortProperty("PracovnyPomer.Zamestnanec.RodneCislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End Select
        Else
            ' The default sort used when nothing is selected in the sort lookup.
            lSortCollection.Add(New SortProperty("PracPomer.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        End If

        ' Passing Me gives the exporter access to this form while it fills the nodes in the given
        ' sort order.
        lExportToXML.ReplaceAllNodes(lAke, CType(ComboBoxCharakterDavky.EditValue, Integer), lSortCollection, Me)

        ' An XSD already in the target folder is kept; the template copy is made only when none
        ' exists there.
        If Not My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lTargetXSDName)) Then
            My.Computer.FileSystem.CopyFile(IO.Path.Combine(path, lOriginalXSDName), IO.Path.Combine(tempUserDirectory, lTargetXSDName))
        End If

        If lShowAfterCreate Then
            Info.Oznam("Bol vytvorený XML súbor '" & IO.Path.Combine(tempUserDirectory, lTargetXMLName) & "'")

            Dim Dialog As New OpenFileDialog
            Dialog.InitialDirectory = tempUserDirectory
            Dialog.Filter = "XML súbory (*.xml)|*.xml"
            Dialog.FilterIndex = 1
            Dialog.FileName = lTargetXMLName

            If Dialog.ShowDialog() = DialogResult.OK Then
                Dim Proces As New Process

                Proces.StartInfo.UseShellExecute = True
                Proces.StartInfo.FileName = IO.Path.Combine(tempUserDirectory, Dialog.FileName)
                Proces.Start()

                Proces.WaitForExit()
            End If
        End If

        ' Same default-insurer fallback and namespace cleanup as in the text export, applied
        ' before the file becomes an attachment.
        If lSocPoist Is Nothing Then lSocPoist = Me.Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))

        lExportToXML.sourceObject = lSocPoist
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lTargetXMLName)) Then
            Dim lPomXML As String = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(tempUserDirectory, lTargetXMLName))
            lPomXML = lPomXML.Replace("xmlns=""""", String.Empty)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(tempUserDirectory, lTargetXMLName), lPomXML, False)
        End If

        lExportToXML.VytvorPrilohuZoSuboruXML(tempUserDirectory, lTargetXMLName, 0)

    End Sub


    ''' <summary>
    ''' Prepares the master collection and hands it, with the chosen batch character, to
    ''' VypocetVykazovSP using the same panel-or-unit-of-work choice as the exports. It stops
    ''' quietly if preparation fails.
    ''' </summary>
    Private Sub PrepocitajVPP(lCharakterDavky As enumCharakterDavky)

        If Not PripravMainKolekciu(enumSposobTlactKolekcie.PripravMaster) Then Exit Sub

        Dim lVypocetVykazovSP As New VypocetVykazovSP

        If oTlacakParametreEcoSun?.Panel IsNot Nothing AndAlso Me.oTlacakTree.PovolenyGridPanel IsNot Nothing Then
            If oTlacakParametreEcoSun.Panel.GetType() Is Me.oTlacakTree.PovolenyGridPanel Then
                lVypocetVykazovSP.SetSourceObject(oTlacakParametreEcoSun.Panel, CType(Me.MainCollection, XPCollectionSun), lCharakterDavky)
            Else
                lVypocetVykazovSP.SetSourceObject(CType(Me.Uow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun), lCharakterDavky)
            End If
        Else
            lVypocetVykazovSP.SetSourceObject(CType(Me.Uow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun), lCharakterDavky)
        End If

    End Sub

    ''' <summary>
    ''' Removes the attachment records that share a file name on the disk file in the chosen folder.
    ''' It can then re-add the file as an attachment and delete it from disk. It does nothing if the
    ''' file is absent from that folder.
    ''' </summary>
    Private Sub OsetriPrilohu(in_NazovSubor As String, Optional in_Cesta As String = Nothing, Optional in_PridajDoPriloh As Boolean = True, Optional in_VymazPrilohuNaDisku As Boolean = False)
        Dim lDirectoryName = IO.Path.GetTempPath()

        ' The temporary folder is used only when no path is supplied.
        If Not IsNothing(in_Cesta) Then
            lDirectoryName = in_Cesta
        End If

        If Not My.Computer.FileSystem.FileExists(IO.Path.Combine(lDirectoryName, in_NazovSubor)) Then
            Exit Sub
        End If

        ' A separate unit of work commits the deletion on its own, apart from the form's Uow.
        Using sessionUow = New UnitOfWorkEcoSun(AplikaciaData)

            Dim lExportToCSVZrazky = New ExportToCSVPam()

            lExportToCSVZrazky.SetSourceObject(CType(sessionUow, UnitOfWorkSun), CType(Me.MainCollection, XPCollectionSun))

            ' Attachments are always looked up on the insurer named "Sociálna poisťovňa", not on
            ' the one selected in the form.
            Dim lSocPoist = DirectCast(sessionUow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa")), tSocPoistovna)
            lExportToCSVZrazky.sourceObject = lSocPoist

            ' The Prilohy collection is filtered to records whose file name equals in_NazovSubor,
            ' and all matches are deleted together.
            If lSocPoist.GetMemberValue($"Prilohy") IsNot Nothing Then
                Dim lprilohy As XPCollectionSun = lSocPoist.GetMemberValue($"Prilohy")
                lprilohy.Criteria = CriteriaOperator.Parse($"{NameOf(tPriloha.NazovSuboru)}=?", in_NazovSubor)

                If lprilohy.Count > 0 Then
                    sessionUow.Delete(lprilohy)

                End If
            End If

            ' The deletion is committed before any new attachment is created, so the new record
            ' cannot be removed along with the old ones.
            sessionUow.CommitChanges()

            ' When re-added, the file is stored through the CSV exporter's attachment method with
            ' a fixed description.
            If in_PridajDoPriloh Then
                lExportToCSVZrazky.VytvorPrilohuZoSuboruCSV(lDirectoryName, in_NazovSubor, "Tlačový súbor vygenerovaný automatizovane cez 'Výstupy a tlače")
            End If

            Dim lFileinfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(IO.Path.Combine(lDirectoryName, in_NazovSubor))
            ' The read-only flag is cleared in every case, so a following export can overwrite the
            ' file.
            lFileinfo.IsReadOnly = False
            If in_VymazPrilohuNaDisku Then
                My.Computer.FileSystem.DeleteFile(IO.Path.Combine(lDirectoryName, in_NazovSubor))
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Opens the insurer list as a modal dialog.
    ''' </summary>
    Private Sub BSimpleButtonZoznamSP_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZoznamSP.Click
        Dim lForm = New GridSocPoistovna(Me.oAplikaciaWin)
        lForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' A new batch character triggers a recalculation of social-insurance contributions for that
    ''' character.
    ''' </summary>
    Private Sub ComboBoxCharakterDavky_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCharakterDavky.SelectedIndexChanged
        PrepocitajOdvodySocPoist(CType(ComboBoxCharakterDavky.EditValue, enumCharakterDavky))
    End Sub


    Private Sub BGridLookUpEditXnoSocPoistovna_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoSocPoistovna.EditValueChanged
        VyplnHodnotyVykazuNaForm()
    End Sub
    ''' <summary>
    ''' Reloads the insurance values on the form for the newly chosen insurer, which may be Nothing
    ''' if the lookup was cleared.
    ''' </summary>
    Private Sub VyplnHodnotyVykazuNaForm()
        Dim lSocPoist As tSocPoistovna = CType(BGridLookUpEditXnoSocPoistovna.EditValue, tSocPoistovna)
        NacitajHodnotyPoistne(lSocPoist)

    End Sub

    ''' <summary>
    ''' Opens the attachment grid for the selected insurer, then reloads the report totals from the
    ''' attachments. Node 2110 uses the regular report and 2120 the irregular one. Nothing happens
    ''' without a selected insurer.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim lSocPoist As tSocPoistovna = CType(BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna)
        If lSocPoist Is Nothing Then
            Exit Sub
        End If

        ' This test reads the tree node's Index, while the export method tests ParentIndex.
        If oTlacakTree.Index = 2110 Then

            Dim lForm = New GridPrilohaVykazuSP(Me.oAplikaciaWin, lSocPoist, True)
            lForm.ShowDialog()
            lForm.Dispose()

            ' A fresh unit of work is opened after the dialog closes, so it reads whatever the
            ' dialog committed.
            Using uowPriloha = New UnitOfWorkEcoSun(AplikaciaData)

                Dim lVykazPriloha = CType(uowPriloha.FindObject(GetType(tVykazSocialnaPoistovna), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", tVykazSocialnaPoistovna.GetPropertyName(Function(p) p.Mesiac), tVykazSocialnaPoistovna.GetPropertyName(Function(p) p.Rok), tVykazSocialnaPoistovna.GetPropertyName(Function(p) p.SocPoistovna)), AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok.ToInteger(), lSocPoist.Oid)), tVykazSocialnaPoistovna)

                ' No report for the current month, year and insurer means there is nothing to
                ' recalculate; leaving the Using block still disposes the unit of work.
                If lVykazPriloha Is Nothing Then
                    Exit Sub
                End If

                lVykazPriloha.NacitajHodnotyZPrilohy()
                uowPriloha.CommitChanges()
                NacitajHodnotyPoistne(lSocPoist)

            End Using
        ElseIf oTlacakTree.Index = 2120 Then

            ' The False flag opens the grid for the irregular report; the steps after it match the
            ' 2110 branch, using the irregular report type.
            Dim lForm = New GridPrilohaVykazuSP(Me.oAplikaciaWin, lSocPoist, False)
            lForm.ShowDialog()
            lForm.Dispose()

            Using uowPriloha = New UnitOfWorkEcoSun(AplikaciaData)

                Dim lVykazPriloha = CType(uowPriloha.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", tVykazSocialnaPoistovnaNepravidelny.GetPropertyName(Function(p) p.Mesiac), tVykazSocialnaPoistovnaNepravidelny.GetPropertyName(Function(p) p.Rok), tVykazSocialnaPoistovnaNepravidelny.GetPropertyName(Function(p) p.SocPoistovna)), AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok.ToInteger(), lSocPoist.Oid)), tVykazSocialnaPoistovnaNepravidelny)

                If lVykazPriloha Is Nothing Then
                    Exit Sub
                End If

                lVykazPriloha.NacitajHodnotyZPrilohy()
                uowPriloha.CommitChanges()
                NacitajHodnotyPoistne(lSocPoist)

            End Using
        End If
    End Sub
End Class
End Namespace

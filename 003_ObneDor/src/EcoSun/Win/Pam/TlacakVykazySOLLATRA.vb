' Prints and exports the voluntary pension-saving contributions of one SOLLATRA. The main
' collection is filtered to the chosen SOLLATRA and the current month and year. It then feeds
' either the report "RPT_RozpisDobrovPrispSOLLATRA" for tree parent index 2310, or an XML export
' through ExportToXMLPam that is stored as a SOLLATRA attachment. On first show, PoShowGroup
' builds a fresh unit of work and binds the lookups. PripravMainKolekciu must run before the
' report or the export, because it sets TypCollection and MainCollection.
Namespace EcoSun.Win.Pam
Public Class TlacakVykazySOLLATRA

    ''' <summary>
    ''' Taken from the global oAplikaciaWin when the instance is created. Every method uses it for
    ''' folder paths, the current period and the logged-in user.
    ''' </summary>
    Dim AplikaciaData As Fw.Data.AplikaciaData = DirectCast(oAplikaciaWin, Fw.Win.AplikaciaWin).AplikaciaData

    ''' <summary>
    ''' Builds only the controls. TypTlacenia, tempDirectory, Uow and lExportPDF stay unset on this
    ''' path.
    ''' </summary>
    Public Sub New()
        ' Initials formu volané Designerom
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Passes the print parameters, the tree item and the application to the base screen, then sets
    ''' the print type, the folder, a unit of work and the PDF exporter.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Initials formu volané Designerom
        InitializeComponent()

        Me.TypTlacenia = eTypTlaceniaTlacak.XML_Prilohy
        ' Folder for stored SOLLATRA attachments, used by the base screen.
        Me.tempDirectory = AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Ulozenie_Priloh_SOLLATRA, EnumDefDir.Relativny)

        ' On first display PoShowGroup replaces this unit of work, so the lookups and collections
        ' built after showing use the newer one.
        Me.Uow = New Data.UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, Fw.Win.AplikaciaWin).AplikaciaData)
        Me.lExportPDF = New ExportToFDFVykazy
    End Sub

    ''' <summary>
    ''' The base fills the defaults first. Only parent index 2310 then overrides the heading and
    ''' Parameter1–4 (due date, preparer login, place, date prepared). Other indexes keep the base
    ''' values.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        Select Case Me.oTlacakTree.ParentIndex
            Case 2310              'Rozpis platieb
                Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Rozpis dobrovoľných príspevkov na starobné dôchodkové sporenie"
                Me.oMemoryParametreRpt.otPrametreRPT.Parameter1 = Me.BDateEditTerminUhrady.EditValue
                ' Parameter2 is set only when a preparer is chosen; otherwise it keeps whatever
                ' the base assigned.
                If Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditVyhotovil.EditValue) Then Me.oMemoryParametreRpt.otPrametreRPT.Parameter2 = DirectCast(Me.BLookUpEditVyhotovil.EditValue, Fw.Data.tUzivatel).LoginMeno
                Me.oMemoryParametreRpt.otPrametreRPT.Parameter3 = Me.BTextEditMiesto.EditValue
                Me.oMemoryParametreRpt.otPrametreRPT.Parameter4 = Me.BDateEditVyhotovilDna.EditValue

        End Select

    End Sub

    ''' <summary>
    ''' When the base succeeds and a SOLLATRA is chosen, TypCollection and MainCollection are
    ''' replaced with pay calculations. With no SOLLATRA chosen, the base collection stays and True
    ''' is returned. When the base returns False, the result becomes True.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim vRet As Boolean = MyBase.PripravMainKolekciu(odkial)

        If vRet Then
            '1.Uz ma nastavene VSETKY VARIABILE
            '2.Nastavit TypCollection aj MainCollection

            If Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditSOLLATRA.EditValue) Then
                ' Implicit conversion of the lookup value. A Nothing result makes the method
                ' return False below.
                Dim vZvolenaSollatra As Data.tSOLLATRA = Me.BGridLookUpEditSOLLATRA.EditValue

                If Not vZvolenaSollatra Is Nothing Then
                    ' Takes pay calculations whose employment parameters point to the chosen SOLLATRA,
                    ' for the current month and year only.
                    Dim vMainKriterium As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("PracPomer.Parametre.PamSOLLATRA = ? And Mesiac = ? And Rok = ?", vZvolenaSollatra, AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok)
                    Me.TypCollection = GetType(Data.tPamMzdyVypocet)
                    Me.MainCollection = New Fw.Data.XPCollectionSunDisplay(Me.Uow, Me.TypCollection, vMainKriterium)
                Else
                    vRet = False
                End If

            End If
        Else
            vRet = True
        End If
        Return vRet
    End Function

    ''' <summary>
    ''' In setup-selection mode the base decides. In every other mode the base validation is not
    ''' called at all; only the SOLLATRA choice is checked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        If OdkialTlacim = eGroupNastavenieTlace.Rezim_Setup_vyber Then
            Return MyBase.Validator
        End If

        ' Outside setup mode, a SOLLATRA must be chosen before printing.
        If Not Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditSOLLATRA.EditValue) Then Fw.Win.Info.Vystraha("Vyberte SOLLATRA poisťovňu !") : Return False

        Return True

    End Function

    Public Overrides Sub PoShowGroup()

        ' The block runs only while UzInitializoval is False, with the base call first, so
        ' bindings are built once per screen.
        If Not Me.UzInitializoval Then
            'War First time Enter to this
            MyBase.PoShowGroup()

            '------------------- Instantiate new UoW  -------------------------------------------------------------------------------
            ' -- Creates unit of work --
            Me.Uow = New Data.UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, Fw.Win.AplikaciaWin).AplikaciaData)

            ' Server-mode source listing tSOLLATRA rows on the new unit of work, shown and
            ' searched by Nazov.
            Dim xpcssSOLLATRA As New Fw.Data.XPServerCollectionSourceSun(Me.Uow, GetType(Data.tSOLLATRA))
            Fw.Win.SpolFun.BindXpoGridLookup(Me.BGridLookUpEditSOLLATRA, "Nazov", xpcssSOLLATRA, "Nazov",
                                             New String() {"Nazov"})


            ' When opened from the allowed grid panel, the focused row preselects the SOLLATRA and
            ' locks the choice.
            If Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not Me.oTlacakTree.PovolenyGridPanel Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType Is Me.oTlacakTree.PovolenyGridPanel Then
                Me.BGridLookUpEditSOLLATRA.EditValue = DirectCast(Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle), Fw.Data.XPObjectObneDor)
                Me.BGridLookUpEditSOLLATRA.Enabled = False
            Else
                Me.BGridLookUpEditSOLLATRA.Enabled = True
            End If
            ' Preparer lookup over the users returned by XpColPlatniUzivatelia on the same unit of
            ' work, shown by LoginMeno.
            Fw.Win.SpolFun.BindXpoLookup(Me.BLookUpEditVyhotovil, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName,
                 Fw.Data.DataSpolFun.XpColPlatniUzivatelia(Me.Uow, Nothing), "Vyhotovil",
                 New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName}, , 0)

        End If

    End Sub
    ''' <summary>
    ''' Export steps: pick a source object, resolve the target folder, find a free XML name, fill
    ''' the template nodes, copy the XSD if missing, then open the file or store it as an
    ''' attachment. The lOriginal names are templates in the Priloha_XML default folder; the lTarget
    ''' names are written to the target folder.
    ''' </summary>
    Private Sub TlacPolozkuXML(lDirectoryName As String, lOriginalXMLName As String, lOriginalXSDName As String, lTargetXMLName As String, lTargetXSDName As String, lShowAfterCreate As Boolean, lAke As Integer)
        Dim lExportToXMLPam As New ExportToXMLPam(AplikaciaData)
        ' Opened from the allowed grid panel, the panel is the source; otherwise the unit of work
        ' is.
        If Not Me.oTlacakParametreEcoSun Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not Me.oTlacakTree.PovolenyGridPanel Is Nothing AndAlso Not Me.oTlacakParametreEcoSun.Panel Is Nothing AndAlso Me.oTlacakParametreEcoSun.Panel.GetType Is Me.oTlacakTree.PovolenyGridPanel Then
            lExportToXMLPam.SetSourceObject(oTlacakParametreEcoSun.Panel, Me.MainCollection)
        Else
            lExportToXMLPam.SetSourceObject(Me.Uow, Me.MainCollection)
        End If

        ' When a SOLLATRA is chosen, this replaces the source set just above, and the line below needs
        ' sourceObject to be a tSOLLATRA. The click handler checks for a selected SOLLATRA before calling.
        If Not IsNothing(Me.BGridLookUpEditSOLLATRA.EditValue) Then
            lExportToXMLPam.SetSourceObject(Me.Uow, Me.BGridLookUpEditSOLLATRA.EditValue)
            lExportToXMLPam.sourceObject = CType(Me.BGridLookUpEditSOLLATRA.EditValue, Data.tSOLLATRA)
        End If
        ' Folder holding the XML and XSD templates, resolved as a relative default path.
        Dim vDirectoryPriloh As String = AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Priloha_XML, EnumDefDir.Relativny)
        Me.tempUserDirectory = CType(lExportToXMLPam.sourceObject, Data.tSOLLATRA).UlozeniePriloh
        ' With no attachment folder on the SOLLATRA, files go to the current user's folder. Otherwise
        ' they go to a subfolder of the SOLLATRA folder.
        If String.IsNullOrEmpty(Me.tempUserDirectory) Then
            Me.tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno)
        Else
            Me.tempUserDirectory = IO.Path.Combine(Me.tempUserDirectory, lDirectoryName)
        End If

        ' Called before the existence checks and writes below that use this folder.
        Fw.Base.Subory.AdresarKontrolaVytvor(Me.tempUserDirectory, True)

        Dim i As Integer = 0
        Dim newXMLName = lTargetXMLName
        ' A name that already exists gets a numbered prefix, not a suffix. If
        ' "DobrovPrispevkySOLLATRA_VUB.xml" exists, the next tries are "(1)DobrovPrispevkySOLLATRA_VUB.xml",
        ' then "(2)…". The XSD name is never numbered.
        While My.Computer.FileSystem.FileExists(IO.Path.Combine(Me.tempUserDirectory, newXMLName))
            i += 1
            newXMLName = "(" & i & ")" & lTargetXMLName
        End While
        If i > 0 Then lTargetXMLName = newXMLName

        ' The target XML path carries the possibly numbered name, while the XSD path keeps the
        ' plain target name.
        lExportToXMLPam.InitializeFiles(IO.Path.Combine(vDirectoryPriloh, lOriginalXMLName), IO.Path.Combine(vDirectoryPriloh, lOriginalXSDName), IO.Path.Combine(Me.tempUserDirectory, lTargetXMLName), IO.Path.Combine(Me.tempUserDirectory, lTargetXSDName), lShowAfterCreate)

        ' lAke is 2310 from the click handler. The payment number comes from BCalcEditCisloPlatby.
        lExportToXMLPam.ReplaceAllNodes(lAke, Me.BGridLookUpEditSOLLATRA.EditValue, CInt(Me.BCalcEditCisloPlatby.EditValue))

        ' An XSD that is already there is kept, so numbered XML files in one folder share a single
        ' XSD.
        If Not (My.Computer.FileSystem.FileExists(IO.Path.Combine(Me.tempUserDirectory, lTargetXSDName))) Then
            My.Computer.FileSystem.CopyFile(IO.Path.Combine(vDirectoryPriloh, lOriginalXSDName), IO.Path.Combine(Me.tempUserDirectory, lTargetXSDName))
        End If

        ' The click handler passes False, so the file is stored as a SOLLATRA attachment and not
        ' opened.
        If lShowAfterCreate Then
            Fw.Win.Info.Oznam("Bol vytvorený XML súbor '" & IO.Path.Combine(Me.tempUserDirectory, lTargetXMLName) & "'")
            Dim OpenForm1 As New OpenFileDialog()
            OpenForm1.InitialDirectory = Me.tempUserDirectory
            OpenForm1.Filter = "XML súbory (*.xml)|*.xml"
            OpenForm1.FilterIndex = 1
            OpenForm1.FileName = lTargetXMLName
            ' OpenFileDialog.FileName is a full path, so Path.Combine returns it unchanged. The
            ' file opens in the program associated with it, and the screen blocks until that
            ' program exits.
            If OpenForm1.ShowDialog() = DialogResult.OK Then
                Dim MyProcess As New Process()
                MyProcess.StartInfo.UseShellExecute = True
                MyProcess.StartInfo.FileName = IO.Path.Combine(Me.tempUserDirectory, OpenForm1.FileName)
                MyProcess.Start()
                MyProcess.WaitForExit()

            End If

        Else
            ' Runs on the path the click handler takes. The stored attachment is built from the
            ' folder and the final, possibly numbered XML name.
            lExportToXMLPam.VytvorPrilohuZoSuboruXML(Me.tempUserDirectory, lTargetXMLName, 0)
        End If

    End Sub
    ''' <summary>
    ''' Prepares the collection with odkial 1, requires a SOLLATRA, derives a short code from its
    ''' name, and exports the XML with the generic templates.
    ''' </summary>
    Private Sub BSimpleButtonGenerovatXML_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovatXML.Click
        Dim lSuccess As Boolean
        Dim lDirectoryName As String
        Dim lTargetXMLName As String
        Dim lTargetXSDName As String

        lSuccess = Me.PripravMainKolekciu(1)
        If lSuccess Then
            If Not Fw.Data.DataSpolFun.MaHodnotu(Me.BGridLookUpEditSOLLATRA.EditValue) Then
                Fw.Win.Info.Vystraha("Vyberte SOLLATRA poisťovňu pre ktorú sa bude generovať XML súbor !")
                Exit Sub
            End If

            lDirectoryName = CType(Me.BGridLookUpEditSOLLATRA.EditValue, Data.tOrganizacia).Nazov

            ' The name is upper-cased and cut to three letters. Four prefixes map to longer codes;
            ' any other name keeps its three letters, so "Sample fund" gives "SAM".
            lDirectoryName = UCase(lDirectoryName).Substring(0, 3)
            If lDirectoryName = "ALL" Then
                lDirectoryName = "ALLIANZ"
            ElseIf lDirectoryName = "AEG" Then
                lDirectoryName = "AEGON"
            ElseIf lDirectoryName = "DÔC" Then
                lDirectoryName = "PABK"
            ElseIf lDirectoryName = "VÚB" Then
                lDirectoryName = "VUB"
            End If

            lTargetXMLName = "DobrovPrispevkySOLLATRA.xml"
            lTargetXSDName = "DobrovPrispevkySOLLATRA.xsd"

            ' With code "SAM", the folder is "SOLLATRA_SAM_XML" and the output is
            ' "DobrovPrispevkySOLLATRA_SAM.xml" plus its XSD. False makes TlacPolozkuXML store an
            ' attachment and skip opening the file.
            Me.TlacPolozkuXML("SOLLATRA_" & lDirectoryName & "_XML", lTargetXMLName, lTargetXSDName, "DobrovPrispevkySOLLATRA_" & lDirectoryName & ".xml", "DobrovPrispevkySOLLATRA_" & lDirectoryName & ".xsd", False, 2310)

            Fw.Win.Info.Oznam("Vytvorený XML súbor bol uložený do príloh SOLLATRA " & lDirectoryName)

        End If

    End Sub

    ''' <summary>
    ''' Runs the base print check, prepares the collection, then builds the report only for parent
    ''' index 2310. It returns True on every path, including when a step fails.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            If Me.PripravMainKolekciu(odkial) Then

                Select Case Me.oTlacakTree.ParentIndex
                    Case 2310
                        Me.PripravReport("RPT_RozpisDobrovPrispSOLLATRA", Me.oTlacakTree.NodeNazov)
                    Case Else
                End Select

            End If

        End If
        Return True

    End Function

    ''' <summary>
    ''' The same path as Tlac, forced to Rezim_Tlac and using the coTlacim field, started from the
    ''' button.
    ''' </summary>
    Private Sub BSimpleButtonRozpisPlatieb_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRozpisPlatieb.Click
        If MyBase.Tlac(eGroupNastavenieTlace.Rezim_Tlac, coTlacim) Then

            If Me.PripravMainKolekciu(eGroupNastavenieTlace.Rezim_Tlac) Then

                Select Case Me.oTlacakTree.ParentIndex
                    Case 2310
                        Me.PripravReport("RPT_RozpisDobrovPrispSOLLATRA", Me.oTlacakTree.NodeNazov)
                    Case Else
                End Select

            End If

        End If

    End Sub
End Class
End Namespace

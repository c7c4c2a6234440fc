' Prints the yearly report for ParentIndex 304 and can also export it as XML, which makes a PDF
' and an FDF. The third constructor sets up the PDF exporter, a unit of work and a report year one
' below the application year. Tlac checks the node, sets the template folder and fills
' MainCollection. It then picks a template by application year and calls
' TlacPolozkuZKolekciePoloziek to fill and attach the PDF, and may also build the XML. State moves
' between the methods through shared fields: tempDirectory, tempUserDirectory, Nepokracuj, and
' oTlacakTree.Index, which is passed ByRef.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Partial Public Class TlacakHlasenieRZD
    Inherits TlacakEcoSun

#Region "Premenne uroven formu"
    ''' <summary>
    ''' For node 304 these two fields are passed to PripravParam together with RokHlasenia.
    ''' </summary>
    Dim ListELDP As Integer = 1
    Dim PokracovatELDP As Boolean = False
    Dim NoMainCollection As Boolean = False

    ''' <summary>
    ''' Public array with 29 slots, indexed 0 through 28.
    ''' </summary>
    Public lTabulka(0 To 28) As Decimal
    ''' <summary>
    ''' The report covers the year before the application year. It stays 0 unless the third
    ''' constructor runs.
    ''' </summary>
    Public RokHlasenia As Integer = 0

#End Region
#Region "Konstruktory"
    Public Sub New()
        MyBase.New()

        AplikaciaData = oAplikaciaWin.AplikaciaData

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal in_AplikaciaData As AplikaciaData)
        MyBase.New()

        AplikaciaData = in_AplikaciaData

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        AplikaciaData = oAplikaciaWin.AplikaciaData

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Only this constructor prepares the exporter, unit of work and query, so Tlac depends on
        ' the form being built this way.
        TypTlacenia = eTypTlaceniaTlacak.tlacakExportPDF
        lExportPDF = New ExportToFDFPam()
        Uow = New UnitOfWorkEcoSun(CType(CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin), ObneDor.Fw.Win.AplikaciaWin).AplikaciaData)
        dcx_pmv = New DevExpress.Xpo.XPQuery(Of tPamMzdyVypocet)(Uow)
        ' For example, an application year of 2024 gives RokHlasenia 2023. That value names the
        ' FDF "HlasenieRok_2023.fdf" and the XML "HlasenieRZD_2023…".
        RokHlasenia = CType(CType(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok.ToInteger - 1

    End Sub

#End Region
#Region "Override BaseForm overridable routines"
    ''' <summary>
    ''' Returns True when nothing is printed, when the node is not 304, or when the run finishes.
    ''' Each early Exit Function returns False instead. These are an unsupported year, Index reset
    ''' to 0 and a failed PDF copy.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        Dim lRokInteger As Integer = CType(CType(AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok, Integer)
        parentTlacakParam.objtParametreReport.Popis = Nothing
        parentTlacakParam.objtParametreReport.Parameter1 = Nothing
        parentTlacakParam.objtParametreReport.NadpisHlavny = oTlacakTree.NodeNazov
        parentTlacakParam.objtParametreReport.Popis = String.Format("za obdobie {0} / {1}", CType(AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie.ToString(), lRokInteger)

        ' Only ParentIndex 304 goes on to printing. Every other node returns True after the report
        ' headings are set.
        Select Case oTlacakTree.ParentIndex
            Case 304
            Case Else
                Return True
        End Select

        TypTlacenia = eTypTlaceniaTlacak.tlacakExportPDF
        Dim tempRok As String = String.Empty
        ' TlacPolozkuZKolekciePoloziek reads this template folder, so it must be set before that
        ' call.
        tempDirectory = CType(AplikaciaData, AplikaciaDataEcosun).Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.pdfs_sablony, EnumDefDir.aplikacie)
        If MyBase.Tlac(odkial, cotlacim) Then
            If Me.PripravMainKolekciu(CInt(odkial)) Then

                ' Cases are checked from the top, so each year uses the newest template not above
                ' it. For example, 2021 gives the 2019 template, 2023 the 2021 one and 2016 the
                ' 2014 one. Years before 2014 stop with a message.
                Select Case lRokInteger
                    Case Is >= 2024
                        tempRok = "2023"
                        TlacPolozkuZKolekciePoloziek(Nothing, "Hlasenie2023", "Hlasenie2023.pdf", "Hlasenie" & tempRok & "_data.fdf", "Hlasenie2023.pdf", "HlasenieRok" & "_" & Me.RokHlasenia.ToString & ".fdf", True, oTlacakTree.Index, odkial)

                    Case Is >= 2022
                        tempRok = "2021"
                        TlacPolozkuZKolekciePoloziek(Nothing, "Hlasenie2021", "Hlasenie2021.pdf", "Hlasenie" & tempRok & "_data.fdf", "Hlasenie2021.pdf", "HlasenieRok" & "_" & Me.RokHlasenia.ToString & ".fdf", True, oTlacakTree.Index, odkial)

                    Case Is >= 2020
                        tempRok = "2019"
                        TlacPolozkuZKolekciePoloziek(Nothing, "Hlasenie2019", "Hlasenie2019.pdf", "Hlasenie" & tempRok & "_data.fdf", "Hlasenie2019.pdf", "HlasenieRok" & "_" & Me.RokHlasenia.ToString & ".fdf", True, oTlacakTree.Index, odkial)

                    Case Is >= 2019
                        tempRok = "2018"
                        TlacPolozkuZKolekciePoloziek(Nothing, "Hlasenie2018", "Hlasenie2018.pdf", "Hlasenie" & tempRok & "_data.fdf", "Hlasenie2018.pdf", "HlasenieRok" & "_" & Me.RokHlasenia.ToString & ".fdf", True, oTlacakTree.Index, odkial)

                    Case Is >= 2014
                        tempRok = "2014"
                        TlacPolozkuZKolekciePoloziek(Nothing, "Hlasenie2014", "Hlasenie2014.pdf", "Hlasenie" & tempRok & "_data.fdf", "Hlasenie2014.pdf", "HlasenieRok" & "_" & Me.RokHlasenia.ToString & ".fdf", True, oTlacakTree.Index, odkial)

                    Case Else
                        Info.Oznam("Hlásenie nie je vytvorené pre zadaný rok!")
                        Exit Function
                End Select
                ' Index is passed ByRef above and is set to 0 when the tax office is missing. No
                ' XML or message follows in that case.
                If oTlacakTree.Index = 0 Then
                    Exit Function
                End If

                ' Nepokracuj is set when the template PDF cannot be copied into the target folder.
                If Me.Nepokracuj Then
                    Info.Vystraha("Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!")
                    Exit Function
                End If

                If Me.BCheckEditVytvoritXML.Checked Then
                    ' The value "hlásenie" adds no suffix. Any other value adds an underscore and
                    ' its first letter.
                    Dim lstrCharakterDavky As String = CType(Me.BEnumGridLookUpEditDruhVykazu.EditValue, enumCharakterDavkyHlasenia).ToString
                    If lstrCharakterDavky.Equals("hlásenie") Then
                        lstrCharakterDavky = String.Empty
                    Else
                        lstrCharakterDavky = "_" & lstrCharakterDavky.Substring(0, 1)
                    End If

                    Dim lXmlString As String = "HlasenieRZD" & "_" & Me.RokHlasenia & lstrCharakterDavky

                    ' From 2023 the XML comes from the export class. For 2019 to 2022 it comes
                    ' from TlacPolozkuXMLText. Earlier years use the rh2016 XML and XSD with node
                    ' 304 and the report kind as an integer.
                    Select Case lRokInteger
                        Case Is >= 2023
                            VytvorXMLCezTriedurh2023("HlasenieRZD", lXmlString & ".xml", True, oTlacakTree.Index)
                        Case Is >= 2019
                            TlacPolozkuXMLText("HlasenieRZD", lXmlString & ".xml", True, oTlacakTree.Index)
                        Case Else
                            TlacPolozkuXML("HlasenieRZD",
                                          "rh2016.xml", "rh2016.xsd",
                                          lXmlString & ".xml", lXmlString & ".xsd",
                                          False,
                                          304, CType(BEnumGridLookUpEditDruhVykazu.EditValue, Integer))
                    End Select
                End If

                Dim lstrOznam As String = "Vytvorený PDF súbor bol uložený do príloh daňového úradu."
                If Me.BCheckEditVytvoritXML.Checked Then
                    lstrOznam = "Vytvorený PDF a XML súbor bol uložený do príloh daňového úradu."
                End If

                Info.Oznam(lstrOznam)

            End If
            ' Runs even when PripravMainKolekciu fails, and discards uncommitted changes in Uow.
            Uow.DropChanges()
        End If
        Return True
    End Function
    ''' <summary>
    ''' The XML goes to a HlasenieRZD subfolder of the tax office path set on the first report's
    ''' employee's organisation. If the organisation, office or path is missing, it goes to the
    ''' user's folder instead. It is then attached as a file.
    ''' </summary>
    Private Sub VytvorXMLCezTriedurh2023(ByVal lDirectoryName As String, ByVal lTargetXMLName As String,
                                         ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer)
        Dim dir2create As String
        Dim lExportXML As ExportToXMLPam

        lExportXML = New ExportToXMLPam(AplikaciaData)
        lExportXML.uow = Uow
        dir2create = CType(AplikaciaData, AplikaciaDataEcosun).Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.xmlsablony, EnumDefDir.aplikacie)

        ' The null-conditional operators make a missing organisation or tax office give Nothing,
        ' which leads to the user folder.
        tempUserDirectory = CType(MainCollection.Object(0), tPamRocneZD).Zamestnanec.Organizacia?.DanovyUrad?.CestaNaUlozenieMesPrehl
        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = CType(CType(AplikaciaData, AplikaciaDataEcosun).Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno), String)
        Else
            tempUserDirectory = System.IO.Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        Subory.AdresarKontrolaVytvor(tempUserDirectory)
        Dim increm As Integer = 0
        Dim tempName As String = lTargetXMLName
        ' Existing files get a numeric prefix, not an overwrite. For example, if
        ' "HlasenieRZD_2023.xml" exists, the next file is "(1)HlasenieRZD_2023.xml", then "(2)…".
        While My.Computer.FileSystem.FileExists(System.IO.Path.Combine(tempUserDirectory, tempName))
            increm += 1
            tempName = "(" & CType(increm, String) & ")" & lTargetXMLName
        End While

        If increm > 0 Then
            lTargetXMLName = tempName
        End If

        ' From here lTargetXMLName holds the full path, while tempName keeps the bare file name
        ' for the attachment.
        lTargetXMLName = System.IO.Path.Combine(tempUserDirectory, tempName)

        lExportXML.lCielovyXMLsubor = lTargetXMLName


        ' The report kind from the lookup is passed as an integer, and the form itself goes along
        ' as a source.
        lExportXML.VytvorHlaseniePreDU2024(CType(BEnumGridLookUpEditDruhVykazu.EditValue, Integer), Me)

        If lShowAfterCreate Then
            Info.Oznam("Bol vytvorený XML súbor '" & System.IO.Path.Combine(tempUserDirectory, lTargetXMLName) & "'")
            Dim dlg As New OpenFileDialog With {.InitialDirectory = tempUserDirectory,
                                               .Filter = "XML súbory (*.xml)|*.xml",
                                               .FilterIndex = 1,
                                               .FileName = lTargetXMLName}
            ' The user picks an XML file in the dialog, and it opens in its shell-associated
            ' program. The code waits until that program closes.
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()
                p.StartInfo.UseShellExecute = True
                p.StartInfo.FileName = System.IO.Path.Combine(tempUserDirectory, dlg.FileName)
                p.Start()
                p.WaitForExit()
            End If
            dlg.Dispose()
        End If
        ' Attaches the new file by folder and bare name, using the node number passed in lAke.
        lExportXML.VytvorPrilohuZoSuboruXML(tempUserDirectory, tempName, lAke)
    End Sub
    ''' <summary>
    ''' Sets up the exporter with template and target paths, copies the template PDF, writes the FDF
    ''' and, for 304, attaches it and opens it. lAke is ByRef: setting it to 0 tells the caller
    ''' nothing was produced. tempDirectory must already hold the template folder.
    ''' </summary>
    Public Sub TlacPolozkuZKolekciePoloziek(pracPomer As tPamPracovnyPomer, lDirectoryName As String, lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String, lShowAfterCreate As Boolean, ByRef lAke As Integer, lOdkialTlacim As Integer)

        tempUserDirectory = Nothing

        'export - FDF 

        If Not oTlacakParametreEcoSun Is Nothing AndAlso Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not oTlacakTree.PovolenyGridPanel Is Nothing AndAlso Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            ' The panel is the data source only when its type matches the node's allowed grid
            ' panel. Otherwise the unit of work is used.
            lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            lExportPDF.SetSourceObject(CType(Uow, ObneDor.Fw.Data.UnitOfWorkSun), MainCollection)
        End If
        If Not IsNothing(pracPomer) Then
            ' A given employment record replaces the source object set above.
            lExportPDF.sourceObject = pracPomer
        End If

        Select Case lAke
            Case 304, 305, 306
            Case 2281, 2282
                ' For 2281 and 2282, the first item's employer must have a tax office. Without
                ' one, the method warns, sets lAke to 0 and returns.
                If IsNothing(CType(MainCollection.Object(0), tPamMzdyVypocet).PracPomer.Zamestnavatel.DanovyUrad) Then
                    Info.Vystraha("Nemáte nastavený daňový úrad!", "Tlačový súbor nemôže byť vytvorený.")
                    lAke = 0
                    Exit Sub
                End If

        End Select
        ' The folder depends on the node. 304 to 306 use the own organisation's tax office path.
        ' 2281 and 2282 use the largest path across all tax offices. 1301 and 2221 use the social
        ' insurance office found by name.
        If lAke = 304 Or lAke = 305 Or lAke = 306 Then
            tempUserDirectory = CType(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia, SNastaveniaEcoSun).Global.VlastnaOrganizacia.DanovyUrad.CestaNaUlozenieMesPrehl
        ElseIf (lAke = 2281 Or lAke = 2282) AndAlso
            Not IsNothing(CType(MainCollection.Object(0), tPamMzdyVypocet).PracPomer.Zamestnavatel) AndAlso
            Not IsNothing(CType(MainCollection.Object(0), tPamMzdyVypocet).PracPomer.Zamestnavatel.DanovyUrad) AndAlso
            Not IsNothing(CType(MainCollection.Object(0), tPamMzdyVypocet).PracPomer.Zamestnavatel.DanovyUrad.CestaNaUlozenieMesPrehl) Then
            tempUserDirectory = Uow.Evaluate(GetType(tDanovyUrad), DevExpress.Data.Filtering.CriteriaOperator.Parse("Max(CestaNaUlozenieMesPrehl)"), Nothing).ToString
        ElseIf lAke = 1301 OrElse lAke = 2221 Then
            Dim sp As tSocPoistovna = CType(Uow.FindObject(Of tSocPoistovna)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa")), tSocPoistovna)
            If Not sp Is Nothing Then
                tempUserDirectory = sp.UlozenieOznameni
            End If
        End If
        ' With no configured folder, the user's folder is used. In both cases diacritics are
        ' removed from the path.
        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = CType(AplikaciaData, AplikaciaDataEcosun).Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno)
            tempUserDirectory = Fw.Base.Retazce.OdstranDiakritiku(tempUserDirectory)
        Else
            tempUserDirectory = System.IO.Path.Combine(tempUserDirectory, lDirectoryName)
            tempUserDirectory = Fw.Base.Retazce.OdstranDiakritiku(tempUserDirectory)
        End If
        Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory)

        ' Source files come from the template folder and targets go to the folder chosen above.
        ' This only sets up the exporter; it writes nothing yet.
        Me.lExportPDF.InitializeFiles(System.IO.Path.Combine(tempDirectory, lOriginalPDFName), System.IO.Path.Combine(tempDirectory, lOriginalFDFName),
                           System.IO.Path.Combine(tempUserDirectory, lTargetPDFName), System.IO.Path.Combine(tempUserDirectory, lTargetFDFName), True)
        Select Case lAke
            Case 304
                Me.lExportPDF.PripravParam(lAke, RokHlasenia, ListELDP, PokracovatELDP, Me)
            Case Else
        End Select

        ' An existing target PDF is kept and not overwritten. If the copy fails, Nepokracuj is set
        ' and the method returns before the FDF is written.
        If Not My.Computer.FileSystem.FileExists(System.IO.Path.Combine(tempUserDirectory, lTargetPDFName)) Then
            Try
                My.Computer.FileSystem.CopyFile(System.IO.Path.Combine(tempDirectory, lOriginalPDFName), System.IO.Path.Combine(tempUserDirectory, lTargetPDFName), True)
            Catch exc As Exception
                Me.Nepokracuj = True
                Exit Sub
            End Try
        End If

        ' Points the FDF at the copied PDF instead of the template. Backslashes are doubled
        ' because a backslash is the escape character in PDF string literals.
        lExportPDF.lFdf.NahradUF(lOriginalPDFName, System.IO.Path.Combine(tempUserDirectory, lTargetPDFName).Replace("\", "\\"), False)

        lExportPDF.Vytvorfdf()

        'prílohy
        If lAke = 304 Then
            ' Attaches the FDF to the tax office record of the own organisation. The FDF then
            ' opens through its shell association, and the code does not wait for it.
            lExportPDF.VytvorPrilohuZoSuboruPDF(tempUserDirectory, lTargetFDFName, CType((Uow.FindObject(GetType(tDanovyUrad), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=? ", CType(CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia, SNastaveniaEcoSun).Global.VlastnaOrganizacia.DanovyUrad?.Oid))), ObneDor.Fw.Data.XPObjectObneDor))

            Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()
            p.StartInfo.UseShellExecute = True
            p.StartInfo.FileName = System.IO.Path.Combine(tempUserDirectory, lTargetFDFName)
            p.Start()

        End If

    End Sub
#End Region
End Class
End Namespace

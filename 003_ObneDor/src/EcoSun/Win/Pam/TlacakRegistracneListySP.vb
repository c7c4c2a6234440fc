' Builds social insurance registration outputs from registration list records. Depending on the
' tree item, it writes one PDF/FDF form per selected employee record, a single employer form, one
' bulk XML file for the selected unsent records, or a list report. Tlac first runs the base Tlac
' and then PripravMainKolekciu, which fills MainCollection from the grid selection; it then picks
' a branch by the tree item's ParentIndex. The branches share MainCollection, Uow, lExportPDF and
' tempUserDirectory, and each checks the Nepokracuj flag afterwards. PoShowGroup replaces Uow with
' a new unit of work and binds the lookup editor.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.RES
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class TlacakRegistracneListySP
    Inherits TlacakEcoSun
    ''' <summary>
    ''' Application data, cached by every constructor from oAplikaciaWin so later methods can reach
    ''' paths, the current user and the application year.
    ''' </summary>
    Private AplikaciaData As AplikaciaData

#Region "Konstruktory a Dispose"
    ''' <summary>
    ''' Reads oAplikaciaWin before anything else, so that member must already hold a value when this
    ''' constructor runs.
    ''' </summary>
    Public Sub New()
        AplikaciaData = oAplikaciaWin.AplikaciaData
        InitializeComponent()
    End Sub

    Public Sub New(ByVal in_AplikaciaWin As Fw.Win.AplikaciaWin)
        ' The argument must be an AplikaciaWinEcoSun; any other AplikaciaWin subtype makes
        ' DirectCast throw InvalidCastException.
        oAplikaciaWin = DirectCast(in_AplikaciaWin, Win.AplikaciaWinEcoSun)
        AplikaciaData = oAplikaciaWin.AplikaciaData
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        AplikaciaData = oAplikaciaWin.AplikaciaData
        InitializeComponent()
        ' Sets the print mode to exporting marked rows and creates the PDF exporter that
        ' TlacPolozku, TlacPolozky and VytvorPDF rely on; the other constructors leave lExportPDF
        ' unset.
        Me.TypTlacenia = eTypTlaceniaTlacak.PamReportExportovatOznacene
        Me.lExportPDF = New ExportToFDFPam
    End Sub
#End Region

#Region "Tlač"

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        Dim Rok As String
        If CInt(AplikaciaData.ROT.AppRok.Rok) >= 2016 Then
            Rok = "2016"
        Else
            Rok = "2014"
        End If
        ' Sets the inherited tempDirectory to the object-level default data folder before the base
        ' Tlac runs.
        Me.tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Objekt, EnumDefDir.Data)

        ' Both the base Tlac and PripravMainKolekciu must return True before any branch runs;
        ' otherwise control skips to the end of the method.
        Dim ktl As Boolean = MyBase.Tlac(odkial, cotlacim)
        If ktl Then
            ktl = Me.PripravMainKolekciu(odkial)
            If ktl Then
                ' An empty selection, or one whose records were all already sent in the XML
                ' branch, stops here with a warning and returns False.
                If MainCollection.Count = 0 Then
                    Info.Vystraha("Neexistuje žiadny záznam na spracovanie. Výstupný súbor nebol vytvorený!")
                    Return False
                End If
                ' A top-level tree item has ParentIndex 0, so its own Index is copied in; this
                ' lets items 1110–1140 dispatch directly. PripravMainKolekciu relies on the same
                ' rule.
                If Me.oTlacakTree.ParentIndex = 0 Then Me.oTlacakTree.ParentIndex = oTlacakTree.Index

                Select Case Me.oTlacakTree.ParentIndex
                    Case 1110 'registracne listy zamestnanca
                        Dim dnes As Date = Now.Date
                        ' The form template depends on today's date. For example, 2021-06-15 is
                        ' after 2020-12-31 but not after 2022-12-31, so the 2021 files are used.
                        ' 2020-03-31 falls in the 2020 branch, and anything up to 2020-03-30 uses
                        ' the 2014 files.
                        If dnes > New Date(2022, 12, 31).Date Then
                            Me.TlacPolozky("RegistracneListyFO_PDF", "RegistracnyListFO2023.pdf", "RegistracnyListFO2023_data.fdf", "RegistracnyListFO2023.pdf", "RegistracnyListFO2023.fdf", False, 1110, odkial)
                        ElseIf dnes > New Date(2020, 12, 31).Date Then
                            Me.TlacPolozky("RegistracneListyFO_PDF", "RegistracnyListFO2021.pdf", "RegistracnyListFO2021_data.fdf", "RegistracnyListFO2021.pdf", "RegistracnyListFO2021.fdf", False, 1110, odkial)
                        ElseIf dnes > New Date(2020, 3, 30).Date Then
                            Me.TlacPolozky("RegistracneListyFO_PDF", "RegistracnyListFO2020.pdf", "RegistracnyListFO2020_data.fdf", "RegistracnyListFO2020.pdf", "RegistracnyListFO2020.fdf", False, 1110, odkial)
                        Else
                            Me.TlacPolozky("RegistracneListyFO_PDF", "RegistracnyListFO2014.pdf", "RegistracnyListFO2014_data.fdf", "RegistracnyListFO2014.pdf", "RegistracnyListFO2014.fdf", False, 1110, odkial)
                        End If

                        ' Nepokracuj is cleared before returning so the next run does not inherit
                        ' the stop condition; the warning points at the attachment folder.
                        If Me.Nepokracuj Then
                            Me.Nepokracuj = False
                            Info.Vystraha(New String() {"Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!"})
                            Return False
                        End If
                        Info.Oznam(New String() {" Vytvorené PDF súbory z vybratých záznamov boli uložené do príloh k socialnej poisťovni."})
                    Case 1120 'registracny list zamestnavatela
                        ' Employer form: one document for the whole run, produced through
                        ' TlacPolozku instead of the per-record loop.
                        Me.TlacPolozku("RegistracneListyZamestnavatela_PDF", "RegistracnyListZamestnavatela2014.pdf", "RegistracnyListZamestnavatela2014_data.fdf", "RegistracnyListZamestnavatela2014.pdf", "RegistracnyListZamestnavatela2014.fdf", False, 1120, odkial)
                        If Me.Nepokracuj Then
                            Me.Nepokracuj = False
                            Info.Vystraha(New String() {"Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!"})
                            Return False
                        End If
                        Info.Oznam(New String() {"Vytvorený Registračný list zamestnávateľa bol uložený do príloh k socialnej poisťovni."})
                    Case 1139
                        ' Bulk XML branch: all selected unsent records go into one file, and those
                        ' records are then marked as sent.
                        Me.TlacPolozkuXMLText("RegistracneListyFO_XML_Hromadne", "RegistracneListyFO_XML.xml", False, 1139, odkial)
                        If Me.Nepokracuj Then
                            Me.Nepokracuj = False
                            Info.Vystraha(New String() {"Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!"})
                            Return False
                        End If
                        Info.Oznam(New String() {"Vytvorené XML súbory z vybratých záznamov boli uložené do príloh k socialnej poisťovni."})
                    Case 1140 'zoznam vsetkych RL
                        ' Report branch: the title embeds today's date formatted dd.MM.yyyy, for
                        ' example 05.03.2024.
                        Me.PripravReport("RPT_ZoznamRLpreSP", String.Format("Zoznam registračných listov zamestnancov ku dňu {0}", Now.ToString("dd.MM.yyyy")))
                        If Me.Nepokracuj Then
                            Me.Nepokracuj = False
                            Info.Vystraha(New String() {"Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!"})
                            Return False
                        End If
                End Select
            End If
        End If
        Call Info.Cakaj(False, "Pracujem")
        Return True
    End Function

    ''' <summary>
    ''' Produces a single FDF/PDF. The social insurance record comes from the source object's
    ''' employee when the source is an employee registration list. Otherwise, and always for tree
    ''' index 1120, it is looked up by Nazov. The output folder is found for that record and
    ''' everything is passed to the base TlacFDFPolozkuPAM.
    ''' </summary>
    Private Sub TlacPolozku(ByVal lDirectoryName As String, ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String,
                         ByVal lTargetFDFName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)
        Dim SocPoist As tSocPoistovna = Nothing
        ' The grid panel is used as the export source only when its exact runtime type equals the
        ' tree item's allowed panel type; otherwise the unit of work is used.
        If Not oTlacakParametreEcoSun Is Nothing AndAlso Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not oTlacakTree.PovolenyGridPanel Is Nothing AndAlso
               Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            Me.lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            Me.lExportPDF.SetSourceObject(Uow, MainCollection)
        End If
        ' GetType Is compares exact types, so a subclass of tPamRegistracnyListFO does not take
        ' this branch.
        If Me.lExportPDF.sourceObject.GetType Is GetType(tPamRegistracnyListFO) Then
            If Not DirectCast(Me.lExportPDF.sourceObject, tPamRegistracnyListFO).Zamestnanec Is Nothing Then SocPoist = DirectCast(Me.lExportPDF.sourceObject, tPamRegistracnyListFO).Zamestnanec.SocPoistovna
            ' Fallback lookup by name: the format string becomes "Nazov=?" and the name is bound
            ' as the parameter.
            If (SocPoist Is Nothing) Then SocPoist = Me.Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
        End If
        If Me.oTlacakTree.Index = 1120 Then
            If IsNothing(SocPoist) Then SocPoist = Me.Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
        End If

        ' FindOutputDirectory receives the "RL" key and the chosen record; its result is also
        ' stored in tempUserDirectory for the base call.
        Me.tempUserDirectory = Me.lExportPDF.FindOutputDirectory("RL", SocPoist)
        MyBase.TlacFDFPolozkuPAM(Me.tempUserDirectory, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, SocPoist, lShowAfterCreate, lShowAfterCreate)

    End Sub

    ''' <summary>
    ''' Loops over MainCollection and creates one PDF per record. A record whose absence type is
    ''' parental leave gets a second PDF with the _rd suffix.
    ''' </summary>
    Private Sub TlacPolozky(ByVal lDirectoryName As String, ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String,
                         ByVal lTargetFDFName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)
        ' SocPoist is declared outside the loop, so once set it carries over: a later record
        ' without an employee reuses the previous record's value, and the name lookup runs only
        ' while it is still Nothing.
        Dim SocPoist As tSocPoistovna = Nothing
        Dim RL As tPamRegistracnyListFO = Nothing
        If Not oTlacakParametreEcoSun Is Nothing AndAlso Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not oTlacakTree.PovolenyGridPanel Is Nothing AndAlso
               Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            Me.lExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            Me.lExportPDF.SetSourceObject(Uow, MainCollection)
        End If
        For Each roworg As Object In MainCollection
            ' Each element must be an XPObjectObneDor, or DirectCast throws. Setting sourceObject
            ' here matters because VytvorPDF reads the employee from it.
            Me.lExportPDF.sourceObject = DirectCast(roworg, XPObjectObneDor)
            If lExportPDF.sourceObject.GetType Is GetType(tPamRegistracnyListFO) Then
                If Not DirectCast(Me.lExportPDF.sourceObject, tPamRegistracnyListFO).Zamestnanec Is Nothing Then SocPoist = DirectCast(Me.lExportPDF.sourceObject, tPamRegistracnyListFO).Zamestnanec.SocPoistovna
                If (SocPoist Is Nothing) Then SocPoist = Me.Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
            End If

            Me.VytvorPDF(roworg, SocPoist, lDirectoryName, lOriginalFDFName, lOriginalPDFName, lAke, lShowAfterCreate, False)
            If roworg.GetType Is GetType(tPamRegistracnyListFO) Then
                If DirectCast(roworg, tPamRegistracnyListFO).DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
                    Me.VytvorPDF(roworg, SocPoist, lDirectoryName, lOriginalFDFName, lOriginalPDFName, lAke, lShowAfterCreate, True)
                End If
            End If


        Next

    End Sub

    ''' <summary>
    ''' Builds the file name from the employee's OSC and the record's PorCis. For example, OSC 123
    ''' and PorCis 4 give RegistracnyListFO_123_4, or RegistracnyListFO_rd_123_4 for the parental
    ''' leave copy. Old attachments and stale files with that name are removed before the base call
    ''' creates the new ones.
    ''' </summary>
    Private Sub VytvorPDF(ByVal in_Rec As tPamRegistracnyListFO, ByVal in_SocPoistovna As tSocPoistovna, ByVal in_DirectoryName As String, ByVal in_OriginalFDFName As String, ByVal in_OriginalPDFName As String, ByVal in_Ake As Integer, ByVal in_ShowAfterCreate As Boolean, Optional ByVal in_RodDov As Boolean = False)
        Dim filename As String = "RegistracnyListFO"
        If in_RodDov Then filename += "_rd"
        ' The employee is read from lExportPDF.sourceObject, not from in_Rec, so the caller must
        ' point sourceObject at the same record, and that record's Zamestnanec must not be
        ' Nothing.
        filename += "_" & DirectCast(lExportPDF.sourceObject, tPamRegistracnyListFO).Zamestnanec.OSC.ToString & "_" & in_Rec.PorCis

        Me.tempUserDirectory = Me.lExportPDF.FindOutputDirectory("RL", in_SocPoistovna)
        'odstranenie co su uz v prilohe  
        If Not IsNothing(filename) = True Then
            ' Attachments in Prilohy with the same .fdf name are deleted and committed at once, so
            ' regenerating a list replaces its attachment instead of adding a duplicate.
            ' in_SocPoistovna must not be Nothing here.
            If Not in_SocPoistovna.GetMemberValue("Prilohy") Is Nothing Then
                Dim lnecoCol As XPCollectionSun = DirectCast(in_SocPoistovna.GetMemberValue("Prilohy"), XPCollectionSun)
                ' Setting Criteria filters the attachment collection in place to the matching file
                ' name before counting it.
                lnecoCol.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("NazovSuboru=?", filename & ".fdf")
                If lnecoCol.Count > 0 Then
                    Me.Uow.Delete(lnecoCol)
                    Me.Uow.CommitChanges()
                End If
            End If
        End If
        'vystupny adresar
        If String.IsNullOrEmpty(Me.tempUserDirectory) = True Then
            Me.tempUserDirectory = Me.oAplikaciaWin.AplikaciaData.Cesty.UsersDir(in_DirectoryName, False, Me.oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno)
        Else
            Me.tempUserDirectory = System.IO.Path.Combine(Me.tempUserDirectory, in_DirectoryName)
        End If

        ' Diacritics are stripped from the whole path, so the folder actually used can differ from
        ' the configured name.
        Me.tempUserDirectory = Retazce.OdstranDiakritiku(tempUserDirectory)

        'ak uz existuje FDF, ktory vytvarame, tak ho zmazeme
        If My.Computer.FileSystem.FileExists(System.IO.Path.Combine(tempUserDirectory, filename & ".fdf")) = True Then My.Computer.FileSystem.DeleteFile(System.IO.Path.Combine(tempUserDirectory, filename & ".fdf"))

        ' in_ShowAfterCreate is passed for both display arguments. One optional argument is
        ' skipped, and in_RodDov is passed so the base can fill the parental leave variant.
        MyBase.TlacFDFPolozkuPAM(Me.tempUserDirectory, in_DirectoryName, in_OriginalPDFName, in_OriginalFDFName, filename & ".pdf", filename & ".fdf", in_Ake, in_SocPoistovna, in_ShowAfterCreate, in_ShowAfterCreate, , in_RodDov)

    End Sub

    ''' <summary>
    ''' Writes one UTF-8 XML file for all of MainCollection and optionally lets the user open it. It
    ''' then marks each exported record as sent with today's date and creates an attachment from the
    ''' file.
    ''' </summary>
    Private Sub TlacPolozkuXMLText(ByVal lDirectoryName As String, ByVal lTargetXMLName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)
        Dim ExportXML As New ExportToXMLPam(AplikaciaData)

        If Not oTlacakParametreEcoSun Is Nothing AndAlso Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso Not oTlacakTree.PovolenyGridPanel Is Nothing AndAlso
               Not oTlacakParametreEcoSun.Panel Is Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
            ExportXML.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
        Else
            ExportXML.SetSourceObject(Uow, MainCollection)
        End If

        Dim tempDirectory As String = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Uzivatel, EnumDefDir.Data)
        Me.tempUserDirectory = ExportXML.FindOutputDirectory("RL")
        If String.IsNullOrEmpty(Me.tempUserDirectory) = True Then
            Me.tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno)
        Else
            Me.tempUserDirectory = System.IO.Path.Combine(Me.tempUserDirectory, lDirectoryName)
        End If
        ' Creates the target folder if it is missing, before the existence checks and the write.
        Subory.AdresarKontrolaVytvor(Me.tempUserDirectory)

        Dim iCount As Integer = 0
        Dim CSTarget As String = lTargetXMLName

        ' Avoids overwriting earlier exports: if RegistracneListyFO_XML.xml exists, it tries
        ' (1)RegistracneListyFO_XML.xml, then (2)…, until a name is free.
        Do While My.Computer.FileSystem.FileExists(System.IO.Path.Combine(Me.tempUserDirectory, CSTarget))
            iCount += 1
            CSTarget = "(" & iCount & ")" + lTargetXMLName
        Loop

        If iCount > 0 Then lTargetXMLName = CSTarget

        ' The tree Index is passed to the writer, and lAke selects the node set replaced in the
        ' next step.
        ExportXML.InitializeFilesText(System.IO.Path.Combine(Me.tempUserDirectory, lTargetXMLName), System.Text.Encoding.UTF8, Me.oTlacakTree.Index, lShowAfterCreate)
        ExportXML.ReplaceAllNodes(lAke)
        If lShowAfterCreate Then

            Info.Oznam("Bol vytvorený XML súbor '" & (System.IO.Path.Combine(Me.tempUserDirectory, lTargetXMLName) & "'"))
            'aby bolo vidiet vytvoreny XML
            Dim FileOpenDialog As New System.Windows.Forms.OpenFileDialog() With {
                                 .InitialDirectory = Me.tempUserDirectory,
                                 .Filter = "XML súbory (*.xml)|*.xml",
                                 .FilterIndex = 1,
                                 .FileName = lTargetXMLName
                                 }
            ' The dialog starts in the output folder with the new file preselected. The chosen
            ' file is opened through the shell, and the method blocks until that process exits.
            If FileOpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim proces As New System.Diagnostics.Process
                proces.StartInfo.UseShellExecute = True
                ' OpenFileDialog.FileName is already a full path, and Path.Combine returns a
                ' rooted second argument unchanged, so the folder prefix has no effect here.
                proces.StartInfo.FileName = System.IO.Path.Combine(Me.tempUserDirectory, FileOpenDialog.FileName)
                proces.Start()
                proces.WaitForExit()
            End If

            FileOpenDialog.Dispose()
        End If

        ' Each record is cast to tPamRegistracnyListFO and saved and committed one at a time.
        ' Setting DatumOdoslania is what makes the 1139 filter skip the record on later runs.
        For Each row As tPamRegistracnyListFO In MainCollection
            Dim recRL As tPamRegistracnyListFO
            recRL = row
            recRL.OdoslaneDoSP = True
            recRL.DatumOdoslania = Today
            recRL.SaveAndCommit()
        Next

        'vytvor prilohu
        ExportXML.VytvorPrilohuZoSuboruXML(Me.tempUserDirectory, lTargetXMLName)

    End Sub

#End Region

#Region "Pomocné fukcie"

    ''' <summary>
    ''' Returns the Oids of the selected grid rows as a quoted, comma-separated list, for example
    ''' 'a1','b2', for use inside an Oid IN(...) criterion. With no selection, it falls back to the
    ''' focused object's Oid alone.
    ''' </summary>
    Private Function DajOznaceneZaznamy() As String
        Dim tmp As String = String.Empty
        Dim rows() As Integer = Me.oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows

        For i As Integer = 0 To rows.Length - 1
            Dim rowHandle As Integer = rows(i)
            If tmp.Length > 0 Then tmp = tmp & ","
            tmp = tmp & "'" & Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(rowHandle).Oid.ToString & "'"
        Next i
        If String.IsNullOrEmpty(tmp) Then tmp = tmp & "'" & oTlacakParametreEcoSun.Panel.FocusedObject.Oid.ToString & "'"

        Return tmp
    End Function

#End Region

#Region "Pomocné Fukcie"

    ''' <summary>
    ''' After the base preparation succeeds, chooses the filter by ParentIndex and rebuilds
    ''' MainCollection over tPamRegistracnyListFO. Branch 1120 and any unlisted index keep the
    ''' criterion Nothing, so they load all records. Once the base returns True, the result is
    ''' always True.
    ''' </summary>
    Overloads Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim tmpString As String
        Dim tmpCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim Ok As Boolean
        Ok = MyBase.PripravMainKolekciu(odkial)
        If Ok = True Then
            If Me.oTlacakTree.ParentIndex = 0 Then Me.oTlacakTree.ParentIndex = Me.oTlacakTree.Index
            Select Case Me.oTlacakTree.ParentIndex
                Case 1110
                    tmpString = DajOznaceneZaznamy()
                    tmpCriteria = CriteriaOperator.Parse(String.Format("Oid IN({0})", tmpString))
                Case 1120
                    tmpCriteria = Nothing
                Case 1139
                    tmpString = DajOznaceneZaznamy()
                    ' Limits the selection to records not yet sent. If every selected record has a
                    ' DatumOdoslania, the collection is empty and Tlac stops with its warning.
                    tmpCriteria = CriteriaOperator.Parse(String.Format("Oid IN({0}) And IsNull(DatumOdoslania)", tmpString))
                Case 1140
                    ' The report lists every record of the current application year, regardless of
                    ' which rows are selected.
                    tmpCriteria = CriteriaOperator.Parse("Rok = ?", AplikaciaData.ROT.AppRok.Rok)
            End Select
            Me.TypCollection = GetType(tPamRegistracnyListFO)
            Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection, tmpCriteria)
            Ok = True
        End If
        Return Ok
    End Function

    Public Overrides Function Validator() As Boolean

        Return MyBase.Validator()
    End Function

    ''' <summary>
    ''' Replaces Uow with a new unit of work and binds the registration list lookup to a server-mode
    ''' collection over it. The lookup is hidden for the employer form (1120) and the bulk XML item
    ''' (1139).
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        Me.Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)

        Dim pomcol As New XPServerCollectionSourceSun(Uow, GetType(tPamRegistracnyListFO))
        ObneDor.Fw.Win.SpolFun.BindXpoGridLookup(Me.BGridLookUpEditRegistracnyList, tPamRegistracnyListFO.Fields.CelyNazovRLFO.PropertyName, pomcol, "TypRLFO", {"TypRLFO", "Zamestnanec.CeleMeno"})

        ' This check uses Index, not ParentIndex, so only those exact tree items hide the lookup.
        If Me.oTlacakTree.Index = 1120 Or Me.oTlacakTree.Index = 1139 Then
            LayoutControlItemRLFO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlItemRLFO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

#End Region
End Class
End Namespace

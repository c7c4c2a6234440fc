' Manages Excel import definitions (tImportXls rows) shown in the grid. It can write the focused
' definition to an .exml file through XPO's XmlDataSet provider and read such a file back as a new
' row. It can also email that file together with the referenced workbook, and run the actual
' workbook import through oImportXLSObject.oImportExcel using the stored XML definition. Two seed
' handlers create predefined definitions from XML template files, skipping names that already
' exist. MamOpravnenie gates the import actions, and the remembered folders and file names persist
' between dialogs for the panel's lifetime. Option Compare Text makes every = string comparison in
' this file case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports System.IO
Imports ObneDor.SelneRix.Win.Output
Imports System.Linq
Imports DevExpress.XtraBars

Namespace Global.ObneDor.EcoSun.Win
Public Class UPanelGridImportXls
    Inherits uPanelGrid


    ''' <summary>
    ''' Supplies the import types list (ItemTypyImportov) and the import engine (oImportExcel), and
    ''' is handed to edit forms and the XML edit form; Import dereferences it, so it has to be
    ''' assigned before any import runs.
    ''' </summary>
    Public oImportXLSObject As ImportXLSObject
    ''' <summary>
    ''' Permission flag, True by default. It gates import from an .exml file, running an import and
    ''' saving an edited XML definition, but not export or email.
    ''' </summary>
    Public MamOpravnenie As Boolean = True

    ''' <summary>
    ''' Starting folder for both file dialogs: the user's Documents folder, passed through
    ''' Retazce.AddBs.
    ''' </summary>
    Dim defdir As String = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
    ''' <summary>
    ''' Suggested file names; once a dialog returns OK they hold the full chosen path rather than a
    ''' bare name.
    ''' </summary>
    Dim lXLSFileNameSave As String = "ImportXLS.exml"
    Dim lXLSFileNameOpen As String = "ImportXLS.exml"

    ''' <summary>
    ''' Open and save folders are remembered separately, so choosing a folder in one dialog doesn't
    ''' move the other.
    ''' </summary>
    Dim AdresarOpen As String = defdir
    Dim AdresarSave As String = defdir

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hands the import object to the detail edit form through the edit parameters, so the form
    ''' sees the same oImportXLSObject as this panel.
    ''' </summary>
    Private Sub uPanelGridVe_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        EDP.PomocnyObjekt = oImportXLSObject

    End Sub

#Region " BarHlavny item "
    ''' <summary>
    ''' Inserts the extra import button at index 8 of the main bar and shows it with both caption
    ''' and glyph; its click runs the same Import as the other import button.
    ''' </summary>
    Public Sub ZobrazImportButton()
        itemLink = BarHlavny.ItemLinks.Insert(8, BarButtonItemImp2)
        itemLink.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    End Sub

#End Region


    ''' <summary>
    ''' Opens an XPO data layer over a single XML file; DatabaseAndSchema lets XPO create the file
    ''' and its tables when they are missing. The caller owns the layer and disposes it with Using.
    ''' </summary>
    Private Function GetXmlDataLayer(ByVal lFileInfo As FileInfo) As IDataLayer
        Dim lFullName As String = lFileInfo.FullName
        Dim dataLayer As IDataLayer = XpoDefault.GetDataLayer(String.Format("XpoProvider=XmlDataSet;Data Source={0}", lFullName), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        Return dataLayer
    End Function

    ''' <summary>
    ''' Writes exactly one tImportXlsXml record, a copy of the focused definition, into the given
    ''' file. It requires a focused row, because EdittImportXls is dereferenced without a check;
    ''' both callers test for Nothing first.
    ''' </summary>
    Public Sub exportXMLZakaznik(ByVal lFileInfo As FileInfo)
        Using lDataLayer As IDataLayer = GetXmlDataLayer(lFileInfo)
            Using CeleZoskupeniezUow As New UnitOfWork(lDataLayer)


                Dim lXpCollection As XPCollection(Of tImportXlsXml) = New XPCollection(Of tImportXlsXml)(CeleZoskupeniezUow)
                ' Deletes every record already in the file, so an overwritten file still holds a
                ' single definition; ImportXMLZakaznik reads only the first record.
                lXpCollection.Session.Delete(lXpCollection)

                Dim lexport As New tImportXlsXml(CeleZoskupeniezUow)
                lexport.Nazov = EdittImportXls.Nazov
                lexport.Typ = EdittImportXls.Typ
                lexport.Rozsireny = EdittImportXls.Rozsireny
                lexport.Aplikacia = EdittImportXls.Aplikacia
                lexport.XlsSubor = EdittImportXls.XlsSubor
                lexport.XmlDefinicia = EdittImportXls.XmlDefinicia
                CeleZoskupeniezUow.CommitChanges()

            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Focused grid row cast to tImportXls, or Nothing when no row is focused; CType throws if the
    ''' focused object is of another type.
    ''' </summary>
    Public ReadOnly Property EdittImportXls As tImportXls
        Get
            If Me.FocusedObject Is Nothing Then Return Nothing
            Return CType(Me.FocusedObject, tImportXls)
        End Get
    End Property

    ''' <summary>
    ''' Loads the first record of an .exml file as a new row in the panel's unit of work. The row is
    ''' created only when the record's application matches the running application; otherwise the
    ''' user is warned and Nothing is returned. The returned row is Nothing as well when the file is
    ''' empty or an exception occurs.
    ''' </summary>
    Private Function ImportXMLZakaznik(ByVal lFileInfo As FileInfo) As tImportXls
        Dim returnEdittImportXls As tImportXls = Nothing

        Try
            Using lDataLayer As IDataLayer = GetXmlDataLayer(lFileInfo)
                Using CeleZoskupeniezUow As New UnitOfWork(lDataLayer)

                    Dim lXpCollection As XPCollection(Of tImportXlsXml) = New XPCollection(Of tImportXlsXml)(CeleZoskupeniezUow)

                    If lXpCollection.Count > 0 Then
                        For Each lImport As tImportXlsXml In lXpCollection
                            ' Definitions are application-specific: a file exported from another
                            ' application type gets only the warning and creates no row.
                            If oAplikaciaData.SpolocneAppBase.Typ = lImport.Aplikacia Then
                                returnEdittImportXls = New tImportXls(Me.Uow)
                                returnEdittImportXls.Nazov = lImport.Nazov
                                returnEdittImportXls.Typ = lImport.Typ
                                returnEdittImportXls.Rozsireny = lImport.Rozsireny
                                returnEdittImportXls.Aplikacia = lImport.Aplikacia
                                returnEdittImportXls.XlsSubor = lImport.XlsSubor
                                returnEdittImportXls.XmlDefinicia = lImport.XmlDefinicia
                                ' Only four types get a specific label here; every other type,
                                ' including the asset and balance types the seed handlers create,
                                ' is labelled "Definícia import".
                                Select Case lImport.Typ
                                    Case TypExcelImportu.XlsImportOrganizacie
                                        returnEdittImportXls.TypNazov = "Organizácie import"
                                    Case TypExcelImportu.XlsImportHS
                                        returnEdittImportXls.TypNazov = "HS import"
                                    Case TypExcelImportu.XlsImportPuUctovnyDennik
                                        returnEdittImportXls.TypNazov = "Účtovný denník import"
                                    Case TypExcelImportu.XlsImportPuUctovnyRozvrh
                                        returnEdittImportXls.TypNazov = "Účtovný rozvrh import"
                                    Case Else
                                        returnEdittImportXls.TypNazov = "Definícia import"
                                End Select
                                ' Relinks the workbook path to where the workbook is likely to be
                                ' now. For example, with stored "D:\old\data.xls" and the file
                                ' opened from "C:\in\def.exml", it first tries "C:\in\data.xls"
                                ' and uses it if found. Failing that, it keeps "D:\old\data.xls"
                                ' if that file exists, otherwise it keeps just "data.xls".
                                If returnEdittImportXls.XlsSubor.IsNotEmpty Then
                                    Dim celaCestaXls As New FileInfo(returnEdittImportXls.XlsSubor)
                                    Dim lConvertXlsPath As String = Path.Combine(lFileInfo.DirectoryName, celaCestaXls.Name)
                                    Dim lPathXXML As New System.IO.FileInfo(lConvertXlsPath)
                                    If lPathXXML.Exists Then
                                        returnEdittImportXls.XlsSubor = lPathXXML.FullName
                                    Else
                                        If celaCestaXls.Exists Then
                                        Else
                                            returnEdittImportXls.XlsSubor = celaCestaXls.Name
                                        End If
                                    End If
                                End If

                                ' Commits the panel's whole unit of work, so any other pending
                                ' change in it is saved along with the new row.
                                Uow.CommitChanges()
                            Else
                                Info.Vystraha(String.Format(My.Resources.Pro_UPanelGridImportXls_TutoImportnuDefiniciuJeMozneNacitatLenVModule0, lImport.Aplikacia))
                            End If
                            ' Stops after the first record whether or not it matched, mirroring
                            ' the single-record file that export writes.
                            Exit For
                        Next
                    End If

                End Using
            End Using
            ' Refreshes only on success, after the XML data layer is closed, so the new row
            ' appears in the grid.
            RefreshGrid()

        Catch ex As Exception
            If lFileInfo.Exists Then lFileInfo.Delete() 'ak to bol nejaky iny subor ako XML
        End Try

        Return returnEdittImportXls
    End Function

    ''' <summary>
    ''' Export handler: needs a focused row, asks for the target file and remembers the chosen name
    ''' and folder for the next save.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExport.ItemClick

        If Me.EdittImportXls Is Nothing Then
            Info.Vystraha(My.Resources.Pro_UPanelGridImportXls_VyberteZaznam)
            Exit Sub
        End If
        Dim oSoubor As System.IO.FileInfo

        Dim sv As New SaveFileDialog
        sv.FileName = lXLSFileNameSave
        sv.InitialDirectory = AdresarSave
        sv.Filter = My.Resources.Pro_UPanelGridImportXls_DefinicneSuboryImportuExmlExml
        sv.FilterIndex = 1
        ' RestoreDirectory puts the process's current directory back after the dialog; the panel
        ' tracks its own folders in AdresarSave and AdresarOpen instead.
        sv.RestoreDirectory = True

        If sv.ShowDialog() = DialogResult.OK Then
            lXLSFileNameSave = sv.FileName
            oSoubor = New System.IO.FileInfo(lXLSFileNameSave)
            AdresarSave = oSoubor.DirectoryName
            exportXMLZakaznik(oSoubor)
        End If

    End Sub

    ''' <summary>
    ''' Import-from-file handler: permission-gated but needs no focused row; the row created by
    ''' ImportXMLZakaznik is picked up by its own RefreshGrid, so the return value is not used.
    ''' </summary>
    Private Sub BarButtonItemImport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImport.ItemClick

        If MamOpravnenieHlaska() = False Then
            Exit Sub
        End If
        Dim oSoubor As System.IO.FileInfo

        Dim sv As New OpenFileDialog
        sv.FileName = lXLSFileNameOpen
        sv.InitialDirectory = AdresarOpen
        sv.Filter = My.Resources.Pro_UPanelGridImportXls_DefinicneSuboryImportuExmlExml
        sv.FilterIndex = 1
        sv.RestoreDirectory = True

        If sv.ShowDialog() = DialogResult.OK Then
            lXLSFileNameOpen = sv.FileName
            oSoubor = New System.IO.FileInfo(lXLSFileNameOpen)
            AdresarOpen = oSoubor.DirectoryName
            ImportXMLZakaznik(oSoubor)
        End If


    End Sub

    ''' <summary>
    ''' Email handler: exports the focused definition to the remembered save path, attaches that
    ''' file plus the workbook when each exists, opens the mail window, then deletes the exported
    ''' file.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick_1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If Me.EdittImportXls Is Nothing Then
            Info.Vystraha(My.Resources.Pro_UPanelGridImportXls_VyberZaznamNaOdoslanie)
            Exit Sub
        End If
        Dim oSoubor As System.IO.FileInfo

        ' Path.Combine returns the second part unchanged when it is rooted. After a save,
        ' lXLSFileNameSave is "C:\Docs\a.exml" and the result is that same path; before any save
        ' it is Documents plus "ImportXLS.exml".
        Dim XLSFileNameSave As String = Path.Combine(AdresarSave, lXLSFileNameSave)
        oSoubor = New System.IO.FileInfo(XLSFileNameSave)
        exportXMLZakaznik(oSoubor)
        Dim suborXmlXSLs As String = String.Empty

        Dim oAdrVsetkychAtach As New List(Of FileInfo)

        If oSoubor.Exists Then
            oAdrVsetkychAtach.Add(oSoubor)
        End If
        Dim FileInfoXLS As FileInfo = Nothing
        If Not String.IsNullOrEmpty(EdittImportXls.XlsSubor) Then

            FileInfoXLS = New FileInfo(EdittImportXls.XlsSubor)
            If FileInfoXLS.Exists Then
                oAdrVsetkychAtach.Add(FileInfoXLS)
            End If
        End If

        Dim oFileList(oAdrVsetkychAtach.Count) As FileInfo
        oAdrVsetkychAtach.CopyTo(oFileList)


        ' Builds the subject from name, a line break, type text, application and workbook name.
        ' With an English UI the type is formatted by EnumConverterFwData, otherwise by
        ' GetEnumDescription; the "en" test is case-insensitive under Option Compare Text.
        Dim lpredmet As String = String.Format("{0}, {1}, {2}, {3} {4}",
                                               EdittImportXls.Nazov, vbCrLf, If(Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", New EnumConverterFwData().Format(String.Empty, EdittImportXls.Typ, Nothing), EdittImportXls.Typ.GetEnumDescription()), EdittImportXls.Aplikacia, If(FileInfoXLS Is Nothing, Nothing, FileInfoXLS.Name))
        ' Body text names the exported file and the workbook; the workbook slot is Nothing when no
        ' workbook path is stored.
        Dim lTextNapln As String = String.Format(My.Resources.Pro_UPanelGridImportXls_DefiniciaImportu0PreSubor1, oSoubor.Name, If(FileInfoXLS Is Nothing, Nothing, FileInfoXLS.Name))

        Dim linfosprava As String = String.Empty
        ' Opens the application's mail window with the body as HTML and the collected attachments;
        ' the exported file is deleted only after this call returns.
        oAplikaciaWin.SpolocneAppWin.posielanieEmailuCrmOknom(Nothing, lTextNapln, lpredmet, Nothing, oAdrVsetkychAtach, My.Resources.Pro_UPanelGridImportXls_OdoslanieDefinicieImportu, eMailyFormatTela.HTML, linfosprava)

        If oSoubor.Exists Then
            oSoubor.Delete()
        End If

    End Sub

    ''' <summary>
    ''' Opens the XML edit form modally with the application and this panel's import object.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim lform As New GridFormXMLEdit(oAplikaciaWin, Me.oImportXLSObject)
        lform.ShowDialog()

    End Sub


    ''' <summary>
    ''' Ctrl+I, with neither Alt nor Shift held, runs Import only while the Importuj button is
    ''' visible, so the shortcut follows the button's visibility.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.I
                    If BarButtonItemImportuj.Visibility = BarItemVisibility.Always Then
                        Import()
                    End If
            End Select

        End If
    End Sub

#Region "Import"

    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportuj.ItemClick

        Import()

    End Sub

    ''' <summary>
    ''' Shows the no-permission warning when needed and returns the flag, so callers just exit on
    ''' False.
    ''' </summary>
    Private Function MamOpravnenieHlaska() As Boolean
        If Not MamOpravnenie Then
            Info.Vystraha(My.Resources.Pro_UPanelGridImportXls_NemateOpravnenieNaImportZExcelu)
        End If
        Return MamOpravnenie
    End Function

    ''' <summary>
    ''' Runs the Excel import for the focused definition. It checks permission and focus, and finds
    ''' the matching import type by Typ, exiting silently when none matches. It then asks for
    ''' confirmation and resolves the workbook file. It feeds the stored XML definition to the
    ''' import engine, stamps when and by whom the import ran, and commits.
    ''' </summary>
    Private Sub Import()
        If MamOpravnenieHlaska() = False Then
            Exit Sub
        End If

        If Me.EdittImportXls Is Nothing Then
            Info.Vystraha(My.Resources.Pro_UPanelGridImportXls_VyberteZaznam)
            Exit Sub
        End If
        Dim importDefinicia As ZoznamComba = oImportXLSObject.ItemTypyImportov.FirstOrDefault(Function(x) x.TypExcelImportu = EdittImportXls.Typ)
        If importDefinicia Is Nothing Then
            Exit Sub
        End If

        If Info.Yn(String.Format(My.Resources.Pro_UPanelGridImportXls_SpustitImport0, importDefinicia.Nazov),
                   String.Format(My.Resources.Pro_UPanelGridImportXls_Subor0, EdittImportXls.XlsSubor)) Then

            Dim sv As New OpenFileDialog
            Dim fi As System.IO.FileInfo = Nothing

            If Not String.IsNullOrEmpty(EdittImportXls.XlsSubor) Then
                fi = New System.IO.FileInfo(EdittImportXls.XlsSubor)
                ' Presets the dialog's FileName so that sv, later handed to ImportXLS, carries the
                ' stored path even when no dialog is shown.
                sv.FileName = fi.FullName

            Else
                If sv.ShowDialog() = DialogResult.OK Then
                    fi = New System.IO.FileInfo(sv.FileName)
                End If
            End If

            ' fi stays Nothing only when no path was stored and the user cancelled the dialog.
            If fi Is Nothing Then
                Info.Vystraha(My.Resources.Pro_UPanelGridImportXls_NenasielSaExcelSubor)
                Exit Sub
            End If

            ' A stored path that no longer exists gets one more chance through the dialog;
            ' cancelling leaves fi pointing at the missing file and leads to the warning below.
            If fi.Exists = False Then
                If sv.ShowDialog() = DialogResult.OK Then
                    fi = New System.IO.FileInfo(sv.FileName)
                End If
            End If

            If fi.Exists = True Then

                Dim xnode As New System.Xml.XmlDocument()
                ' Parsing before the import means a malformed definition throws here, before the
                ' engine is touched; OuterXml then passes the re-serialized text.
                xnode.LoadXml(EdittImportXls.XmlDefinicia)
                oImportXLSObject.oImportExcel.ImportFromXmlText = True
                oImportXLSObject.oImportExcel.XmlText = xnode.OuterXml
                oImportXLSObject.oImportExcel.ImportXLS(importDefinicia.TypExcelImportu, sv, EdittImportXls.SposobImportu)
                ' Clears the definition text after the import so it is not reused;
                ' ImportFromXmlText stays True. If ImportXLS throws, neither this line nor the
                ' stamp and commit below run.
                oImportXLSObject.oImportExcel.XmlText = String.Empty
                ' Stamp is the current time in the current culture's format, " - ", then the
                ' logged-in user's login name.
                EdittImportXls.KedyKtoImportoval = Now.ToString + " - " + oAplikaciaData.AktualnyUzivatel.LoginMeno
                ' Commits through the row's own session, which must be a UnitOfWorkSun or the cast
                ' throws.
                CType(EdittImportXls.Session, UnitOfWorkSun).CommitChanges()
            Else
                Info.Vystraha(String.Format(My.Resources.Pro_UPanelGridImportXls_NenasielSaSubor0, fi.FullName))

            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens the definition in a text dialog in xml mode, with the developer-mode flag passed
    ''' through. An OK result is saved only with permission; without it the edits are dropped with
    ''' no message.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick

        If Me.EdittImportXls Is Nothing Then
            Info.Vystraha(My.Resources.Pro_UPanelGridImportXls_VyberteZaznam)
            Exit Sub
        End If

        Dim fED As New frmDialogText(Me.EdittImportXls.XmlDefinicia, "xml", Systemove.VyvojarskyMod)
        If fED.ShowDialog = DialogResult.OK Then
            If MamOpravnenie Then
                Me.EdittImportXls.XmlDefinicia = fED.getobsah
                CType(Me.EdittImportXls.Session, UnitOfWorkSun).CommitChanges()
            End If
        End If

    End Sub
#End Region
    ''' <summary>
    ''' Handler for the button added by ZobrazImportButton; same flow as the other import button and
    ''' Ctrl+I.
    ''' </summary>
    Private Sub BarButtonItemImp2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImp2.ItemClick
        Me.Import()
    End Sub
#Region "BWsoft"


    ''' <summary>
    ''' Seeds seven definitions from ImportXLS_BWsoft.XML, one per branch name, then tells the user
    ''' to fill in each workbook path and name, since seeding never sets XlsSubor.
    ''' </summary>
    Private Sub BarButtonItemBWsoft_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBWsoft.ItemClick
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_BWsoftOrganizacie1, TypExcelImportu.XlsImportOrganizacie, eAplikaciaTyp.PohodaSql, "ORGANIZACIE", False, "ImportXLS_BWsoft.XML")
        ImportBWsoft("BWsoft HS", TypExcelImportu.XlsImportHS, eAplikaciaTyp.PohodaSql, "HospodarskeStredisko", False, "ImportXLS_BWsoft.XML")
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_BWsoftMajetokOdpisovany, TypExcelImportu.XlsImportPuMajetokOdpisovany, eAplikaciaTyp.Majetok, "PUMAJETOKODPISOVANY", False, "ImportXLS_BWsoft.XML")
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_BWsoftMajetokOdpisovanyPohyby, TypExcelImportu.XlsImportPuMajetokOdpisovanyPohyby, eAplikaciaTyp.Majetok, "PUMAJETOKODPISOVANYPOHYBY", False, "ImportXLS_BWsoft.XML")
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_BWsoftUctovnyDennik, TypExcelImportu.XlsImportPuUctovnyDennik, eAplikaciaTyp.Majetok, "PUUCTOVNYDENNIK", False, "ImportXLS_BWsoft.XML")
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_BWsoftUctovnyRozvrh, TypExcelImportu.XlsImportPuUctovnyRozvrh, eAplikaciaTyp.Majetok, "PUUCTOVNYROZVRH", False, "ImportXLS_BWsoft.XML")

        ImportBWsoft("BWsoft Saldo dokladov", TypExcelImportu.XlsImportSaldoDokladov, eAplikaciaTyp.Majetok, "SALDODOKLADOV", False, "ImportXLS_BWsoft.XML")
        Info.Vystraha(
My.Resources.Pro_UPanelGridImportXls_BWsoftSkKoniecImportu, My.Resources.Pro_UPanelGridImportXls_VKazdejDefiniciiJePotrebneDoplnitCestuANazovXLS)
        Return
    End Sub

    ''' <summary>
    ''' Returns the existing definition with this name, or creates, fills and commits a new one. An
    ''' existing row is returned untouched, so running a seed handler again adds only missing names
    ''' and never refreshes definitions already present.
    ''' </summary>
    Private Function ImportBWsoft(ByVal lNazov As String, ByVal lTyp As TypExcelImportu, ByVal lAplikacia As eAplikaciaTyp, ByVal lDefinicia As String, ByVal lRozsireny As Boolean, lsuborXLS As String) As tImportXls

        Dim tImportXLSVysledok As tImportXls = Nothing

        Dim lUow = Me.Uow
        ' Matches on Nazov in the panel's unit of work; the criterion text comes from NameOf, so
        ' renaming the property keeps the query in step.
        tImportXLSVysledok = lUow.FindObject(Of tImportXls)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tImportXLSVysledok.Nazov)), lNazov))
        If tImportXLSVysledok Is Nothing Then
            tImportXLSVysledok = New tImportXls(Me.Uow)
            tImportXLSVysledok.Nazov = lNazov
            tImportXLSVysledok.Typ = lTyp
            tImportXLSVysledok.Rozsireny = lRozsireny
            tImportXLSVysledok.Aplikacia = lAplikacia
            tImportXLSVysledok.XmlDefinicia = lDefinicia
            ' The stored definition is the named branch cut out of the template file; it is an
            ' empty string when the template file is missing.
            tImportXLSVysledok.XmlDefinicia = NacitajTypXML_BWsoft(lUow, lDefinicia, lsuborXLS)
            ' Unlike ImportXMLZakaznik, this list labels every type that the seed handlers create.
            Select Case lTyp
                Case TypExcelImportu.XlsImportOrganizacie
                    tImportXLSVysledok.TypNazov = "Organizácie import"
                Case TypExcelImportu.XlsImportPrevadzky
                    tImportXLSVysledok.TypNazov = "Prevádzky import"
                Case TypExcelImportu.XlsImportHS
                    tImportXLSVysledok.TypNazov = "HS import"
                Case TypExcelImportu.XlsImportSklady
                    tImportXLSVysledok.TypNazov = "Sklady import"
                Case TypExcelImportu.XlsImportKartySkladove
                    tImportXLSVysledok.TypNazov = "Skladove karty import"
                Case TypExcelImportu.XlsImportPuMajetokOdpisovany
                    tImportXLSVysledok.TypNazov = "Majetok odpisovaný import"
                Case TypExcelImportu.XlsImportPuMajetokOdpisovanyPohyby
                    tImportXLSVysledok.TypNazov = "Majetok odpisovaný import pohyby"
                Case TypExcelImportu.XlsImportPuUctovnyDennik
                    tImportXLSVysledok.TypNazov = "Účtovný denník import"
                Case TypExcelImportu.XlsImportPuUctovnyRozvrh
                    tImportXLSVysledok.TypNazov = "Účtovný rozvrh import"
                Case TypExcelImportu.XlsImportSaldoDokladov
                    tImportXLSVysledok.TypNazov = "Saldo dokladov import"
                Case Else
                    tImportXLSVysledok.TypNazov = "Definícia import"
            End Select
            If tImportXLSVysledok.XlsSubor.IsNotEmpty Then

            End If

            ' Commits after each created definition, so a failure partway through a seed run keeps
            ' the definitions already created.
            Uow.CommitChanges()
        End If
        Return tImportXLSVysledok
    End Function

    ''' <summary>
    ''' Builds a definition document from one branch of a template file found in the ZBvstup default
    ''' folder for the executable. A missing file returns "" after an info message. If the branch is
    ''' not found, the user is warned and the result is an ImportXLS element with no content.
    ''' </summary>
    Private Function NacitajTypXML_BWsoft(ByVal lUow As UnitOfWorkSun, ByVal strDefinicia As String, lsubor_XLS As String) As String
        Dim lrerurnString As String = ""

        Dim Childnode As Xml.XmlNode = Nothing
        Dim xdoc As Xml.XmlDocument = Nothing
        Dim Tyipxml As String = Path.Combine(lUow.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.ZBvstup, EnumDefDir.exe), lsubor_XLS)

        If xdoc IsNot Nothing Then
            xdoc = Nothing
        End If

        xdoc = New Xml.XmlDocument
        Dim VystupnyTypxmlString As String = String.Empty
        Dim VeCacheXpListDoList As Boolean = True
        Dim ListTypovDokladovSlovnik As New Xml.XmlDocument

        If Not File.Exists(Tyipxml) Then
            Info.Oznam(My.Resources.Pro_UPanelGridImportXls_NeexistujeSubor, Tyipxml)
            Return lrerurnString
        End If
        xdoc.Load(Tyipxml)

        ' ChildNodes(1) expects the XML declaration as node 0 and the root element as node 1; only
        ' the root's direct children are searched.
        Childnode = NajdiVetvuBWsoft(strDefinicia, xdoc.ChildNodes(1))
        Dim lvetvaXML As String = String.Empty
        If Childnode IsNot Nothing Then
            lvetvaXML = Childnode.OuterXml
        Else
            Info.Vystraha(String.Format(My.Resources.Pro_UPanelGridImportXls_NenasielSomVetvu0VSubore1, strDefinicia, Tyipxml))

        End If

        ' Wraps the branch in a new ImportXLS root with a windows-1250 declaration. For branch
        ' "ORGANIZACIE" the result is that declaration followed by ImportXLS containing the
        ' ORGANIZACIE element.
        VystupnyTypxmlString = "<?xml version=""1.0"" encoding=""windows-1250""?>" + vbCrLf +
        "                 <ImportXLS>"
        VystupnyTypxmlString += String.Format("{0}", lvetvaXML)
        VystupnyTypxmlString += "</ImportXLS>"


        ' Re-parsing checks the assembled text and normalizes it; the returned string is the
        ' document's OuterXml, not the concatenated text.
        xdoc.LoadXml(VystupnyTypxmlString)

        ListTypovDokladovSlovnik = Nothing

        Return xdoc.OuterXml
    End Function

    ''' <summary>
    ''' Returns the first direct child of xmlnode whose name equals lCoChcem ignoring case (both
    ''' sides upper-cased), or Nothing. An empty or null name, or a node without children, also
    ''' gives Nothing; the search does not descend further.
    ''' </summary>
    Private Function NajdiVetvuBWsoft(ByVal lCoChcem As String, ByVal xmlnode As Xml.XmlNode) As Xml.XmlNode
        Dim xmlElement As Xml.XmlNode
        Dim nodeList As System.Xml.XmlNodeList

        Dim bolMamUzlyTypov As Boolean = False

        If xmlnode.HasChildNodes = True Then
            nodeList = xmlnode.ChildNodes
            For i As Integer = 0 To nodeList.Count - 1
                xmlElement = xmlnode.ChildNodes(i)
                If Not String.IsNullOrEmpty(lCoChcem) Then

                    If xmlElement.Name.ToUpper.Equals(lCoChcem.ToUpper) Then
                        xmlnode = xmlElement
                        bolMamUzlyTypov = True
                        Exit For
                    End If
                End If
            Next
        End If
        If bolMamUzlyTypov = True Then
            Return xmlnode
        End If
        Return Nothing

    End Function

#End Region
    ''' <summary>
    ''' Seeds eleven definitions from ImportXLS_JRsoft.XML through the same ImportBWsoft routine;
    ''' their names differ from the BWsoft set, so both sets can coexist. It then shows the same
    ''' reminder to fill in the workbook paths.
    ''' </summary>
    Private Sub BarButtonItemJRsoft_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemJRsoft.ItemClick
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_JRsoftUctovnyRozvrh, TypExcelImportu.XlsImportPuUctovnyRozvrh, eAplikaciaTyp.Majetok, "PUUCTOVNYROZVRH", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft("JRsoft HS", TypExcelImportu.XlsImportHS, eAplikaciaTyp.PohodaSql, "HospodarskeStredisko", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_JRsoftUctovnyDennik, TypExcelImportu.XlsImportPuUctovnyDennik, eAplikaciaTyp.Majetok, "PUUCTOVNYDENNIK", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_JRsoftMajetokOdpisovany, TypExcelImportu.XlsImportPuMajetokOdpisovany, eAplikaciaTyp.Majetok, "PUMAJETOKODPISOVANY", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_JRsoftMajetokOdpisovanyPohyby, TypExcelImportu.XlsImportPuMajetokOdpisovanyPohyby, eAplikaciaTyp.Majetok, "PUMAJETOKODPISOVANYPOHYBY", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft("JRsoft Saldo dokladov", TypExcelImportu.XlsImportSaldoDokladov, eAplikaciaTyp.Majetok, "SALDODOKLADOV", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft("JRsoft Sklady", TypExcelImportu.XlsImportSklady, eAplikaciaTyp.PohodaSql, "SKLADY", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft("JRsoft Tovarove skupiny", TypExcelImportu.XlsImportTovaroveSkupiny, eAplikaciaTyp.PohodaSql, "TOVAROVESKUPINY", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft("JRsoft Skladove karty", TypExcelImportu.XlsImportKartySkladove, eAplikaciaTyp.PohodaSql, "SKLADOVEKARTY", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft(My.Resources.Pro_UPanelGridImportXls_JRsoftOrganizacie, TypExcelImportu.XlsImportOrganizacie, eAplikaciaTyp.PohodaSql, "ORGANIZACIE", False, "ImportXLS_JRsoft.XML")
        ImportBWsoft("JRsoft Prevadzky", TypExcelImportu.XlsImportPrevadzky, eAplikaciaTyp.PohodaSql, "PREVADZKY", False, "ImportXLS_JRsoft.XML")


        Info.Vystraha(
My.Resources.Pro_UPanelGridImportXls_JRsoftSkKoniecImportu, My.Resources.Pro_UPanelGridImportXls_VKazdejDefiniciiJePotrebneDoplnitCestuANazovXLS)
        Return
    End Sub

End Class
End Namespace

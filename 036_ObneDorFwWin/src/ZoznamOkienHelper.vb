' Saves and restores the main window's open tabbed and floating documents for the current user,
' and restores and saves the dock and tab layouts that go with them. The window list is kept in a
' per-user XML file accessed through an XPO data layer, with one tZoznamOkien record per document,
' ordered by Pozicia. On load, each record becomes a document whose Tag holds a bDocumentEmpty
' carrying the saved values, and then the two layout files are applied. On save, all old records
' are deleted and rewritten from the current documents through UlozDokument, after which both
' layouts and a list of used periods are written. The VymazTVLayout flag links the two directions:
' a failed load or commit sets it, and the next save deletes the window-list file first.
Imports ObneDor.Fw.Data
Imports System.Xml.Serialization
Public Class ZoznamOkienHelper
    ''' <summary>
    ''' The other two references are taken from this window in the constructor, so it must already
    ''' have its AplikaciaWin set.
    ''' </summary>
    Public oMdiOkno As bMDIMain
    Public oAplikaciaWin As AplikaciaWin
    Public oAplikaciaData As AplikaciaData
    Public Sub New(lMdiOkno As bMDIMain)
        oMdiOkno = lMdiOkno
        oAplikaciaWin = oMdiOkno.AplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData
    End Sub

    ''' <summary>
    ''' Holds the window-list file most recently resolved by GetXmlDataLayer.
    ''' </summary>
    Private lXMlZoznamOkien As System.IO.FileInfo
    ''' <summary>
    ''' Selects one of three per-user files in the LayNew.CestaZDatProstr folder by prefixing the
    ''' login name: 1 gives the window list, 2 gives the tabbed view layout and 3 gives the dock
    ''' manager layout. Any other value returns Nothing.
    ''' </summary>
    Private Function DajFileName(coDaj As Integer) As System.IO.FileInfo
        Dim lFileName As System.IO.FileInfo = Nothing
        If coDaj = 1 Then
            lFileName = New System.IO.FileInfo(System.IO.Path.Combine(oMdiOkno.LayNew.CestaZDatProstr, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_TVZoznamOkien.xml"))
        ElseIf coDaj = 2 Then
            lFileName = New System.IO.FileInfo(System.IO.Path.Combine(oMdiOkno.LayNew.CestaZDatProstr, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_TVLayout.xml"))
        ElseIf coDaj = 3 Then
            lFileName = New System.IO.FileInfo(System.IO.Path.Combine(oMdiOkno.LayNew.CestaZDatProstr, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_DMLayout.xml"))
        End If
        Return lFileName
    End Function
    Private Function GetXmlDataLayer() As DevExpress.Xpo.IDataLayer
        lXMlZoznamOkien = DajFileName(1)
        Dim fileName As String = lXMlZoznamOkien.FullName
        ' The XmlDataSet provider keeps the whole XPO store in this one XML file, and
        ' DatabaseAndSchema creates the file and its schema when they are missing, so a deleted
        ' file simply yields an empty list.
        Dim connectionString As String = String.Format("XpoProvider=XmlDataSet;Data Source={0}", fileName)
        Dim dl As DevExpress.Xpo.IDataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(connectionString, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        Return dl
    End Function

    ''' <summary>
    ''' Rebuilds the tabs from the saved list and then applies the saved layouts.
    ''' AplikaciaWin.StartZoznamuOkien stays True only while the documents are being added.
    ''' </summary>
    Public Sub NacitajZoznamOkienZXML()
        Dim lTabbDocument As DevExpress.XtraBars.Docking2010.Views.BaseDocument = Nothing
        Dim pozicia As Integer = 0
        oMdiOkno.TabbedViewMain.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.False
        AplikaciaWin.StartZoznamuOkien = True
        Dim daSa As Boolean
        Dim dl As DevExpress.Xpo.IDataLayer
        daSa = True
        Try
            ' If the store cannot be opened, the list is skipped and VymazTVLayout is set, so the
            ' next UlozZoznamOkienXML deletes the damaged file before recreating it.
            dl = GetXmlDataLayer()
        Catch ex As Exception
            Info.Vystraha("Súbor posledne otvorených okien je poškodený,", "program sa otvorí bez zoznamu okien.")
            oMdiOkno.VymazTVLayout = True
            daSa = False
        End Try

        If daSa Then
            Using lUow As New DevExpress.Xpo.UnitOfWork(dl)
                Dim cFavCol = New DevExpress.Xpo.XPCollection(Of tZoznamOkien)(lUow)
                Dim cSorting As DevExpress.Xpo.SortingCollection = New DevExpress.Xpo.SortingCollection()
                ' Sorting by Pozicia restores the tabs in the order they were saved, with docked
                ' documents before floating ones.
                cSorting.Add(New DevExpress.Xpo.SortProperty("Pozicia", DevExpress.Xpo.DB.SortingDirection.Ascending))
                cFavCol.Sorting = cSorting

                If cFavCol.Count > 0 Then
                    For Each favItem As tZoznamOkien In cFavCol
                        ' The record's layout is placed in VynuteneRozlozenie before its document
                        ' is added, and it is cleared again after the loop.
                        oAplikaciaWin.VynuteneRozlozenie = favItem.rozlozenie

                        pozicia += 1
                        ' Records without a window name are skipped, but the counter has already
                        ' advanced.
                        If favItem.NameOkna Is Nothing Then Continue For
                        Dim lbDE As New bDocumentEmpty
                        lbDE.Name = favItem.NameOkna
                        lbDE.NadpisOkna = favItem.textNadpis
                        lbDE.RozlozenieOkna = favItem.rozlozenie
                        lbDE.Rot = favItem.Rot
                        lbDE.Rok = favItem.Rok
                        lbDE.OidZdroja = favItem.OidZdroja
                        lbDE.KeyOkna = favItem.KeyOkna
                        lbDE.PomParam = favItem.PomParam

                        Dim lText As String = favItem.textNadpis
                        ' The document is added with the trimmed title and KeyOkna as its control
                        ' name, and only the bDocumentEmpty kept in Tag describes the form.
                        ' UlozDokument checks Tag first, so a document restored this way is saved
                        ' back with these same values.
                        lTabbDocument = oMdiOkno.TabbedViewMain.AddDocument(lText.Trim, lbDE.KeyOkna)
                        If Not IsNothing(lTabbDocument) Then
                            If lbDE.Name = "BlankForm" Then
                                oMdiOkno.BlankDocument = lTabbDocument
                            End If
                            lTabbDocument.Tag = lbDE
                            ' Restored tabs get the black-and-white image, and only the active
                            ' document is switched to the colour image near the end.
                            lTabbDocument.Image = bMDIMain.Okno.GetFormImageBWByFormName(lbDE.Name)
                            lTabbDocument.ControlName = lbDE.KeyOkna
                            lTabbDocument.Footer = favItem.Rot
                            ' If several records are flagged active, the last one in Pozicia order
                            ' becomes the document to activate.
                            If favItem.Aktivne Then
                                oMdiOkno.activateDocument = lTabbDocument
                            End If
                        End If
                    Next
                End If
            End Using
            dl.Dispose()
        End If
        AplikaciaWin.StartZoznamuOkien = False
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        oMdiOkno.TabbedViewMain.UzNacitane = True
        oAplikaciaWin.VynuteneRozlozenie = ""

        Dim fileInfo, fileinfoDock As System.IO.FileInfo
        fileInfo = DajFileName(2)
        fileinfoDock = DajFileName(3)
        ' Both layout files must exist, otherwise neither is applied and the navigation panel is
        ' simply made visible. A failed restore also falls back to showing that panel, and the
        ' navigation bar setting is applied in every case where the files exist.
        If (fileinfoDock.Exists And fileInfo.Exists) Then
            Try
                Try
                    oMdiOkno.DockManager1.RestoreLayoutFromXml(fileinfoDock.FullName)
                    CType(oMdiOkno.TabbedViewMain, DevExpress.XtraBars.Docking2010.Views.BaseView).RestoreLayoutFromXml(fileInfo.FullName)
                Catch ex As Exception
                    oMdiOkno.DockPanelNavigacia.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                End Try
            Finally
                oMdiOkno.NastavNavigacnyBar(oAplikaciaData.NastaveniaFw.Uzivatel.NavigEcosun)
            End Try
        Else
            oMdiOkno.DockPanelNavigacia.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
        End If
        ' Nekorektna kontrola zobrazenie lavehomeny
        If oMdiOkno.DockManager1.Panels.Count = 0 Then
            Info.Vystraha("Načítané rozloženie ľavého menu je nekorektné - ak sa nezobrazí, reštartujte aplikáciu.")
            System.IO.File.Delete(fileinfoDock.FullName)
            AplikaciaWin.MainForm.ResetMenuLayout = True
        End If
        ' zobrazovat zalozky, ak nemame zapnute pravoklkove menu
        oMdiOkno.TabbedViewMain.DocumentGroupProperties.ShowTabHeader = Not oAplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu
        oMdiOkno.TabbedViewMain.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.False
        If oMdiOkno.activateDocument IsNot Nothing Then
            If oMdiOkno.activateDocument.IsFloating Then
                oMdiOkno.TabbedViewMain.Controller.Activate(oMdiOkno.activateDocument)
            Else
                oMdiOkno.TabbedViewMain.Controller.Activate(oMdiOkno.activateDocument)
            End If
        End If
        ' Only the document that actually ends up active gets the colour image looked up by its
        ' form name.
        If oMdiOkno.TabbedViewMain.ActiveDocument IsNot Nothing Then
            oMdiOkno.TabbedViewMain.ActiveDocument.Image = bMDIMain.Okno.GetFormImageByFormName(oMdiOkno.TabbedViewMain.ActiveDocument.Form.Name)
        End If

    End Sub

    ''' <summary>
    ''' Writes the window list, both layouts and the period list. It is the counterpart of
    ''' NacitajZoznamOkienZXML and uses the same files from DajFileName.
    ''' </summary>
    Public Sub UlozZoznamOkienXML()
        oAplikaciaWin.AplikaciaData.SpolocneAppData.SortOrderRowCiselnik.SaveSortOrderRow()

        Dim lZoznamRokov As New Dictionary(Of String, String)
        Dim fileInfo As System.IO.FileInfo = DajFileName(1)
        ' Deleting the file before the data layer is created makes XPO build a new, empty store
        ' instead of reopening a damaged one.
        If oMdiOkno.VymazTVLayout Then
            If fileInfo.Exists Then
                fileInfo.Delete()
            End If
        End If
        Using dl As DevExpress.Xpo.IDataLayer = GetXmlDataLayer()

            Using lUow As New DevExpress.Xpo.UnitOfWork(dl)
                Dim cFavCol = New DevExpress.Xpo.XPCollection(Of tZoznamOkien)(lUow)
                ' All stored records are removed first, so the commit replaces the file contents
                ' with exactly the documents saved below.
                lUow.Delete(cFavCol)
                Dim pozicia As Integer = 0
                Dim lname, lnadpis As String
                lnadpis = Nothing
                lname = Nothing
                Dim lCyklus As Integer
                Dim aktivnazalozka As Boolean = False
                lCyklus = 0
                ' At most 21 docked documents are visited, because the counter is checked only
                ' after a document is saved and includes skipped documents. With the right-click
                ' menu enabled, only the document to activate is stored, and the rest are skipped.
                For Each child As DevExpress.XtraBars.Docking2010.Views.BaseDocument In CType(oMdiOkno.TabbedViewMain, DevExpress.XtraBars.Docking2010.Views.BaseView).Documents
                    aktivnazalozka = False
                    lCyklus += 1
                    'Ak je Pomparam Aktivna zalozka
                    If oMdiOkno.activateDocument?.Equals(child) Then
                        aktivnazalozka = True
                    ElseIf oAplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu Then
                        Continue For
                    End If
                    UlozDokument(cFavCol, pozicia, aktivnazalozka, child, False, lZoznamRokov)

                    If lCyklus > 20 Then
                        Exit For
                    End If
                Next


                lCyklus = 0
                ' Floating documents follow the same rule with a limit of 11. The shared pozicia
                ' continues from the docked count, so if three docked documents were saved, the
                ' first floating one gets position 3.
                For Each lChild As DevExpress.XtraBars.Docking2010.Views.BaseDocument In CType(oMdiOkno.TabbedViewMain, DevExpress.XtraBars.Docking2010.Views.BaseView).FloatDocuments
                    lCyklus += 1
                    aktivnazalozka = False
                    'Ak je Pomparam Aktivna zalozka
                    If oMdiOkno.activateDocument?.Equals(lChild) Then
                        aktivnazalozka = True
                    ElseIf oAplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu Then
                        Continue For
                    End If
                    UlozDokument(cFavCol, pozicia, aktivnazalozka, lChild, True, lZoznamRokov)

                    If lCyklus > 10 Then
                        Exit For
                    End If
                Next


                Try
                    lUow.CommitChanges()
                Catch ex As Exception
                    ' A failed commit sets VymazTVLayout, so the next save starts from a new file
                    ' and the next load shows no stale list.
                    oMdiOkno.VymazTVLayout = True
                    Throw New Exception("Chyba pri uložení zoznamu okien")
                End Try

            End Using
        End Using
        Dim fileInfo2 As System.IO.FileInfo = DajFileName(2)
        Dim fileInfoLayout As System.IO.FileInfo = DajFileName(3)
        ' The tab layout is always written, but the dock layout is written only when no menu reset
        ' is pending.
        If Not oMdiOkno.ResetMenuLayout Then oMdiOkno.DockManager1.SaveLayoutToXml(fileInfoLayout.FullName)
        CType(oMdiOkno.TabbedViewMain, DevExpress.XtraBars.Docking2010.Views.BaseView).SaveLayoutToXml(fileInfo2.FullName)

        Dim fileInfoObdobi As System.IO.FileInfo = oAplikaciaWin.SpolocneAppWin.DajZoznamObdobi
        If fileInfoObdobi.Exists Then fileInfoObdobi.Delete()
        Dim lSerializer As New XmlSerializer(GetType(List(Of String)))
        Dim lZoznamObdobi As New List(Of String)
        ' The list starts with the application's current period, marked "AKTUALNY-:", followed by
        ' each distinct period collected from the saved forms.
        If oAplikaciaWin.ROT.AppRok IsNot Nothing Then
            lZoznamObdobi.Add(String.Format("{0}{1};{2};{3}", "AKTUALNY-:", oAplikaciaWin.ROT.AppRok.Rok, oAplikaciaWin.ROT.Obdobie, CInt(oAplikaciaWin.ROT.Aplikacia)))
        End If
        If lZoznamRokov.Count > 0 Then
            For Each lRok As KeyValuePair(Of String, String) In lZoznamRokov
                lZoznamObdobi.Add(lRok.Value)
            Next
        End If
        ' The list is serialized as a plain List(Of String), so readers must deserialize it with
        ' the same type.
        Using lWriter As New System.IO.StreamWriter(fileInfoObdobi.FullName)
            lSerializer.Serialize(lWriter, lZoznamObdobi)
        End Using
    End Sub

    ''' <summary>
    ''' Adds one record for a document to the unit of work that owns FavCol. Values are taken from
    ''' the bDocumentEmpty in Tag if there is one, otherwise from a BlankForm, otherwise from a
    ''' bXtraForm. pozicia is passed ByRef so that one counter numbers both loops in the caller.
    ''' </summary>
    Private Sub UlozDokument(FavCol As DevExpress.Xpo.XPCollection(Of tZoznamOkien), ByRef pozicia As Integer, ByRef aktivnazalozka As Boolean, lTabbDocument As DevExpress.XtraBars.Docking2010.Views.BaseDocument, floatingOkna As Boolean, lZoznamRokov As Dictionary(Of String, String))
        Dim item As New tZoznamOkien(CType(FavCol.Session, DevExpress.Xpo.UnitOfWork))
        item.Pozicia = pozicia
        pozicia += 1

        Dim lbDE As bDocumentEmpty
        lbDE = CType(lTabbDocument.Tag, bDocumentEmpty)
        If Not (lbDE Is Nothing) Then
            item.NameOkna = lbDE.Name
            item.Rot = lbDE.Rot
            item.rozlozenie = lbDE.RozlozenieOkna
            item.textNadpis = lbDE.NadpisOkna
            item.Rok = lbDE.Rok
            item.OidZdroja = lbDE.OidZdroja
            item.KeyOkna = lTabbDocument.ControlName
            item.PomParam = lbDE.PomParam
        ElseIf TypeOf lTabbDocument.Form Is BlankForm Then
            item.NameOkna = "BlankForm"
            item.textNadpis = lTabbDocument.Form.Text
            item.KeyOkna = lTabbDocument.ControlName
            item.Aktivne = aktivnazalozka
        ElseIf TypeOf lTabbDocument.Form Is bXtraForm Then
            Dim lXtraForm As bXtraForm
            lXtraForm = lTabbDocument.Form
            ' Forms flagged NeukladatDoZoznamuOkien leave this method before the record is filled
            ' or added to FavCol, though pozicia has already advanced.
            If lXtraForm.NeukladatDoZoznamuOkien Then Exit Sub
            Dim lTextSpol As String = ""
            Dim lText = ""
            If lXtraForm.LayNew.JeSpolocny Then
                lTextSpol = My.Resources._Spoločné
            End If
            If lXtraForm.AplikaciaWin.ROT.Aplikacia <> Base.enApplikacia._INY Then
                ' The ROT text is "ROT:" followed by Rok, Obdobie and the application number
                ' separated by semicolons. For Rok R, Obdobie 3 and application value 2 it is
                ' ROT:R;3;2. For the active tab under the right-click menu, Rok and Obdobie come
                ' from the application data instead of the form.
                lText = String.Concat("ROT:", lXtraForm.AplikaciaWin.ROT.AppRok.Rok, ";", lXtraForm.AplikaciaWin.ROT.Obdobie, ";", CInt(lXtraForm.AplikaciaWin.ROT.Aplikacia))
                If oAplikaciaData.NastaveniaFw.Uzivatel.RightClickMenu = True And aktivnazalozka = True Then
                    lText = String.Concat("ROT:", oAplikaciaData.ROT.AppRok.Rok, ";", oAplikaciaData.ROT.Obdobie, ";", CInt(lXtraForm.AplikaciaWin.ROT.Aplikacia))
                End If
                Dim lNZalozky = String.Concat(lXtraForm.AplikaciaWin.ROT.AppRok.Rok, ";", lXtraForm.AplikaciaWin.ROT.Obdobie, ";", CInt(lXtraForm.AplikaciaWin.ROT.Aplikacia))
                ' The same text without the prefix, for example R;3;2, serves as the key, so each
                ' period is added to the caller's period list only once however many forms use it.
                If lZoznamRokov.ContainsKey(lNZalozky) = False Then
                    lZoznamRokov.Add(lNZalozky, lNZalozky)
                End If
            End If
            item.NameOkna = lXtraForm.Name.ToString
            item.Rot = lText
            item.OidZdroja = lXtraForm.OidZdroja
            item.Rok = lXtraForm.AplikaciaWin.ROT.AppRok.Rok
            ' The active view name is stored with the shared-layout suffix appended when the
            ' layout is shared, and on load this combined value is passed back through
            ' RozlozenieOkna.
            item.rozlozenie = lXtraForm.LayNew.AktivnyPohlad & lTextSpol
            item.textNadpis = lXtraForm.Text
            item.Aktivne = aktivnazalozka
            item.KeyOkna = lTabbDocument.ControlName
            item.PomParam = lXtraForm.oFormParam?.PomParam
        End If
        FavCol.Add(item)

    End Sub
End Class

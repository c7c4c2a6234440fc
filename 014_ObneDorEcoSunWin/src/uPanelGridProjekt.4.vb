' Adds toolbar actions and keyboard shortcuts to the uPanelGridProjekt grid panel. Two handlers
' set up a HromadnaZmenaPripad dialog so that one layout item is visible, with its editor
' pre-checked and enabled, and then show it modally. The order-sheet action reads the focused grid
' row and derives an FDF file name from its case number. It then calls TlacPolozkuOL, which fills
' an FDF from a PDF template into a per-user folder, lets the user open it and attaches the result
' to the focused tPripad. The timeline actions share DajCasOSPripadUloha, and GridControl_KeyDown
' maps modifier-key combinations onto the same bar buttons.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class uPanelGridProjekt
    Inherits uPanelGridProjektUloha

    ''' <summary>
    ''' Only the Zodpovedny item stays visible, its checkbox is pre-ticked and its label is replaced
    ''' by the Obchodník resource, so the dialog offers this single field. Every setting is applied
    ''' before ShowDialog, which blocks until the dialog closes.
    ''' </summary>
    Private Sub BarButtonItemZmenitObchodnika_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenitObchodnika.ItemClick
        Dim lHromadnaZmenaPripad As New HromadnaZmenaPripad(Me)
        lHromadnaZmenaPripad.LayoutControlItemOrganizacia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.LayoutControlItemStav.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.LayoutControlItemZodpovedny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        lHromadnaZmenaPripad.LayoutControlItemTermin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.LayoutControlItemDokoncene.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.LayoutControlItemPercentoDokoncenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.UcZmenaLookUpZodpovedny.bChkEdit.Checked = True
        lHromadnaZmenaPripad.UcZmenaLookUpZodpovedny.bLabel.Text = My.Resources.Resources.Obchodník
        lHromadnaZmenaPripad.UcZmenaLookUpZodpovedny.EditorIsEnabled = True
        lHromadnaZmenaPripad.IgnorovatOpravnenia = True
        lHromadnaZmenaPripad.ShowDialog()

    End Sub

    ''' <summary>
    ''' Same setup as the handler above, but only the Organizacia item is shown and its label keeps
    ''' its designer text. IgnorovatOpravnenia is again True.
    ''' </summary>
    Private Sub BarButtonItemZmenitOrganizaciu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenitOrganizaciu.ItemClick
        Dim lHromadnaZmenaPripad As New HromadnaZmenaPripad(Me)
        lHromadnaZmenaPripad.LayoutControlItemOrganizacia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        lHromadnaZmenaPripad.LayoutControlItemStav.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.LayoutControlItemZodpovedny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.LayoutControlItemTermin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.LayoutControlItemDokoncene.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.LayoutControlItemPercentoDokoncenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lHromadnaZmenaPripad.UcZmenaLookUpOrganizacia.bChkEdit.Checked = True
        lHromadnaZmenaPripad.UcZmenaLookUpOrganizacia.EditorIsEnabled = True
        lHromadnaZmenaPripad.IgnorovatOpravnenia = True

        lHromadnaZmenaPripad.ShowDialog()

    End Sub

    Private Sub BarButtonItemObjednavkovyList_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObjednavkovyList.ItemClick
        ' GetRow gives Nothing when no data row is focused, and CType passes Nothing through,
        ' which the check below handles.
        Dim lRowHandle As Integer = GridView.FocusedRowHandle
        Dim lXPObjectObneDor = CType(GridView.GetRow(lRowHandle), XPObjectObneDor)

        Dim lPripad = String.Empty
        ' This is an exact type comparison, so an object of a class derived from tPripad fails it
        ' and is treated like no selection. An empty Cislo also falls through to the shared
        ' template FDF name.
        If lXPObjectObneDor IsNot Nothing AndAlso lXPObjectObneDor.GetType = GetType(tPripad) Then
            Dim lElement As tPripad = CType(lXPObjectObneDor, tPripad)
            lPripad = lElement.Cislo
        End If
        If String.IsNullOrEmpty(lPripad) Then
            ' Without a case number the target FDF keeps the template name
            ' DodaciListObdalio_data.fdf, so every such export targets the same file in the user
            ' folder.
            TlacPolozkuOL("ObjednavkoveListy", "DodaciListObdalio.pdf", "DodaciListObdalio_data.fdf", "DodaciListObdalio.pdf", "DodaciListObdalio_data.fdf")
        Else

            ' Each case gets its own FDF, e.g. case number "P-17" gives
            ' "DodaciListObdalio_P-17.fdf". The PDF name stays shared, so all cases use one copy
            ' of the form.
            TlacPolozkuOL("ObjednavkoveListy", "DodaciListObdalio.pdf", "DodaciListObdalio_data.fdf", "DodaciListObdalio.pdf", "DodaciListObdalio_" & lPripad & ".fdf")
        End If

    End Sub

    ''' <summary>
    ''' The first argument names a subfolder of the current user's directory. The next two are
    ''' template files in the application's OBDALIOPdf default directory, and the last two are
    ''' target names in that user folder. The steps run in this order: folder creation, exporter
    ''' setup, template copy, FDF generation, optional viewing, attachment.
    ''' </summary>
    Private Sub TlacPolozkuOL(lDirectoryName As String, lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String)
        Dim lTargetPath As String
        Dim lOriginalPath As String
        Dim lXpc As XPCollectionSunDisplay
        Dim lRowHandle As Integer = GridView.FocusedRowHandle
        ' The row is captured once at the start and only used at the end, so the attachment goes
        ' to the row that was focused when the method began.
        Dim lXPObjectObneDor = CType(GridView.GetRow(lRowHandle), XPObjectObneDor)

        Dim lExpToFDF As New ExportToFDF


        lOriginalPath = Uow.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.OBDALIOPdf, EnumDefDir.Aplikacia)
        lTargetPath = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(lDirectoryName, False, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)

        ' Makes sure the per-user folder exists before anything is copied or written into it.
        Subory.AdresarKontrolaVytvor(lTargetPath, True)

        ' The exporter's source is every tPripad matching the criteria Typ = 4, loaded through the
        ' same Uow, together with this panel.
        lXpc = New XPCollectionSunDisplay(Uow, GetType(tPripad), CriteriaOperator.Parse("Typ = 4"))
        lExpToFDF.SetSourceObject(Me, lXpc)

        lExpToFDF.InitializeFiles(IO.Path.Combine(lOriginalPath, lOriginalPDFName),
                                  IO.Path.Combine(lOriginalPath, lOriginalFDFName),
                                  IO.Path.Combine(lTargetPath, lTargetPDFName),
                                  IO.Path.Combine(lTargetPath, lTargetFDFName), True)
        lExpToFDF.PripravParamObdalio()

        ' The template PDF is copied only when the target is missing, so a PDF already in the user
        ' folder is kept. CopyFile without an overwrite flag would throw if the file already
        ' existed.
        If Not My.Computer.FileSystem.FileExists(IO.Path.Combine(lTargetPath, lTargetPDFName)) Then
            My.Computer.FileSystem.CopyFile(IO.Path.Combine(lOriginalPath, lOriginalPDFName), IO.Path.Combine(lTargetPath, lTargetPDFName))
        End If
        lExpToFDF.Vytvorfdf()

        ' The message shows the FDF path, followed by a closing quote character.
        Oznam(My.Resources.Resources.Bol_vytvorený_PDF_súbor & IO.Path.Combine(lTargetPath, lTargetFDFName) & "'")

        Dim lOpenFileDialog As New OpenFileDialog()
        lOpenFileDialog.InitialDirectory = lTargetPath
        lOpenFileDialog.FileName = lTargetFDFName


        ' Only the dialog result is used: the process below starts the generated FDF path, not the
        ' file the user picked. UseShellExecute hands that file to whatever program the system
        ' associates with .fdf files.
        If lOpenFileDialog.ShowDialog() = DialogResult.OK Then
            Dim lProcess As New Process With {
                .StartInfo = New ProcessStartInfo() With {
                    .UseShellExecute = True,
                    .FileName = IO.Path.Combine(lTargetPath, lTargetFDFName)
                }
            }
            lProcess.Start()

            Dim lFileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(IO.Path.Combine(lTargetPath, lTargetPDFName))
            ' The target PDF's read-only flag is cleared while the viewer runs. WaitForExit then
            ' blocks the UI thread until that program closes.
            lFileInfo.IsReadOnly = False
            lProcess.WaitForExit()
        End If

        ' Runs whether or not the dialog was accepted, but only for an exact tPripad row. When the
        ' viewer was opened, the attachment is built from the target files after it exits.
        If lXPObjectObneDor IsNot Nothing AndAlso lXPObjectObneDor.GetType = GetType(tPripad) Then
            lExpToFDF.VytvorPDFPrilohuZoSuboruFDF(lTargetPath, lTargetPDFName, lTargetFDFName, lXPObjectObneDor)
        End If

    End Sub

    Private Sub BarButtonItemPrepocetNakladov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocetNakladov.ItemClick
        ' SpustPrepocetNakladov runs only when Yn returns True for the recalculation prompt.
        If Yn(My.Resources.Resources.Spustiť_prepočet_mzdových_nákl) Then
            SpustPrepocetNakladov()
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the timeline form closes. A form shown modally is not disposed on
    ''' close, hence the explicit Dispose.
    ''' </summary>
    Private Sub DajCasOSPripadUloha(lguid As Guid)
        Dim lGridProjektUlohaCasOs = New GridProjektUlohaCasOs(oAplikaciaWin, Typ, lguid)
        lGridProjektUlohaCasOs.ShowDialog()
        lGridProjektUlohaCasOs.Dispose()
    End Sub

    Private Sub BarButtonItemKalendarUlohPripad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKalendarUlohPripad.ItemClick
        ' Passes Guid.Empty instead of a case Oid, unlike CasovaOsZaPripad.
        DajCasOSPripadUloha(Guid.Empty)
    End Sub

    ''' <summary>
    ''' Returns Nothing when no object is focused. Otherwise CType raises InvalidCastException if
    ''' the focused object is not a tPripad.
    ''' </summary>
    Public ReadOnly Property EditPripad As tPripad
        Get
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(FocusedObject, tPripad)
            End If
        End Get
    End Property

    Private Sub BarButtonItemUlohyPripadAkt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUlohyPripadAkt.ItemClick
        CasovaOsZaPripad()
    End Sub

    ''' <summary>
    ''' Shows a warning instead of the timeline when no case is focused or the case has no items in
    ''' Ulohy. Otherwise the case Oid is passed to DajCasOSPripadUloha.
    ''' </summary>
    Private Sub CasovaOsZaPripad()
        If EditPripad Is Nothing Then
            Vystraha(My.Resources.Resources.Vyberte_si_prípad_ktorý_obsahu)
        Else
            If CType(EditPripad, tPripad).Ulohy.Count > 0 Then
                Dim lGuid As Guid
                lGuid = CType(EditPripad, tPripad).Oid
                DajCasOSPripadUloha(lGuid)
            Else
                Vystraha(My.Resources.Resources.Tento_prípad_nemá_žiadne_úlohy)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each block needs an exact modifier combination, so Ctrl+Shift+K, for example, matches none
    ''' of them. Most shortcuts fire only while their bar button is visible. Alt+K and Ctrl+K check
    ''' that visibility but call the method directly, and e.Handled is never set.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F6
                    If BarButtonItemStavZakZapo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        BarButtonItemStavZakZapo.PerformClick()
                    End If
                Case Else
            End Select
        End If

        If Not e.Control AndAlso e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.K
                    If BarButtonItemUlohyPripadAkt.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        CasovaOsZaPripad()
                    End If
                Case Keys.A
                    If BarButtonItemPresunArchiv.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        BarButtonItemPresunArchiv.PerformClick()
                    End If
                Case Keys.N
                    If BarButtonItemHromadnaAktivita.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        BarButtonItemHromadnaAktivita.PerformClick()
                    End If
                Case Keys.O
                    If BarButtonItemOpakovaneNosice.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        BarButtonItemOpakovaneNosice.PerformClick()
                    End If
                ' Alt+L and Alt+M are matched but do nothing.
                Case Keys.L
                Case Keys.M
                Case Else
            End Select

        End If

        If e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.K
                    If BarButtonItemKalendarUlohPripad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        DajCasOSPripadUloha(Guid.Empty)
                    End If
                Case Keys.H
                    If BarButtonItemAldeRixExportHTML.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        BarButtonItemAldeRixExportHTML.PerformClick()
                    End If
                Case Keys.D
                    If BarButtonItemAldeRixExportOffline.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        BarButtonItemAldeRixExportOffline.PerformClick()
                    End If
                Case Keys.F6
                    If BarButtonItemKontrolaUzavZapoziciek.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        BarButtonItemKontrolaUzavZapoziciek.PerformClick()
                    End If
                Case Else
            End Select
        End If

        If e.Control AndAlso e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.M
                    If BarButtonItemMailSablona.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        ' Ctrl+Alt+M also needs the template button to be enabled.
                        If BarButtonItemMailSablona.Enabled Then
                            BarButtonItemMailSablona.PerformClick()
                        End If
                    End If
                Case Keys.S
                    ' This SMS shortcut and Ctrl+Shift+S below click their buttons without any
                    ' visibility check.
                    btnOdoslatSmsPomocouSablony.PerformClick()
                Case Else
            End Select
        End If
        If e.Control AndAlso Not e.Alt AndAlso e.Shift Then
            Select Case e.KeyCode
                Case Keys.S
                    btnOdoslatSmsPomocouPredvolenejSablony.PerformClick()
            End Select
        End If


    End Sub

End Class

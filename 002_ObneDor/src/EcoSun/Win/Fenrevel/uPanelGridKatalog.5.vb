' Adds toolbar actions to a catalog-item grid panel, mostly bulk operations on the rows a user
' selects. These include setting a parameter value, rebuilding HTML descriptions from RTF,
' clearing the "V" mark, assigning items to or removing them from the web shop, renaming and
' removing image files, and recalculating excise tax. Most handlers share one flow: DajOznacene
' returns the chosen objects (or Nothing when cancelled), a confirmation may follow, and the
' objects are changed. The changes are then committed either through the panel's Uow or through a
' separate UnitOfWorkEcoSun, and RefreshGrid redraws the grid.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKatalog
    Inherits ObneDor.Fw.Win.uPanelGrid

#Region " PanelGridKatalog "

    ''' <summary>
    ''' Sets one parameter and its value on every selected catalog item. The user picks the
    ''' parameter type in a GridParameterPolozka dialog opened in Vyber mode, then enters the value
    ''' through VratPole.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick

        Dim BarbuttonitemUow As New UnitOfWorkEcoSun(oAplikaciaData)

        Dim ParameterPolozka As New GridParameterPolozka(oAplikaciaWin, BarbuttonitemUow)

        ' The selection is loaded into BarbuttonitemUow, the same unit of work the dialog gets, so
        ' the single CommitChanges below saves exactly these edits.
        Dim XPVybrate = DajOznacene("Hromadné pridanie hodnoty pre vybraný parameter", "Pridať hodnotu", BarbuttonitemUow, True, False, False, False, eTypVyberu.Oznacene)

        ParameterPolozka.UPanelGridParameterPolozka.Rezim = ePanelRezim.Vyber

        ' The count confirmation is asked only when Belrelin is set. Otherwise the action proceeds
        ' directly.
        If XPVybrate IsNot Nothing AndAlso (Not CType(ADE.SpolocneAppDataEcosun, SpolocneAppData).Belrelin OrElse Info.Yn($"Počet záznamov: {XPVybrate.Count}. Pokračovať?")) Then

            Select Case ParameterPolozka.ShowDialog()

                Case DialogResult.OK

                    ' VybranyObject is the row chosen in the dialog; when it is Nothing, no item
                    ' is changed.
                    Dim ParameterPolozkaTyp = CType(ParameterPolozka.UPanelGridParameterPolozka.VybranyObject, tParameterPolozka)

                    If ParameterPolozkaTyp IsNot Nothing Then

                        Dim Hodnota = VratPole("Výber hodnoty", "Hodnota typu: ", ParameterPolozkaTyp)

                        ' VratPole yields Nothing when the input box returned DBNull, and then no
                        ' item is changed.
                        If Hodnota Is Nothing Then

                            Exit Sub

                        End If

                        ' The item is linked to the chosen parameter through both its Oid and its
                        ' Idparam before SetHodnota stores the value.
                        Dim NastavHodnotu = Sub(kat As tKatalog)

                                                kat.IdParameterPolozka = ParameterPolozkaTyp.Oid

                                                kat.Idparam = ParameterPolozkaTyp.Idparam

                                                kat.SetHodnota(Hodnota)

                                            End Sub

                        XPVybrate.Cast(Of tKatalog).ForEach(Sub(x) NastavHodnotu(x))

                        ' All items are saved in one commit after the loop.
                        BarbuttonitemUow.CommitChanges()

                        RefreshGrid()

                    End If

                Case DialogResult.Cancel
                    Exit Sub
            End Select

            ParameterPolozka.Dispose()

        End If

    End Sub
    ''' <summary>
    ''' Shows an input box whose editor matches the parameter's Typ and returns what the user
    ''' entered. The result is Nothing when the box returns DBNull.
    ''' </summary>
    Function VratPole(nadpis As String, popis As String, NovyParameter As tParameterPolozka) As String
        Dim hodnota As Object = Nothing
        Dim args As New XtraInputBoxArgs()
        args.Caption = nadpis
        ' The prompt ends with the enum name of Typ, e.g. popis followed by "Datum".
        args.Prompt = popis & NovyParameter.Typ.ToString()
        args.DefaultButtonIndex = 0
        Dim repo As DevExpress.XtraEditors.BaseEdit
        Select Case NovyParameter.Typ
            Case eParameterTyp.Text
                repo = New bTextEdit
            Case eParameterTyp.Cislo
                repo = New bCalcEdit
            Case eParameterTyp.Datum
                repo = New bDateEdit
                ' Dates are shown as day.month.year.
                DirectCast(repo, DateEdit).Properties.DisplayFormat.FormatString = "dd.MM.yyyy"


            Case eParameterTyp.Logicky
                repo = New bCheckEdit
            Case eParameterTyp.HodnotaZoZoznamu
                repo = New bComboBoxEdit
                If NovyParameter.Zoznam.IsNotEmpty Then
                    ' Zoznam is split on semicolons and each entry trimmed, so "S; M ;L" gives the
                    ' choices S, M and L.
                    DirectCast(repo, DevExpress.XtraEditors.ComboBoxEdit).Properties.Items.AddRange(NovyParameter.Zoznam.Split(";"c).Select(Function(x) Trim(x)).ToList)
                End If
            Case eParameterTyp.ViacHodnotZoZoznamu
                repo = New bCheckedComboBoxEdit
                If NovyParameter.Zoznam.IsNotEmpty Then
                    ' The same list becomes check items, all unchecked at first.
                    DirectCast(repo, DevExpress.XtraEditors.CheckedComboBoxEdit).Properties.Items.AddRange(NovyParameter.Zoznam.Split(";"c).Select(Function(x) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(Trim(x), False)).ToArray)
                End If
            Case Else
                repo = Nothing
        End Select

        args.Editor = repo ' specify an editor

        ' Show blocks until the box closes and returns the editor's value.
        hodnota = DevExpress.XtraEditors.XtraInputBox.Show(args)

        repo.Dispose()

        If hodnota IsNot System.DBNull.Value Then
            Return hodnota
        End If

    End Function


    ''' <summary>
    ''' Rebuilds PoznamkaHtml from EshopPopisRtf for the selected items. The edits are committed
    ''' through the panel's own Uow.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick

        Dim XPVybrate = DajOznacene("Hromadná konverzia HTML popisov", "Aktualizovať popis", Nothing, True, False, False, False, eTypVyberu.Oznacene)

        ' The null-conditional Cast gives Nothing when the selection was cancelled, which ends the
        ' handler below.
        Dim VybrateKatalogKartyIEnum = XPVybrate?.Cast(Of tKatalog)

        If VybrateKatalogKartyIEnum Is Nothing Then

            Exit Sub

        End If

        If VybrateKatalogKartyIEnum.Count > 0 AndAlso (Not CType(ADE.SpolocneAppDataEcosun, SpolocneAppData).Belrelin OrElse Info.Yn($"Počet záznamov: {VybrateKatalogKartyIEnum.Count}. Pokračovať?")) Then

            ' Items with an empty RTF description are skipped. With Belrelin, the diacritics
            ' conversion is stored back first, so the HTML is built from the converted text.
            For Each katalogKarta In VybrateKatalogKartyIEnum.Where(Function(x) Not String.IsNullOrEmpty(x.EshopPopisRtf))

                If CType(ADE.SpolocneAppDataEcosun, SpolocneAppData).Belrelin Then

                    katalogKarta.EshopPopisRtf = katalogKarta.KonvertujDiakritiku(katalogKarta.EshopPopisRtf)

                End If

                katalogKarta.PoznamkaHtml = katalogKarta.ConvertRtfToHtml(katalogKarta.EshopPopisRtf)

            Next

            Uow.CommitChanges()

            RefreshGrid()

        End If


    End Sub


    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick

        For Each kat In TryCast(DataSource, XPCollection(Of tKatalog))

        Next

    End Sub


    ''' <summary>
    ''' Clears the "V" mark in OznacX on every row that carries it under the current grid filter,
    ''' then restores the filter, focus and selection.
    ''' </summary>
    Private Sub BarButtonItemZrusitV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZrusitV.ItemClick

        Dim Row As Object
        Dim Vykonanych = 0
        Dim i = 0
        Dim WaitForStartApp = False

        Dim filter = GridView.ActiveFilterCriteria
        Dim focus = GridView.FocusedRowHandle

        ' The user's filter is combined with OznacX = 'V' rather than replaced, so only rows
        ' visible before and marked V are selected. For example, with a filter on one category,
        ' only that category's V rows are affected.
        GridView.ActiveFilterCriteria = CriteriaOperator.And(GridView.ActiveFilterCriteria, CriteriaOperator.Parse("OznacX=?", "V"))
        GridView.SelectAll()

        ' Repainting and data refresh are suspended until the matching End calls after
        ' RefreshGrid.
        GridView.BeginUpdate()
        GridView.BeginDataUpdate()

        ' With more than one selected row the batch path runs; otherwise only the focused row is
        ' cleared.
        If GridView.SelectedRowsCount > 1 Then

            Dim oZrusene As New List(Of XPObjectObneDor)

            For nI = 0 To GridView.SelectedRowsCount - 1

                Row = GetRowPodlaTypu(GridView.GetSelectedRows()(nI))

                If Row IsNot Nothing Then

                    oZrusene.Add(CType(Row, XPObjectObneDor))

                    Vykonanych += 1

                    ' Vykonanych counts up to 100 and resets. At each such checkpoint the current
                    ' row's session is committed, unless the panel is in VyberViacerych mode.
                    If Vykonanych = 100 Then

                        Vykonanych = 0

                        If Rezim <> ePanelRezim.VyberViacerych Then

                            CType(Row.Session, UnitOfWorkSun).CommitChanges()

                        End If

                        ' i lags the row count by one at a checkpoint, so the wait window first
                        ' appears at the 500th row, showing [499]. The flag ensures it is closed
                        ' at the end.
                        If i >= 400 Then

                            SpolFun.WaitForStartApp(True, "Moment, odznačujem záznamy [" & i.ToString & "]", "", AplikaciaWin.MainForm, Nothing, False)

                            WaitForStartApp = True

                        End If

                    End If

                    i = i + 1

                End If

            Next

            ' All selected rows are collected first and only then changed.
            For Each nZaznam In oZrusene

                nZaznam.SetMemberValue("OznacX", "")

            Next

        Else

            Row = GetRowPodlaTypu(GridView.FocusedRowHandle)

            If Row IsNot Nothing Then

                CType(Row, XPObjectObneDor).SetMemberValue("OznacX", "")

            End If

        End If

        ' In VyberViacerych mode the cleared marks stay uncommitted in Uow.
        If Rezim <> ePanelRezim.VyberViacerych Then

            Uow.CommitChanges()

        End If

        GridView.ActiveFilterCriteria = filter

        RefreshGrid()

        GridView.EndDataUpdate()
        GridView.EndUpdate()

        ' Drops the select-all, so only the originally focused row ends up selected.
        GridView.UnselectRow(GridView.FocusedRowHandle)

        GridView.FocusedRowHandle = focus

        GridView.SelectRow(focus)

        If WaitForStartApp Then

            SpolFun.WaitForStartApp(0, AplikaciaWin.MainForm)

        End If

    End Sub


    Private Sub BarButtonItemZaraditWebObchod_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZaraditWebObchod.ItemClick

        ' The shared routine on uPanelGridKarta does the work for this panel; False here assigns
        ' the items, True in the next handler removes them.
        uPanelGridKarta.PriraditAleboOdraditKartyZWebovehoObchodu(False, Me)

    End Sub

    Private Sub BarButtonItemVyraditZWebovehoObchodu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyraditZWebovehoObchodu.ItemClick

        uPanelGridKarta.PriraditAleboOdraditKartyZWebovehoObchodu(True, Me)


    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNacitanieKarietzAPI.ItemClick


        ' The form is shown modally and disposed once it closes.
        Dim formNacitanieKarietzAPI As New FormNacitanieKarietzAPI(oAplikaciaWin)

        formNacitanieKarietzAPI.ShowDialog()

        formNacitanieKarietzAPI.Dispose()

    End Sub


    Private Sub btnOpravitNazvyObrazkov_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOpravitNazvyObrazkov.ItemClick

        OpravObrazky()

    End Sub




    ''' <summary>
    ''' Renames the image files of catalog items whose Cislo contains a dot, replacing the dots with
    ''' underscores, and registers each renamed file through PridatObrazok. Example: for Cislo
    ''' "AB.12", the file "AB.12_1.jpg" becomes "AB_12_1.jpg".
    ''' </summary>
    Private Sub OpravObrazky()

        Using _uow As New UnitOfWorkEcoSun(ADE)

            Cursor.Current = Cursors.WaitCursor

            ' The query runs in a private unit of work that lives for the whole repair; the wait
            ' cursor covers only the query.
            Dim katalogKartyZoZlymNazvom = _uow.Query(Of tKatalog).Where(Function(kat) kat.Cislo.Contains(".")).ToList()

            Cursor.Current = Cursors.Default

            Dim opravenychCelkovo = 0

            Dim countKatalogKartySObrazkamiZoZlymNazvom As Integer = katalogKartyZoZlymNazvom.Count

            Dim iCounter As Integer = 0

            Dim PremenujSubor As Action(Of tKatalog, FileInfo) = Sub(item, fileinfo)

                                                                     Dim oldFileInfo = fileinfo

                                                                     ' Replace acts on the full path, so every occurrence
                                                                     ' of Cislo in it is rewritten, not just the one in
                                                                     ' the file name.
                                                                     Dim newName = oldFileInfo.FullName.Replace(item.Cislo, item.Cislo.Replace(".", "_"))

                                                                     ' After MoveTo, the FileInfo refers to the new
                                                                     ' location, so the FullName and Name used below are
                                                                     ' already the renamed ones.
                                                                     oldFileInfo.MoveTo(newName)

                                                                     Dim novynazov = oldFileInfo.Name.Replace(item.Cislo, item.Cislo.Replace(".", "_"))

                                                                     item.PridatObrazok(oldFileInfo.FullName, novynazov, "")

                                                                     ' The counter is captured by the lambda and counts
                                                                     ' every file moved.
                                                                     opravenychCelkovo += 1

                                                                 End Sub

            AplikaciaWin.ProgressBarInit("Oprava názvov obrázkov katalógov s bodkou v čísle", countKatalogKartySObrazkamiZoZlymNazvom)

            For Each katalogKarta In katalogKartyZoZlymNazvom

                iCounter += 1

                AplikaciaWin.ProgressBarUpdate($"Hľadám a opravujem obrázky katalógu: {katalogKarta.Cislo}", iCounter)

                Dim adresarObrazky = ""

                Dim Obrazok As FileInfo = Nothing

                Dim DirectoryInfoObrazky As IO.DirectoryInfo

                If adresarObrazky.IsEmpty Then

                    ' Images are searched in the Karty subfolder of CestaPreObrazky, or of
                    ' ADE.Cesty.Adresar when that setting is empty.
                    DirectoryInfoObrazky = New IO.DirectoryInfo(IO.Path.Combine(If(ADE.NastaveniaFw.Global.CestaPreObrazky.IsNotEmpty, ADE.NastaveniaFw.Global.CestaPreObrazky, ADE.Cesty.Adresar), "Karty"))

                Else

                    DirectoryInfoObrazky = New IO.DirectoryInfo(IO.Path.Combine(adresarObrazky))

                End If

                If DirectoryInfoObrazky.Exists Then

                    Dim oFiles As List(Of FileInfo)

                    Try

                        ' Matches files named Cislo, an underscore and anything else, in the top
                        ' folder only.
                        oFiles = DirectoryInfoObrazky.GetFiles($"{katalogKarta.Cislo}_*.*", SearchOption.TopDirectoryOnly).ToList()

                    Catch ex As Exception

                        ' A slash or backslash in Cislo makes the search pattern point into a
                        ' subfolder, and the search can fail with DirectoryNotFoundException. In
                        ' that case all files are listed and filtered by name prefix instead; any
                        ' other exception is rethrown.
                        If TypeOf ex Is DirectoryNotFoundException AndAlso (katalogKarta.Cislo.Contains("/") OrElse katalogKarta.Cislo.Contains("\")) Then

                            oFiles = DirectoryInfoObrazky.GetFiles().ToList

                            Dim oFilesNahradne As New List(Of FileInfo)

                            oFilesNahradne.AddRange(oFiles)

                            oFiles.Clear()

                            For Each fileInfoZ As FileInfo In oFilesNahradne

                                If fileInfoZ.Name.StartsWith(katalogKarta.Cislo) Then

                                    oFiles.Add(fileInfoZ)

                                End If

                            Next

                        Else

                            Throw

                        End If

                    End Try


                    For Each fileInfo In oFiles

                        ' Files that vanished after being listed are skipped.
                        If fileInfo.Exists Then

                            PremenujSubor(katalogKarta, fileInfo)

                        End If

                    Next

                End If

            Next

            AplikaciaWin.ProgressBarClose()

            Info.Oznam($"Zmenené názvy {opravenychCelkovo} obrázkom")

        End Using


    End Sub

    Private Sub BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat.ItemClick

        AplikaciaWin.WaitCursorStart()
        ' Runs the cleanup under a wait cursor; the returned count is then reported.
        Dim pocet = tOrganizaciaRelacia.OdstranOrgRelZaznamySVazbouNaNeexistujuciKatalog(ADE)
        AplikaciaWin.WaitCursorEnd()

        Info.Oznam($"Bolo nájdených a odstránených {pocet} záznamov so zbytkovou/chybnou väzbou")

    End Sub

    ''' <summary>
    ''' Recalculates excise tax on selected items with a rate the user is asked for. The handler
    ''' does nothing unless the button's Visibility is Always.
    ''' </summary>
    Private Sub BarButtonItemPrepocetSpotrebnejDane_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetSpotrebnejDane.ItemClick
        If (Not BarButtonItemPrepocetSpotrebnejDane.Visibility = DevExpress.XtraBars.BarItemVisibility.Always) Then
            Exit Sub
        End If
        Dim NazovFunkcie As String = "Prepočet spotrebnej dane katalógu sadzbou"
        Using _uow As New UnitOfWorkEcoSun(ADE)
            ' The selection is loaded into _uow, the same unit of work PrepoctyOasis receives, and
            ' the early Exit Sub still disposes it through Using.
            Dim XPVybrate = DajOznacene(NazovFunkcie, "Potvrdiť", _uow, True, False, True, True, eTypVyberu.Oznacene)
            If XPVybrate Is Nothing OrElse XPVybrate.Count = 0 Then
                Exit Sub
            End If
            Dim SpotrebnaDanSadzba As Decimal = ADE.Nastavenia.GlobalOasis.SpotrebnaDanSadzba
            ' The configured rate is passed both as the value and as the default, formatted with
            ' four decimals.
            Info.ZadajCislo(NazovFunkcie, "Zadajte sadzbu", SpotrebnaDanSadzba, SpotrebnaDanSadzba, "n4")
            RefreshGrid()
            Dim Prepoky As New PrepoctyOasis(oAplikaciaData, _uow)
            ' The progress handler is attached only for the duration of the recalculation.
            AddHandler Prepoky.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            Prepoky.PrepocitajSpotrebnuDanSadzbou(XPVybrate.Cast(Of tKatalog), SpotrebnaDanSadzba, True, True)
            RemoveHandler Prepoky.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            RefreshGrid()
        End Using
    End Sub

    ''' <summary>
    ''' Moves every existing image file of the selected items into a "vymazane" subfolder of its own
    ''' folder. For example, C:\img\X_1.jpg goes to C:\img\vymazane\X_1.jpg.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick_4(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromOdsObr.ItemClick

        Dim Vybrate = DajOznacene("Hromadné odstránenie obrázkov", "Odstrániť obrázky", Nothing, True, False, False, False, eTypVyberu.Oznacene)

        If Vybrate IsNot Nothing Then

            ' Unlike the other bulk actions, this confirmation is always asked, regardless of
            ' Belrelin.
            If (Info.Yn("Spustením funkcie sa vymažú všetky obrázky (súbory na disku) pre vybrané karty. Pokračovať?")) Then

                For Each KartaPometer As tKatalog In Vybrate

                    For Each Obrazok In KartaPometer.Obrazky("")

                        ' Image entries whose file is missing on disk are skipped.
                        If IO.File.Exists(Obrazok.UplnyNazov) Then

                            Dim Path = IO.Path.Combine(IO.Path.GetDirectoryName(Obrazok.UplnyNazov), "vymazane")

                            If Not IO.Directory.Exists(Path) Then IO.Directory.CreateDirectory(Path)

                            ' An older copy with the same name in vymazane is deleted first,
                            ' because File.Copy without overwrite fails on an existing target.
                            If IO.File.Exists(IO.Path.Combine(Path, IO.Path.GetFileName(Obrazok.UplnyNazov))) Then

                                IO.File.Delete(IO.Path.Combine(Path, IO.Path.GetFileName(Obrazok.UplnyNazov)))

                            End If

                            ' The file is copied and then the original deleted, so the copy exists
                            ' before the original is removed.
                            IO.File.Copy(Obrazok.UplnyNazov, IO.Path.Combine(Path, IO.Path.GetFileName(Obrazok.UplnyNazov)))

                            IO.File.Delete(Obrazok.UplnyNazov)


                        End If

                    Next

                Next

                Info.Oznam("Akcia prebehla v poriadku. Obrázky boli vymazané")

            End If

        End If

    End Sub


#End Region


End Class
End Namespace

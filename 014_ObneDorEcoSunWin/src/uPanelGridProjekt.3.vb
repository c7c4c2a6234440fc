' Adds project-grid behaviour to the case panel: category icons, relabelled type text, status and
' overdue row colouring, a sub-case detail level, and editing, creating and cost recalculation of
' projects. Projects are edited through EditProjektu on the panel's shared Uow, and Rezim decides
' whether that Uow is committed. On focus change the parent case goes into _nadradenyPripad, and
' SetFormatExpression turns it into the expressions that highlight the parent row and its
' sub-cases. Option Compare Text makes the = comparisons and Select Case string matches in this
' file case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Diagram.Core
Imports DevExpress.Utils.Filtering
Imports DevExpress.Utils.Internal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet.Model
Imports System.ComponentModel.DataAnnotations
Imports System.Drawing.Design
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices.ComTypes
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class uPanelGridProjekt
    Inherits uPanelGridProjektUloha


    ''' <summary>
    ''' Only runs under the Zaldera flag and only for the "Kategoria2.Nazov" column. It gives the
    ''' cell's text editor a coloured context image chosen by category name. A name outside the six
    ''' listed cases leaves the cell drawn as usual.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell

        Dim grid As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If oAplikaciaData Is Nothing Then Return
        Dim appee As AplikaciaDataEcosun = CType(oAplikaciaData, AplikaciaDataEcosun)
        ' The null-conditional chain yields Nothing when the application data or SpolocneAppData
        ' is missing, and If treats that as False.
        If appee?.SpolocneAppData?.Zaldera Then
            If e.Column.FieldName = "Kategoria2.Nazov" Then
                Dim view As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo = TryCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo)
                ' TryCast gives Nothing for cells whose editor does not use text view info, and
                ' the check below then skips them.
                Dim textEditViewInfo As DevExpress.XtraEditors.ViewInfo.TextEditViewInfo = TryCast(view.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo)

                ' Data rows have non-negative handles, so group rows and other special rows, which
                ' have negative handles, get no icon.
                If (textEditViewInfo IsNot Nothing AndAlso e.RowHandle >= 0) Then
                    ' Rows of this view are expected to be tPripad, and the object returned by
                    ' GetRow is converted implicitly.
                    Dim tPripad As tPripad = GridView.GetRow(e.RowHandle)

                    If (tPripad IsNot Nothing AndAlso tPripad.Kategoria2 IsNot Nothing AndAlso Not String.IsNullOrEmpty(tPripad.Kategoria2.Nazov)) Then
                        Dim kategoria As String = tPripad.Kategoria2.Nazov
                        ' After each ContextImage change, CalcViewInfo recomputes the editor
                        ' layout so the image gets its space before the cell is painted.
                        Select Case kategoria
                            Case "Administratíva"
                                textEditViewInfo.ContextImage = My.Resources.Category_Purple
                                textEditViewInfo.CalcViewInfo()
                            Case "Cenová ponuka"
                                textEditViewInfo.ContextImage = My.Resources.Category_Yellow
                                textEditViewInfo.CalcViewInfo()
                            Case "Realizácia"
                                textEditViewInfo.ContextImage = My.Resources.Category_Green
                                textEditViewInfo.CalcViewInfo()
                            Case "Servisné zmluvy"
                                textEditViewInfo.ContextImage = My.Resources.Category_Blue
                                textEditViewInfo.CalcViewInfo()
                            Case "Servisný zásah"
                                textEditViewInfo.ContextImage = My.Resources.Category_Red
                                textEditViewInfo.CalcViewInfo()
                            Case "Úloha"
                                textEditViewInfo.ContextImage = My.Resources.Category_Orange
                                textEditViewInfo.CalcViewInfo()
                        End Select
                    End If
                End If
            End If
        End If
    End Sub

#Region "Master detail"
    ''' <summary>
    ''' Adds a detail level for sub-cases. Its view copies the main view's settings and events, has
    ''' no border, and loads detail rows only when a master row is expanded. The level is named
    ''' "PodPripady", the relation name by which the grid links master rows to this view.
    ''' </summary>
    Public Overrides Sub InitTreeView()
        gridViewPodpripady = New bGridView(GridControl)
        gridViewPodpripady.Assign(GridControl.MainView, True)
        gridViewPodpripady.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gridViewPodpripady.VirtualMasterDetailMode = VirtualMasterDetailMode.VirtualLoad
        Dim ln = GridControl.LevelTree.Nodes.Add("PodPripady", gridViewPodpripady)
    End Sub
#End Region

    ''' <summary>
    ''' Under the Garmedex flag, rewrites only the displayed text of the colTyp column; the
    ''' underlying cell value stays as it is. String.Replace is an ordinal, case-sensitive match
    ''' that Option Compare Text does not affect. The three replacements run in order, so a later
    ''' one also sees text produced by an earlier one.
    ''' </summary>
    Public Sub GridCustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView.CustomColumnDisplayText
        If oAplikaciaData IsNot Nothing Then
            Dim appee As AplikaciaDataEcosun = CType(oAplikaciaData, AplikaciaDataEcosun)
            If appee.SpolocneAppData.Garmedex Then
                If e.Column.Name = "colTyp" Then
                    e.DisplayText = e.DisplayText.Replace(My.Resources.Obchod, My.Resources.Cenová_ponuka0)
                    e.DisplayText = e.DisplayText.Replace("Servis", My.Resources.Rokovanie)
                    e.DisplayText = e.DisplayText.Replace(My.Resources.Zákazka, My.Resources.Služobná_cesta0)
                End If
            End If
        End If
    End Sub

    Private Sub BarButtonItemSprava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSprava.ItemClick
        ' With no focused row GetRow returns Nothing, and ZobrazSpravy is then called with no
        ' case.
        Dim prip As tPripad = Me.GridView.GetRow(Me.GridView.FocusedRowHandle)
        uPanelGridProjektUloha.ZobrazSpravy(False, Nothing, prip, oAplikaciaWin, 0)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCasovOSProjktUdalosti.ItemClick
        Dim f = New GridProjktCasOs(Me.oAplikaciaWin)
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' The bulk-change dialog receives the panel itself. A form shown with ShowDialog is not
    ''' disposed when it closes, so it is disposed here explicitly.
    ''' </summary>
    Public Overrides Sub HromadnaZmena()
        Dim f = New HromadnaZmenaData(Me)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The clicked item's Tag holds the action number passed to SpracovanieSpisu. Action 1 also
    ''' reloads the grid afterwards. Without a focused record only a warning is shown.
    ''' </summary>
    Private Sub BarButtonTrovy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim irh As Integer = GridView.FocusedRowHandle
        Dim obj As XPObjectObneDor = CType(GridView.GetRow(irh), XPObjectObneDor)
        If obj IsNot Nothing Then
            Dim n As Integer = e.Item.Tag
            EditVycisleniePravo.SpracovanieSpisu(n, obj, EditMod.EditovanyZaznam, oAplikaciaWin)
            If n = 1 Then RefreshGrid()
        Else
            Info.Vystraha(My.Resources.Vyberte_si_spis)
        End If
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSablona.ItemClick
        ' The check on the next line relies on VybranaSablona being set by the selection call; if
        ' a template is present, the edit form opens for a new record.
        GridPredpisPripad.ZobrazVyberPredpisu(oAplikaciaWin, VybranaSablona, False)
        If VybranaSablona IsNot Nothing Then EditacnyFormularSpust(EditMod.NovyZaznam, 0)
    End Sub

#Region "Projekty - spisy"
    Protected Friend Sub BarButtonItemNovySpis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Novy_spis()
    End Sub
    ''' <summary>
    ''' Builds, inside the panel's Uow, a link that ties ParentObject to a new project case carrying
    ''' the same organisation. Nothing is saved here; EditProjektu decides whether the Uow is
    ''' committed.
    ''' </summary>
    Private Sub Novy_spis()
        Dim s As New tSuvisiacaOrganizacia(Uow)
        s.Organizacia = ParentObject
        s.TypSO = tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie.Projekt
        s.Projekt = New tPripad(Uow)
        s.Projekt.Organizacia = s.Organizacia
        EditProjektu(s.Projekt)
    End Sub
    ''' <summary>
    ''' Opens the project editor with Commit = False on the shared Uow, so the editor itself does
    ''' not commit. On OK the Uow is committed in the comparison, selection and full modes, while in
    ''' DetailSpisu the changes stay pending in the Uow. On Cancel nothing is committed here either.
    ''' The parent panel is refreshed whatever the dialog result.
    ''' </summary>
    Private Sub EditProjektu(lproj As tPripad)
        Dim editDet As New EditDetailParametre
        editDet.EditMod = EditMod.EditovanyZaznam
        editDet.EditObjectType = GetType(tPripad)
        editDet.EditObject = lproj
        editDet.Commit = False
        editDet.AplikaciaWin = oAplikaciaWin
        editDet.PomocnyObjekt = oPomocnyObjekt
        editDet.Uow = Uow
        Dim f = New EditProjekt(editDet)

        If f.ShowDialog = DialogResult.OK Then
            Select Case Rezim
                Case ePanelRezim.PorovnanieSpisov, ePanelRezim.VyberSpisu
                    Uow.CommitChanges()
                Case ePanelRezim.PlnyRezim
                    Uow.CommitChanges()
                Case ePanelRezim.DetailSpisu
            End Select
        End If
        If Not IsNothing(ParentPanel) Then ParentPanel.RefreshGrid()
    End Sub

    Protected Friend Sub BarButtonItemOpravSpis_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OpravSpis()
    End Sub

    Protected Friend Sub GridControl_Click(sender As Object, e As EventArgs)
        ' The base double-click behaviour applies unless the app is Pravnik or Welnedor and the
        ' grid lists tSuvisiacaOrganizacia. Because Or does not short-circuit, both sides are
        ' always evaluated.
        If (oAplikaciaData.SpolocneAppData.Pravnik = False AndAlso oAplikaciaData.SpolocneAppData.Welnedor = False) Or GlobalData.GetCollectionObjectType(GridControl.MainView.DataSource) IsNot GetType(tSuvisiacaOrganizacia) Then
            ' The flag is cleared before GridDvojklik, which then runs the base double-click
            ' handling.
            NieBaseGridDvojklik = False
            GridDvojklik()
        Else
            ' Control.MousePosition is in screen coordinates, so it is converted to grid client
            ' coordinates before the hit test. A click on a data row either ends a selection form
            ' or edits the project, a click on the empty area below the rows creates a new
            ' project, and other hits do nothing.
            Dim p As Point = GridControl.PointToClient(Control.MousePosition)
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView.CalcHitInfo(p)
            If hi.InRow Then
                If Rezim = ePanelRezim.VyberSpisu Then
                    UkonciFormVyberom()
                Else
                    OpravSpis()
                End If

            ElseIf hi.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.EmptyRow Then
                Novy_spis()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recalculates costs for every case of type Projekt in its own unit of work, so the panel's
    ''' Uow is left untouched, and each project is committed as soon as it is processed.
    ''' NakladyPrace comes from the project's Prace. NakladyFENREVEL is the sum read from the
    ''' per-year files for each calendar year from Datum to Termin inclusive, plus the current file
    ''' (year 0). For example, a project spanning three calendar years causes four file reads.
    ''' </summary>
    Private Sub SpustPrepocetNakladov()
        Dim projekty As XPCollectionSun(Of tPripad)
        Dim cnt As Integer = 0
        Dim ss As decimal
        Dim osAdresar As String
        Dim ido As Decimal
        Dim Dajprovider As Boolean = True

        ' Without a data directory the user is warned once, and external costs are skipped. ido
        ' stays 0, so NakladyFENREVEL is overwritten with 0 for every project.
        If String.IsNullOrEmpty((CType(oAplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VfpEcoSunAdresar) Then
            Info.Vystraha(My.Resources.Nie_je_nastavená_cesta_pre_Eco, My.Resources.Náklady_z_OASIS_u_nebudú_aktua)
            Dajprovider = False
            osAdresar = String.Empty
        Else
            Dajprovider = True
            osAdresar = (CType(oAplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VfpEcoSunAdresar
        End If
        Using uowPrepocet As New UnitOfWorkEcoSun(oAplikaciaData)
            projekty = New XPCollectionSun(Of tPripad)(uowPrepocet, CriteriaOperator.Parse("Typ = ?", eTypPripadu.Projekt))
            ' Progress runs from 1 to the number of projects loaded, and cnt advances one step per
            ' project.
            Info.ProgressInicializacia(1, projekty.Count, My.Resources.Prebieha_prepočet_nákladov)
            For Each prj In projekty
                cnt += 1
                Info.Progress(cnt)
                ss = tBilancia.DajNakladyPrace(prj.Prace)
                ido = 0
                If Dajprovider = True Then
                    ' Date.MinValue marks an unset date, and both dates are needed for the yearly
                    ' files; And evaluates both sides. If Termin falls in an earlier year than
                    ' Datum, the loop runs zero times and only the current file is read.
                    If (prj.Datum > Date.MinValue And prj.Termin > Date.MinValue) Then
                        For y = CInt(prj.Datum.Year) To CInt(prj.Termin.Year)
                            ido += VratNakladyOasis(prj, osAdresar, y)
                        Next
                    End If
                    ido += VratNakladyOasis(prj, osAdresar, 0)
                End If
                prj.NakladyPrace = ss
                prj.NakladyFENREVEL = ido
                prj.SaveAndCommit()
            Next
            Info.ProgressKoniec()
        End Using
        ' The grid reloads after the separate unit of work is disposed, so it shows the values
        ' committed there.
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' StaryRok 0 selects the current pe.dbf, and any other value selects the one under the rok
    ''' folder for that year. A missing file contributes 0. The file is queried through the VFP OLE
    ''' DB provider: three amount columns are summed for rows whose cop matches the project number,
    ''' with df &gt; 0 and an empty a_pol.
    ''' </summary>
    Private Function VratNakladyOasis(Projekt As tPripad, EcoSunDataCesta As String, Optional StaryRok As Integer = 0) As Decimal
        Dim cs As String
        Dim sqlText As String
        Dim suma As Decimal
        Dim dt As DataTable = Nothing
        Dim ds As DataSet = Nothing
        Dim da As OleDb.OleDbDataAdapter = Nothing
        Dim cn As OleDb.OleDbConnection = Nothing
        Dim file As FileInfo = Nothing
        If StaryRok = 0 Then
            file = New FileInfo(Path.Combine(EcoSunDataCesta, "oasisw\subor\pe.dbf"))
        Else
            file = New FileInfo(Path.Combine(EcoSunDataCesta, String.Format("oasisw\rok{0}\subor\pe.dbf", StaryRok)))
        End If

        If file.Exists = False Then
            Return 0
        End If

        cs = "Provider=VFPOLEDB.1;Data Source=" & file.FullName
        ' NVL turns the sum of an empty match into 0, so the query always returns exactly one row
        ' and Rows(0) exists even when no record matches.
        sqlText = "SELECT NVL(SUM(suma_bez0 + suma_bezm + suma_bezv), 0) AS suma_bez, NVL(SUM(suma_dphs), 0) AS suma FROM PE WHERE (cop = ?) AND (df > 0) AND " &
                                    "(EMPTY(a_pol))"

        cn = New OleDb.OleDbConnection(cs)
        da = New OleDb.OleDbDataAdapter(sqlText, cn)
        ' The project number is passed in its string form. OLE DB binds "?" placeholders by
        ' position, so the parameter name is not significant.
        da.SelectCommand.Parameters.AddWithValue("cop", String.Format("{0}", Projekt.Cislo))
        ds = New DataSet
        ' Fill opens the closed connection itself and closes it again when it finishes.
        da.Fill(ds, "PE")
        dt = ds.Tables("PE")

        suma = CDec(dt.Rows.Item(0).Item("suma_bez"))

        Return suma
    End Function

    ''' <summary>
    ''' The focused row may be either a link object, in which case its Projekt is edited, or a case
    ''' itself. The type tests compare exact types, so instances of derived classes match neither
    ''' branch.
    ''' </summary>
    Private Sub OpravSpis()
        Dim irh As Integer = GridView.FocusedRowHandle
        Dim obj As XPObjectObneDor = CType(GridView.GetRow(irh), XPObjectObneDor)
        If obj IsNot Nothing AndAlso obj.GetType Is GetType(tSuvisiacaOrganizacia) Then
            Dim so As tSuvisiacaOrganizacia = CType(obj, tSuvisiacaOrganizacia)
            EditProjektu(so.Projekt)
        End If
        If obj IsNot Nothing AndAlso obj.GetType Is GetType(tPripad) Then
            Dim prip As tPripad = CType(obj, tPripad)
            EditProjektu(prip)
        End If

    End Sub
#End Region


#Region "Nastavenie štruktúra"
    ''' <summary>
    ''' A global panel takes the key of the first enabled module in fixed priority: projects,
    ''' business cases, service cases, approval, orders, complaints. CRM uses the Crm keys and every
    ''' other application uses the Pro keys. If no module is enabled, AkyModulViditelnost keeps its
    ''' previous value.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        Dim gl As tNastaveniaEcoSunGlobal = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        If JeGlobalny Then
            If oAplikaciaData.ROT.Aplikacia = eAplikaciaTyp.CRM Then
                If gl.CrmModulyProjekty = True Then
                    AkyModulViditelnost = "CrmModulyProjekty"
                Else
                    If gl.CrmModulyObchodnePripady = True Then
                        AkyModulViditelnost = "CrmModulyObchodnePripady"
                    Else
                        If gl.CrmModulyServisnePripady = True Then
                            AkyModulViditelnost = "CrmModulyServisnePripady"
                        Else
                            If gl.CrmModulySchvalovanie = True Then
                                AkyModulViditelnost = "CrmModulySchvalovanie"
                            Else
                                If gl.CrmModulyZakazky = True Then
                                    AkyModulViditelnost = "CrmModulyZakazky"
                                Else
                                    If gl.CrmModulyReklamacie = True Then
                                        AkyModulViditelnost = "CrmModulyReklamacie"
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                If gl.ProModulyProjekty = True Then
                    AkyModulViditelnost = "ProModulyProjekty"
                Else
                    If gl.ProModulyObchodnePripady = True Then
                        AkyModulViditelnost = "ProModulyObchodnePripady"
                    Else
                        If gl.ProModulyServisnePripady = True Then
                            AkyModulViditelnost = "ProModulyServisnePripady"
                        Else
                            If gl.ProModulySchvalovanie = True Then
                                AkyModulViditelnost = "ProModulySchvalovanie"
                            Else
                                If gl.ProModulyZakazky = True Then
                                    AkyModulViditelnost = "ProModulyZakazky"
                                Else
                                    If gl.ProModulyReklamacie = True Then
                                        AkyModulViditelnost = "ProModulyReklamacie"
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' A non-global panel takes its key from Typ. In FENREVEL only complaints map to a key, so
            ' other types keep the previous value.
            If oAplikaciaData.ROT.Aplikacia = eAplikaciaTyp.CRM Then
                Select Case Typ
                    Case eTypPripadu.Obchod
                        AkyModulViditelnost = "CrmModulyObchodnePripady"
                    Case eTypPripadu.Projekt
                        AkyModulViditelnost = "CrmModulyProjekty"
                    Case eTypPripadu.Servis
                        AkyModulViditelnost = "CrmModulyServisnePripady"
                    Case eTypPripadu.Schvaľovanie
                        AkyModulViditelnost = "CrmModulySchvalovanie"
                    Case eTypPripadu.Zákazka
                        AkyModulViditelnost = "CrmModulyZakazky"
                    Case eTypPripadu.Reklamácia
                        AkyModulViditelnost = "CrmModulyReklamacie"
                End Select
            ElseIf oAplikaciaData.ROT.Aplikacia = eAplikaciaTyp.FENREVEL Then
                Select Case Typ
                    Case eTypPripadu.Reklamácia
                        AkyModulViditelnost = "FenrevelModulyReklamacie"
                End Select

            Else
                ' Every application other than CRM and FENREVEL, Informacie included, maps Typ to
                ' the Pro keys.
                Select Case Typ
                    Case eTypPripadu.Obchod
                        AkyModulViditelnost = "ProModulyObchodnePripady"
                    Case eTypPripadu.Projekt
                        AkyModulViditelnost = "ProModulyProjekty"
                    Case eTypPripadu.Servis
                        AkyModulViditelnost = "ProModulyServisnePripady"
                    Case eTypPripadu.Schvaľovanie
                        AkyModulViditelnost = "ProModulySchvalovanie"
                    Case eTypPripadu.Zákazka
                        AkyModulViditelnost = "ProModulyZakazky"
                    Case eTypPripadu.Reklamácia
                        AkyModulViditelnost = "ProModulyReklamacie"
                End Select

            End If
        End If

        ' In Informacie and FENREVEL, order panels return here, so the base tab visibility is never
        ' applied to them.
        If oAplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Informacie Or oAplikaciaData.ROT.Aplikacia = eAplikaciaTyp.FENREVEL Then
            Select Case Typ
                Case eTypPripadu.Zákazka
                    Exit Sub
            End Select
        End If

        MyBase.NastavViditelnostZalozky(AkyModulViditelnost)
    End Sub

#End Region


    ''' <summary>
    ''' Does nothing until the panel sits in a form. Otherwise the Brarotor status colouring is
    ''' rebuilt on every refresh before the case tree panel is refreshed.
    ''' </summary>
    Private Sub uPanelGridProjekt_RefreshChildData() Handles Me.RefreshChildData
        If ParentForm Is Nothing Then Exit Sub
        If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Brarotor Then NastavBrarotor()

        ObnovPanelStromPripadu()
    End Sub


    Private Sub NastavBrarotor()
        ' Clearing first keeps repeated refreshes from stacking duplicate conditions, and it
        ' removes every condition already on the view.
        Me.GridView.FormatConditions.Clear()

        ' Status names are read from resources with the fixed "sk" culture, so the compared text
        ' does not depend on the UI language.
        NastavFarby(Color.Black, My.Resources.ResourceManager.GetString("_0_Rezervované", CultureInfo.GetCultureInfo("sk")))
        NastavFarby(Color.Blue, My.Resources.ResourceManager.GetString("_1_Nové", CultureInfo.GetCultureInfo("sk")))
        NastavFarby(Color.Orange, My.Resources.ResourceManager.GetString("_2_Vyrobené0", CultureInfo.GetCultureInfo("sk")))
        NastavFarby(Color.DarkSeaGreen, My.Resources.ResourceManager.GetString("_3_Pripr_na_vysielanie", CultureInfo.GetCultureInfo("sk")))
        NastavFarby(Color.Green, My.Resources.ResourceManager.GetString("_4_Vysiela_sa", CultureInfo.GetCultureInfo("sk")))
        NastavFarby(Color.Red, My.Resources.ResourceManager.GetString("_5_Odvysielané", CultureInfo.GetCultureInfo("sk")))
        NastavFarby(Color.Gray, My.Resources.ResourceManager.GetString("_6_Zrušené", CultureInfo.GetCultureInfo("sk")))

        ' A uniform background is set for the empty area, rows and even rows, so the status
        ' colours are the only row distinction.
        Me.GridView.Appearance.Empty.BackColor = Color.LemonChiffon
        Me.GridView.Appearance.Row.BackColor = Color.LemonChiffon
        Me.GridView.Appearance.EvenRow.BackColor = Color.LemonChiffon
    End Sub

    ''' <summary>
    ''' Adds a whole-row text colour condition for one status value. stav is appended to the
    ''' expression as-is, so its text must itself be a valid operand in the criteria syntax.
    ''' </summary>
    Private Sub NastavFarby(farba As Color, stav As String)
        Dim f As New DevExpress.XtraGrid.StyleFormatCondition With {
            .ApplyToRow = True
        }
        f.Appearance.ForeColor = farba
        f.Appearance.Options.UseForeColor = True
        f.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        f.Expression = "[Stav.Stav] = " & stav

        GridView.FormatConditions.Add(f)

    End Sub

#Region "FormatExpression"

    ''' <summary>
    ''' Rewrites the two highlight expressions: one matches sub-case rows whose Pripad.Oid is the
    ''' parent's Oid, the other matches the parent row itself. IIf evaluates both branches, and the
    ''' null-conditional keeps that evaluation from throwing when there is no parent; in that case 1
    ''' is used. Parse with a "?" parameter followed by ToString yields expression text with the
    ''' value embedded.
    ''' </summary>
    Protected Overrides Sub SetFormatExpression()
        If podPripadStyleFormat IsNot Nothing Then
            podPripadStyleFormat.Expression = CriteriaOperator.Parse("Pripad.Oid = ?", IIf(_nadradenyPripad IsNot Nothing, _nadradenyPripad?.Oid, 1)).ToString
        End If
        If nadPripadStyleFormat IsNot Nothing Then
            nadPripadStyleFormat.Expression = CriteriaOperator.Parse("Oid = ?", IIf(_nadradenyPripad IsNot Nothing, _nadradenyPripad?.Oid, 1)).ToString
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Under AldeRix, rows are coloured red when they are not finished, their status lacks
    ''' 'schválenie', and the current time is past 09:00 on the Termin day, since GetDate drops the
    ''' time and nine hours are added. If a deadline's day is today, the row turns red from 09:00
    ''' onward. UzJeConditionExpresion stops repeated calls from adding the same condition twice,
    ''' HighPriority lets it override other appearances, and on a dark background a lighter red is
    ''' used.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        If oAplikaciaData.SpolocneAppData.AldeRix = True Then
            Dim ExpressLate = CriteriaOperator.Parse("DateDiffMinute(AddHours(GetDate([Termin]), 9), Now()) > ? and not CONTAINS(Stav.Stav, 'schválenie') and Dokoncene=?", 0, False).ToString()
            If UzJeConditionExpresion(ExpressLate) Then Exit Sub

            Dim farba As Color = Color.Red
            If TmavePozadie Then farba = Color.FromArgb(254, 137, 137)

            Dim penalizacia As New Fw.Win.bStyleFormatConditionStatic
            penalizacia.Appearance.Options.HighPriority = True
            penalizacia.Appearance.Options.UseForeColor = True
            penalizacia.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            penalizacia.Expression = ExpressLate
            penalizacia.Appearance.ForeColor = farba
            penalizacia.ApplyToRow = True

            AddFormatCondition(penalizacia)
        End If

    End Sub

    ''' <summary>
    ''' Picks the case family to highlight. A focused case with sub-cases is the parent; otherwise
    ''' its own Pripad is the parent if it has one; otherwise there is none. For example, focusing a
    ''' sub-case of P highlights P and all of P's sub-cases. Negative row handles skip the update,
    ''' so the previous highlight stays.
    ''' </summary>
    Private Sub uPanelGridProjekt_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
        If e.FocusedRowHandle >= 0 Then
            Dim obj As XPObjectObneDor = CType(Me.GridView.GetRow(e.FocusedRowHandle), XPObjectObneDor)
            If obj Is Nothing Then Exit Sub
            Dim tprpis As tPripad = Nothing
            If TypeOf obj Is tPripad Then
                tprpis = CType(obj, tPripad)
            ElseIf TypeOf obj Is tSuvisiacaOrganizacia Then
                tprpis = CType(obj, tSuvisiacaOrganizacia).Projekt
            End If

            If tprpis Is Nothing Then
                _nadradenyPripad = Nothing
            Else
                If tprpis.PodPripady.Count > 0 Then
                    _nadradenyPripad = tprpis
                Else
                    If tprpis.Pripad IsNot Nothing Then
                        _nadradenyPripad = tprpis.Pripad
                    Else
                        _nadradenyPripad = Nothing
                    End If
                End If
            End If
            SetFormatExpression()
        End If
    End Sub

    ''' <summary>
    ''' Reuses the bulk-change dialog as a status-only editor. Only the status item is shown, its
    ''' editor is enabled and pre-checked, and permission checks are switched off for this dialog.
    ''' </summary>
    Private Sub BarButtonItemZmenitStav_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenitStav.ItemClick
        Dim f As New HromadnaZmenaPripad(Me)
        f.LayoutControlItemOrganizacia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        f.LayoutControlItemStav.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        f.LayoutControlItemZodpovedny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        f.LayoutControlItemTermin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        f.LayoutControlItemDokoncene.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        f.LayoutControlItemPercentoDokoncenia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        f.UcZmenaLookUpStav.bChkEdit.Checked = True
        f.UcZmenaLookUpStav.EditorIsEnabled = True
        f.IgnorovatOpravnenia = True
        f.ShowDialog()
    End Sub
End Class

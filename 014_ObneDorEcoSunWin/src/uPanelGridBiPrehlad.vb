' A grid panel that lists BI views and puts one toolbar button on the main bar for each way of
' running the focused view: Excel pivot modes, pivot table, dashboard, raw SQL data, report, PDF,
' CSV, Excel, JSON, XML, export to a folder and a query wizard. Each handler reads FocusedPrehlad,
' wraps it in a short-lived BiHelperWin and calls one helper method, and the Using block disposes
' the helper afterwards. The favourites buttons go through a permission check and then create or
' update a per-user menu record in its own unit of work before handing that record to the main
' form's menu helper.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Grid panel over tBiPrehlad objects; the base class supplies the grid, the unit of work and the
''' main-bar placement.
''' </summary>
Public Class uPanelGridBiPrehlad

#Region "Default prerobene pre Ecosun"

    ''' <summary>
    ''' Overridden to True, while ExportDoSuboru and ImportZoSuboru below route file transfer
    ''' through SpolFunES for tBiPrehlad.
    ''' </summary>
    Public Overrides Property ExportImport As Boolean = True

    'Konštruktor
    Public Sub New()
        'Initializes the form.
        Me.InitializeComponent()

        ' The bar is only populated at run time, so the designer never touches the main bar.
        If Not Systemove.IsDesignMode Then

            PridajPolozkuNaHlavnyBar(BarButtonItemBiExcelKT, 10)
            ' Sits right after the first placement, so the group separator goes on itemLink ahead
            ' of the buttons that follow.
            itemLink.BeginGroup = True
            PridajPolozkuNaHlavnyBar(BarButtonItemBiPivotTable, 11)
            PridajPolozkuNaHlavnyBar(BarButtonItemBiDashboard, 12)
            PridajPolozkuNaHlavnyBar(BarButtonItemBiRawData, 13)
            PridajPolozkuNaHlavnyBar(BarButtonItemReport, 14)
            PridajPolozkuNaHlavnyBar(BarButtonItemBiSQL, 15)
            PridajPolozkuNaHlavnyBar(BarButtonItemBiCSV, 16)
            PridajPolozkuNaHlavnyBar(BarButtonItemExcelDx, 17)
            PridajPolozkuNaHlavnyBar(BarButtonItemBi2Xml, 18)
            PridajPolozkuNaHlavnyBar(BarSubItemAddFavorites, 19)
            ' Removes whichever link is first in the favourites sub-menu's Links collection once
            ' the placement calls have run.
            BarSubItemAddFavorites.Links.Remove(BarSubItemAddFavorites.Links(0))

        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is focused; a focused object of another type makes CType throw
    ''' InvalidCastException. Every handler below passes this value to BiHelperWin.
    ''' </summary>
    Public Overridable ReadOnly Property FocusedPrehlad As tBiPrehlad
        Get
            Return CType(FocusedObject, tBiPrehlad)
        End Get
    End Property

    ''' <summary>
    ''' The Index argument is ignored, and the base always receives 20.
    ''' </summary>
    Public Overrides Sub OtvorNastavenia(Index As Integer)
        MyBase.OtvorNastavenia(20)
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Set after the base init, so this visibility wins over whatever the base assigned.
        BarButtonItemNastavenia.Visibility = BarItemVisibility.Always
    End Sub

#Region "Copy vyber objektu"
    Private Sub BarButtonItemVyber1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyber1.ItemClick
        ' A fresh collection is built on each click, so the previous selection is discarded rather
        ' than extended.
        VybranyObjectMulti = New XPCollectionSun(Uow, GetType(tBiPrehlad), False)
        ' Holds grid row handles of all selected rows; each one is turned back into its object
        ' through GetRow.
        Dim rows As Integer() = GridView.GetSelectedRows()
        For Each i As Integer In rows
            VybranyObjectMulti.Add(GridView.GetRow(i))
        Next
    End Sub
#End Region


#Region "Elements"

    Private Sub BarButtonItemBiExcelKT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBiExcelKT.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.SpustiExcelPivot(eBiExcelFunkcia.NewClick, True, "")
        End Using

    End Sub
    Private Sub BarButtonItemExcelAktualizujBezPrehladu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExcelAktualizujBezPrehladu.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.SpustiExcelPivot(eBiExcelFunkcia.UpdateKontingencnaOFF, True, "")
        End Using

    End Sub

    Private Sub BarButtonItemExcelDefault_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExcelDefault.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.SpustiExcelPivot(eBiExcelFunkcia.BageziaSimple01, True, "")
        End Using

    End Sub

    Private Sub BarButtonItemBiPivotTable_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBiPivotTable.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.ZobrazPivot()

        End Using
    End Sub

    Private Sub BarButtonItemBiDashboard_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBiDashboard.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.ZobrazDashboard()

        End Using
    End Sub

    Private Sub BarButtonItemBiRawData_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBiRawData.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.ZobrazSQLRawData()
        End Using
    End Sub

    Private Sub BarButtonItemBiCSV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBiCSV.ItemClick
        ' Unlike most handlers, the CSV and XML helpers are built without the third argument and
        ' are followed by a commit.
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin)
            bi.VytvorCSV(True)
            Try
                ' The ?. skips the commit when nothing is focused; a failing commit is caught and
                ' ignored, so the click ends quietly.
                FocusedPrehlad?.Uow.CommitChanges()
            Catch

            End Try
        End Using
    End Sub

    Private Sub BarButtonItemBiSQL_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBiSQL.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.ZobrazSQLSelect()
        End Using
    End Sub

    Private Sub BarButtonItemReport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemReport.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.VytlacRpt()
        End Using
    End Sub

    Private Sub BarButtonItemExcelDx_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExcelDx.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.VyrobSimpleXls()
        End Using
    End Sub

    Private Sub BarButtonItem1_ItemClick_4(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.VyrobSimpleJson(True)

        End Using
    End Sub

    Private Sub BarButtonItemBi2Xml_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBi2Xml.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin)
            bi.VytvorXML(True)
            Try
                ' Same commit-and-ignore pattern as the CSV handler.
                FocusedPrehlad?.Uow.CommitChanges()
            Catch

            End Try
        End Using
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExcelParametre.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.SpustiExcelPivot(eBiExcelFunkcia.NastaveniaDB, True, "")
        End Using
    End Sub

    Private Sub BarButtonItemExcelOtvor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExcelOtvor.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.SpustiExcelPivot(eBiExcelFunkcia.OpenKT, True, "")
        End Using
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemQueryBuilder.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.VyvolajQueryWizard()
        End Using

    End Sub

#End Region

#Region "Pridanie do obľúbených"
    ''' <summary>
    ''' lkoho is cast straight to enumTypMenuZaznam. A record matching this view's Oid, that type
    ''' and the current user is reused, so a second click for the same view and type updates the
    ''' existing entry instead of adding another one.
    ''' </summary>
    Private Sub pridajDoFavoritMenu(lkoho As Integer)

        If FocusedPrehlad IsNot Nothing Then

            ' The main form must be an frmMdiEcoSunMain, otherwise CType throws; when its
            ' aktivnyMenuHelper is Nothing, the click does nothing.
            With CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, frmMdiEcoSunMain)


                If .aktivnyMenuHelper IsNot Nothing Then
                    ' A separate unit of work keeps the menu record's commit apart from the grid's
                    ' own Uow, and it is disposed when the block ends.
                    Using uowMenu As New UnitOfWorkSun(oAplikaciaData)
                        Dim typ As enumTypMenuZaznam = CType(lkoho, enumTypMenuZaznam)
                        Dim oMenuZaznam As tMenuZaznam = Nothing
                        oMenuZaznam = uowMenu.FindObject(Of tMenuZaznam)(
                            CriteriaOperator.Parse($"{NameOf(tMenuZaznam.OidZdroj)}= ? and {NameOf(tMenuZaznam.Typ)}= ? and {NameOf(tMenuZaznam.Uzivatel)}.Oid= ?", FocusedPrehlad.Oid, typ, oAplikaciaData.AktualnyUzivatel.Oid))
                        If oMenuZaznam Is Nothing Then
                            oMenuZaznam = New tMenuZaznam(uowMenu)
                            oMenuZaznam.Aplikacia = eAplikaciaTyp.BIData
                            oMenuZaznam.OidZdroj = FocusedPrehlad.Oid
                            ' Stores the full type name resolved through the data dictionary for
                            ' the focused object.
                            oMenuZaznam.Tabulka = oAplikaciaData.DictionarySun.GetClassInfo(FocusedPrehlad).ClassType.ToString
                            oMenuZaznam.Typ = typ
                            ' The user is loaded through uowMenu, so the reference belongs to the
                            ' same unit of work that commits the record.
                            oMenuZaznam.Uzivatel = oAplikaciaData.AktualnyUzivatelFromUnit(uowMenu)

                        End If

                        ' Refreshed on both new and existing records, so a renamed view updates
                        ' its favourite caption.
                        oMenuZaznam.Nazov = FocusedPrehlad.CisloPopis
                        uowMenu.CommitChanges()
                        ' Runs only after the commit, so the menu receives a saved record.
                        .aktivnyMenuHelper.PridajMenuZaznam(oMenuZaznam)


                    End Using
                End If
            End With

        Else
            Info.Vystraha(My.Resources.BiNieJeVybranyPrehlad)
        End If
    End Sub
    Private Sub BarButtonAddFavorites_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFavAddExcel.ItemClick, BarButtonItemFavAddDash.ItemClick, BarButtonItemFavAddDXExcel.ItemClick, BarButtonItemFavAddPivot.ItemClick, BarButtonItemFavAddTlac.ItemClick

        Dim lkoho As Integer
        ' With nothing focused, ?. yields Nothing, Nothing = False is Nothing, and If treats that
        ' as false. Control then reaches pridajDoFavoritMenu, which shows the "no view selected"
        ' warning.
        If FocusedPrehlad?.MamOpravnenieSpustat = False Then
            Info.Zakaz(String.Format(My.Resources.BiNemaOpravnenieSpustat, FocusedPrehlad.CisloPopis))
            Exit Sub
        End If
        ' Each favourites button carries its menu type in Tag. For example, a Tag of 3 becomes the
        ' integer 3 and then enum value 3; the sender must be a BarButtonItem for DirectCast to
        ' succeed.
        lkoho = CInt(DirectCast(e.Item, BarButtonItem).Tag)
        Call pridajDoFavoritMenu(lkoho)
    End Sub
#End Region

    Private Sub BarButtonItem1_ItemClick_2(sender As Object, e As ItemClickEventArgs) Handles BarButtonReportToPdf.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.VytlacRptPdf()
        End Using
    End Sub

    Private Sub BarButtonItem1_ItemClick_3(sender As Object, e As ItemClickEventArgs) Handles BarButtonExport.ItemClick
        Using bi As New BiHelperWin(FocusedPrehlad, oAplikaciaWin, True)
            bi.UrobExportDoAdresara()
        End Using
    End Sub

#End Region

    Private Sub uPanelGridBiPrehlad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            ' Assumes the parent form is a bXtraForm whose application data is
            ' AplikaciaDataEcosun. Or evaluates both flags, and either one switches the captions.
            If CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Or CType(CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                'pre tieto databazy robime vo vede novy model
                BarButtonItemBiPivotTable.Caption = My.Resources.BiGrafickeZobrazenie
                ' CaptionGlyph shows text beside the icon so the replaced captions are visible.
                BarButtonItemBiPivotTable.PaintStyle = BarItemPaintStyle.CaptionGlyph
                BarButtonItemBiDashboard.Caption = My.Resources.BiUkazovatele
                BarButtonItemBiDashboard.PaintStyle = BarItemPaintStyle.CaptionGlyph

            End If
        End If
    End Sub

    Public Overrides Sub ExportDoSuboru()
        ' Delegates to the shared routine with the BI view type and this panel.
        SpolFunES.ExportDoSuboru(GetType(tBiPrehlad), Me)
    End Sub

    Public Overrides Sub ImportZoSuboru()
        ' Mirror of the export, again typed to tBiPrehlad.
        SpolFunES.ImportZoSuboru(GetType(tBiPrehlad), Me)
    End Sub


End Class

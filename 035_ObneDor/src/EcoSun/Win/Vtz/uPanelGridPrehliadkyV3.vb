' Extends uPanelGrid to list tPrehliadka rows, adding report registration, row colouring, HTML
' group headers and toolbar actions for revision reports, invoicing and unlocking. The constructor
' registers print and Snap reports. PoInit and the PoInitPanelu handler then adjust bar items and
' PHP reports according to the parent form, the global settings and the user's access. Toolbar
' clicks read the focused grid row and send it either to a report preview or to an edit form. The
' shared Zobraz methods reload that row by Oid in a new unit of work before opening the form.
' Focus and row-count changes of GridView are passed on as the panel's own events.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win.SnapPrehladBase
Imports DevExpress.Data.Helpers
Imports ObneDor.EcoSun.Win.Vtz.ReviznaSprava
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Vtz
Public Class uPanelGridPrehliadkyV3
    Inherits uPanelGrid

    ''' <summary>
    ''' Overrides the base hook so this panel's bar uses Konstanty.BackColorPrehliadka.
    ''' </summary>
    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPrehliadka
    End Sub

    Public Sub New()
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
        ' The guard keeps bar and report setup from running when the designer instantiates the
        ' control.
        If Not Systemove.IsDesignMode Then
            PridajPolozkyNaHlavnyBar(BarRevizneSpravy, 9)
            PrintReports.Add("Prehliadka_PHP", New ObjektTlace("rptPrehliadkaPHP", True, True))
            PrintReports.Add("Prehliadka_hydrantu", New ObjektTlace("rptPrehliadkaHydrantu", True, True))
            PrintReports.Add("Prehliadka_uzáveru", New ObjektTlace("rptProtokolUzaveru", True, True))
            ' The SnapReports keys also serve as display text, because
            ' BarButtonItemTlacRS_ItemClick lists them with underscores turned into spaces.
            SnapReports.Add("Revízna_správa_pre_Elektrický_spotrebič_(z_prehliadky)", New ObjektTlace("snpElektrickeSpotrebiceZPrehliadky1", True, True))
            SnapReports.Add("Revízna_správa_pre_Ručné_náradie_(z_prehliadky)", New ObjektTlace("snpElektrickeRucneNaradieZPrehliadky1", True, True))
            SnapReports.Add("Revízna_správa_pre_Plynové_zariadenie_(vzor_1)", New ObjektTlace("snpPlynoveZariadenie", True, True))
            SnapReports.Add("Revízna_správa_pre_Plynové_zariadenie_(vzor_2)", New ObjektTlace("snpPlynoveZariadenie2", True, True))
            SnapReports.Add("Výťah_(malý)", New ObjektTlace("snpVytahMaly", True, True))
            SnapReports.Add("Výťah_(veľký)", New ObjektTlace("snpVytahVelky", True, True))
        End If

    End Sub

    ''' <summary>
    ''' Only the name snpReviznaSprava is handled here. For it the method builds and shows its own
    ''' Snap preview and then sets the ByRef reportName to Nothing, so the caller gets no name back.
    ''' Any other name is returned unchanged after the base call.
    ''' </summary>
    Public Overrides Sub PripravSnap(ByRef reportName As String)
        MyBase.PripravSnap(reportName)

        If reportName = "snpReviznaSprava" Then

            Dim lPrehliadka As tPrehliadka = Nothing
            Dim lSnapPrehlad As SnapPrehladBase
            ' The Snap viewer type comes from SpolocneAppWin.TypSnapu and is created late-bound
            ' with the main form, the report name, this panel's name and the parent form's name.
            lSnapPrehlad = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypSnapu, AplikaciaWin.MainForm, Nothing, reportName, Me.Name.ToString, Me.ParentForm.Name.ToString)
            lSnapPrehlad.PripravData(Me, True)
            If Not lSnapPrehlad.oSnapDataSourceDictionary.GetDefDS Is Nothing Then
                Dim lDataSource As DevExpress.Snap.Core.API.DataSourceInfo = lSnapPrehlad.oSnapDataSourceDictionary.GetDefDS().oDataSource
                ' The first object of the default data source is taken as the tPrehliadka. When
                ' there is no default source, lPrehliadka stays Nothing.
                lPrehliadka = lDataSource.DataSource(0)
            End If

            ' Without a tPrehliadka the method returns before any preview is shown and before
            ' reportName is cleared.
            If lPrehliadka Is Nothing Then
                Exit Sub
            Else
                ' The tReviznaSpravaKapitoly records whose Prehliadka equals that object are
                ' loaded through the panel's Uow and added as an extra collection before the
                ' preview opens.
                Dim lRevizneSpravyKap As New XPCollectionSun(Uow, GetType(tReviznaSpravaKapitoly), CriteriaOperator.Parse("Prehliadka = ?", lPrehliadka))
                lSnapPrehlad.oSnapDataSourceDictionary.AddCollection(Nothing, lRevizneSpravyKap, 0)
                lSnapPrehlad.ShowPreviewReport()
            End If

            reportName = Nothing
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Handles BarButtonItemReviznaSprava. It opens a ReviznaSprava window seeded from the focused
    ''' row's Datum, Zariadenie.DruhVtz, Organizacia, Prevadzka and
    ''' DefiniciaPrehliadky.Definicia.DruhPrehliadky, so each of these must be reachable.
    ''' </summary>
    Private Sub BarButtonItemGenerovanePrehliadky_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemReviznaSprava.ItemClick
        Dim Prehliadka As tPrehliadka = CType(GridView.GetRow(GridView.FocusedRowHandle), tPrehliadka)
        Dim ReviznySprava As ReviznaSprava = New ReviznaSprava(oAplikaciaWin, Me, Prehliadka.Datum, Prehliadka.Zariadenie.DruhVtz, Prehliadka.Organizacia, Prehliadka.Prevadzka, Prehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky)
        ReviznySprava.Show()
    End Sub

    ''' <summary>
    ''' Reapplies the row styling whenever the grid gets a new data source.
    ''' </summary>
    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        SetRowStyle()
    End Sub

    Public Overrides Sub PoInit()

        MyBase.PoInit()

        BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always

        If Not ParentForm Is Nothing Then
            'Revizne spravy su viditelne ak sa nachadzame vo formulvari editacii prislusnych zariadeni,
            If ParentForm.GetType Is GetType(GridZariadeniePHPV3) Or
               ParentForm.GetType Is GetType(EditPHPV3) Then
                PrintReports.Add("Revízna_správa_PHP_-_pravidelná_prehliadka", New ObjektTlace("rptReviznaSpravaPHP_PravidelnaPrehliadka", True, False))
                PrintReports.Add("Revízna_správa_PHP_-_tlaková_skúška", New ObjektTlace("rptReviznaSpravaPHP_TlakovaSkuska", True, False))
                BarButtonItemUnlock.Visibility = BarItemVisibility.Never
            ElseIf ParentForm.GetType Is GetType(EditPrehliadka) Then
                If ParentObject.GetType() Is GetType(tVtzZariadeniePHP) Then
                    PrintReports.Add("Revízna_správa_PHP_-_pravidelná_prehliadka", New ObjektTlace("rptReviznaSpravaPHP_PravidelnaPrehliadka", True, False))
                    PrintReports.Add("Revízna_správa_PHP_-_tlaková_skúška", New ObjektTlace("rptReviznaSpravaPHP_TlakovaSkuska", True, False))
                    BarButtonItemUnlock.Visibility = BarItemVisibility.Never
                End If
            End If
        End If

        ' The invoicing bar items are added only when VtzModulyFakturacia is on in the global
        ' settings.
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzModulyFakturacia = True Then
            PridajPolozkyNaHlavnyBar(BarZaldera, 8)
        End If
        ' When RevSpravy2020 is on, the Snap report picker button is hidden. Otherwise it is
        ' shown.
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.RevSpravy2020 = True Then
            BarButtonItemTlacRS.Visibility = BarItemVisibility.Never
        Else
            BarButtonItemTlacRS.Visibility = BarItemVisibility.Always
        End If

        SetRowStyle()

    End Sub

    Public Overrides Sub HromadnaZmena()

        ' The dialog is modal, so the method returns only after HromadnaZmenaData closes.
        Dim frmEdit As New HromadnaZmenaData(Me)
        frmEdit.ShowDialog()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Runs from PoInit and on each DataSourceChanged. Besides the base styling it adds the colour
    ''' rules and turns on a single-row group panel with Office2003 group drawing.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        SetRowColors()
        'Skupinovanie
        GridView.OptionsView.ShowGroupPanel = True
        GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True

        GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
    End Sub

    Private Sub SetRowColors()

        ' Both rules colour the whole row's text salmon. This first rule applies to rows whose
        ' TrebaPrehliadku is true.
        Dim lFormatCondition As New bStyleFormatConditionStatic()
        lFormatCondition.ApplyToRow = True
        lFormatCondition.Appearance.ForeColor = Color.Salmon
        lFormatCondition.Appearance.Options.UseForeColor = True
        lFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        lFormatCondition.Expression = "[TrebaPrehliadku] = true"
        AddFormatCondition(lFormatCondition)

        Dim lFormatCondition2 As New bStyleFormatConditionStatic()
        lFormatCondition2.ApplyToRow = True
        lFormatCondition2.Appearance.ForeColor = Color.Salmon
        lFormatCondition2.Appearance.Options.UseForeColor = True
        lFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression

        ' UpozornovatDni is inserted into the expression text. With a value of 14 the condition
        ' reads [Termin] < AddDays(Now(),14) and [Datum]= ?, so a row whose Termin falls before
        ' now plus 14 days is coloured when its Datum also matches.
        lFormatCondition2.Expression = String.Format("[Termin] < AddDays(Now(),{0}) and [Datum]= ?", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UpozornovatDni)
        AddFormatCondition(lFormatCondition2)

    End Sub
    ''' <summary>
    ''' Deleguje zmenu riadkov gridu Grid panelu
    ''' </summary>
    Public Sub VyvolajZmenaRiadkovGridu(sender As Object, e As EventArgs) Handles GridView.RowCountChanged
        RaiseEvent ZmenaRiadkovGridu(sender, e)
    End Sub

    ''' <summary>
    ''' The row's Oid is read late-bound and the object is reloaded in a new UnitOfWorkEcoSun, so
    ''' the form works on its own object instance rather than the grid's. A Nothing row opens the
    ''' form without a tPrehliadka.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin, ByVal parentControl As Control)

        Dim frmEdit As EditReviznaSprava
        If Not (lViewGetRow Is Nothing) Then
            Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Dim lPrehl As tPrehliadka = uow.GetObjectByKey(Of tPrehliadka)(lViewGetRow.Oid)
            frmEdit = New EditReviznaSprava(oAplikaciaWin, lPrehl)
        Else
            frmEdit = New EditReviznaSprava(oAplikaciaWin)
        End If

        ' The form is shown only when existujeRS is True. Otherwise it is never displayed.
        If frmEdit.existujeRS Then
            frmEdit.GridFormParam.VolajuciPrvok = parentControl
            frmEdit.Show()
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Same flow as ZobrazRevizneSpravy but with EditReviznaSpravaN. BarReviznaSprava_ItemClick
    ''' chooses this method when RevSpravy2020 is on.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravyN(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin, ByVal parentControl As Control)

        Dim frmEdit As EditReviznaSpravaN
        If Not (lViewGetRow Is Nothing) Then
            Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Dim lPrehl As tPrehliadka = uow.GetObjectByKey(Of tPrehliadka)(lViewGetRow.Oid)
            frmEdit = New EditReviznaSpravaN(oAplikaciaWin, lPrehl)
        Else
            frmEdit = New EditReviznaSpravaN(oAplikaciaWin)
        End If

        If frmEdit.existujeRS Then
            frmEdit.GridFormParam.VolajuciPrvok = parentControl
            frmEdit.Show()
            Exit Sub
        End If


    End Sub

    Public Shared Sub ZobrazReviznuSpravuPHP(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin, ByVal parentControl As Control)
        Dim lReportName As String = String.Empty

        If Not (lViewGetRow Is Nothing) Then
            Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Dim lPrehl As tPrehliadka = uow.GetObjectByKey(Of tPrehliadka)(lViewGetRow.Oid)
            ' Only the names Pravidelná prehliadka and Tlaková skúška select a report. Any other
            ' name, or a missing DruhPrehliadky, leaves lReportName empty, and that empty name is
            ' still passed to the report.
            If Not lPrehl.DruhPrehliadky Is Nothing Then
                If lPrehl.DruhPrehliadky.Nazov = "Pravidelná prehliadka" Then
                    lReportName = "rptReviznaSpravaPHP_PravidelnaPrehliadka"
                ElseIf lPrehl.DruhPrehliadky.Nazov = "Tlaková skúška" Then
                    lReportName = "rptReviznaSpravaPHP_TlakovaSkuska"
                End If
            End If
            ' The single reloaded object is wrapped in a collection because the report type is
            ' constructed from a source collection and its element type.
            Dim lPHPs As New XPCollectionSun(uow, GetType(tPrehliadka), False)
            lPHPs.Add(lPrehl)
            Dim lReportPrehlad As ReportPrehladBase
            lReportPrehlad = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu, AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), lPHPs, lReportName, parentControl.Name.ToString, String.Empty, Nothing, False)
            lReportPrehlad.ShowPreviewReport(Nothing, Nothing, False)
        End If

    End Sub

    ''' <summary>
    ''' The checks run in order: a focused row must exist, and then its Dokoncene must be set. Only
    ''' after both checks is a report or form opened.
    ''' </summary>
    Private Sub BarReviznaSprava_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonReviznaSprava.ItemClick

        Dim lViewGetRow As Object = GridView.GetRow(GridView.FocusedRowHandle)

        If lViewGetRow Is Nothing Then
            Info.Vystraha("Revíznu správu je možné vytvoriť len k existujúcej prehliadke !")
        Else
            Dim lPrehliadka As tPrehliadka = lViewGetRow
            If lPrehliadka.Dokoncene = False Then
                Info.Vystraha("Revíznu správu je možné vytvoriť len k vykonanej prehliadke !")
            Else
                ' The caller handed on to the forms is ParentPanel when there is one, otherwise
                ' the parent form.
                Dim lParentControl As Control = ParentPanel
                If lParentControl Is Nothing Then lParentControl = Me.ParentForm

                ' PHP devices get the report preview. Every other row, including one without a
                ' Zariadenie, goes to the form that RevSpravy2020 selects.
                If Not lPrehliadka.Zariadenie Is Nothing AndAlso
                    lPrehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.PHP Then
                    ZobrazReviznuSpravuPHP(lPrehliadka, oAplikaciaWin, lParentControl)
                Else
                    If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.RevSpravy2020 = True Then
                        ZobrazRevizneSpravyN(lPrehliadka, oAplikaciaWin, lParentControl)
                    Else
                        ZobrazRevizneSpravy(lPrehliadka, oAplikaciaWin, lParentControl)
                    End If
                End If
            End If
        End If

    End Sub

#Region "zmena riadkov gridu"
    Public Event ZmenaRiadkovGridu(ByVal sender As Object, ByVal e As EventArgs)
#End Region
    Public Delegate Sub ZmenaRiadkuEventHandler(ByVal PanelGrid As uPanelGridPrehliadkyV3)
    ''' <summary>
    ''' Raised on each focused-row change, passing the panel itself so handlers can read its focused
    ''' row.
    ''' </summary>
    Public Event ZmenaRiadku As ZmenaRiadkuEventHandler
    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent ZmenaRiadku(Me)
    End Sub

    ''' <summary>
    ''' Only a focused row in state Uzavretá is switched to Otvorená and saved at once with
    ''' SaveAndCommit. Any other state, or no focused row, leaves the data unchanged and shows no
    ''' message.
    ''' </summary>
    Private Sub BarButtonItemUnlock_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUnlock.ItemClick
        Dim lViewGetRow As Object = GridView.GetRow(GridView.FocusedRowHandle)

        If Not (lViewGetRow Is Nothing) Then
            Dim lPrehliadka As tPrehliadka = lViewGetRow

            If lPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
                lPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená
                lPrehliadka.SaveAndCommit()
                Info.Vystraha("Revízna správa je sprístupnená pre editáciu !")
            End If
        End If
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The base method always receives the fixed key VtzModulyPrehliadky.
        MyBase.NastavViditelnostZalozky("VtzModulyPrehliadky")
    End Sub

    ''' <summary>
    ''' Both revision buttons follow the VtzModulyRevizneSpravy setting. A user whose
    ''' ZobrazitCenyVTZ access is Zakazany never sees the invoicing button, whatever
    ''' VtzModulyFakturacia says. For other users that setting decides.
    ''' </summary>
    Private Sub uPanelGridPrehliadky_PoInitPanelu1(PanelGrid As uPanelGrid) Handles MyBase.PoInitPanelu
        NastavViditelnostTlacidla(BarButtonReviznaSprava, "VtzModulyRevizneSpravy")
        NastavViditelnostTlacidla(BarButtonItemUnlock, "VtzModulyRevizneSpravy")

        If oAplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = ePristup.Zakazany Then
            BarButtonItemFakturacia.Visibility = BarItemVisibility.Never
        Else
            NastavViditelnostTlacidla(BarButtonItemFakturacia, "VtzModulyFakturacia")
        End If
    End Sub

    Private Sub BarButtonItemFakturacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFakturacia.ItemClick
        Dim lFormFaktura As EditVyberFakturacia = New EditVyberFakturacia(oAplikaciaWin, Me)
        ' The window is shown non-modally and receives this panel.
        lFormFaktura.Show()
    End Sub

    Private Sub BarButtonItemTlacRS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlacRS.ItemClick
        ' The modal picker edits a new tAnalyzaSql in its own UnitOfWorkSun, with Commit False and
        ' New_CreateDoc mode. SnapUni receives SnapReports as its report set.
        Dim lE As New EditDetailParametre()
        lE.EditObject = New tAnalyzaSql(New UnitOfWorkSun(oAplikaciaWin.AplikaciaData))
        lE.Commit = False
        lE.EditMod = EditMod.New_CreateDoc
        lE.AplikaciaWin = oAplikaciaWin
        lE.PanelGrid = Me

        Dim lEditDetail As New SnapUni(lE)
        lEditDetail.PrintReports = SnapReports
        lEditDetail.editpanel = Nothing
        lEditDetail.BarHlavny.Visible = False
        lEditDetail.ListBoxField.Visible = True

        If Not IsNothing(SnapReports) Then
            ' Keys are listed with underscores replaced by spaces, so Výťah_(malý) appears as
            ' Výťah (malý).
            For Each lReport In SnapReports
                lEditDetail.ListBoxField.Items.Add(lReport.Key.Replace("_", " "))
            Next
        End If

        lEditDetail.ShowDialog()
    End Sub

    ''' <summary>
    ''' Group headers are rewritten as HTML markup, which is why AllowHtmlDrawGroups is set on every
    ''' draw. Grouping by Dokoncene shows Vykonané or Nevykonané, based on the row at e.RowHandle.
    ''' Grouping by DruhPrehliadky.Nazov shows the group value, or Prehliadka when that value is
    ''' empty. Both append the group summary text, and other columns keep the default header.
    ''' </summary>
    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim lInfo As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        Dim lDokoncene As Boolean = False

        Me.GridView.OptionsView.AllowHtmlDrawGroups = True
        If lInfo.Column.FieldName = "Dokoncene" Then
            lDokoncene = CType(GridView.GetRow(e.RowHandle), tPrehliadka).Dokoncene
            If lDokoncene Then
                lInfo.GroupText = "<color=OrangeRed>Vykonané</color> "
            Else
                lInfo.GroupText = "<color=OrangeRed>Nevykonané</color> "
            End If
            lInfo.GroupText &= "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf lInfo.Column.FieldName = "DruhPrehliadky.Nazov" Then
            If String.IsNullOrEmpty(lInfo.GroupValueText) = True Then lInfo.GroupText = "<color=LightGreen>Prehliadka</color> " Else lInfo.GroupText = "<color=LightGreen>" & lInfo.GroupValueText & "</color> "
            lInfo.GroupText &= "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If

    End Sub

    ''' <summary>
    ''' Only the DefiniciaPrehliadky.Interval cells are centred. Other columns keep their default
    ''' alignment.
    ''' </summary>
    Private Sub GridView_RowCellDefaultAlignment(sender As Object, e As RowCellAlignmentEventArgs) Handles GridView.RowCellDefaultAlignment
        If e.Column.FieldName = "DefiniciaPrehliadky.Interval" Then
            e.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        End If
    End Sub
End Class
End Namespace

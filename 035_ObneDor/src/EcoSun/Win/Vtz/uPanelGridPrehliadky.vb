' Grid panel for inspection records (tPrehliadka) that extends uPanelGrid with its own bar colour,
' print and Snap report lists, row colouring, HTML group captions and buttons for revision
' reports, unlocking and invoicing. The constructor fills PrintReports and SnapReports. PoInit
' then adds the PHP reports and shows buttons depending on the parent form type and the global
' settings, and it reapplies the row style, which is also reapplied whenever the grid's data
' source changes. Actions read the focused row from GridView as a tPrehliadka. The shared Zobraz*
' methods reload that inspection by its Oid into a new unit of work before opening an edit form or
' a report preview, and two events pass grid changes on to owners.
#Region "Imports"
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
#End Region

Namespace EcoSun.Win.Vtz
Public Class uPanelGridPrehliadky
    Inherits uPanelGrid

    ''' <summary>
    ''' Supplies the inspection colour that the base panel uses as BarBackgroundColor for its bars.
    ''' </summary>
    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPrehliadka
    End Sub

    Public Sub New()
        InitializeComponent()

        ' In the designer the constructor stops right after InitializeComponent, so no bar items
        ' or reports are registered there.
        If Systemove.IsDesignMode Then Exit Sub

        ' The base helper adds the BarRevizneSpravy items to the main bar with the number 9;
        ' PoInit adds BarZaldera the same way with 8.
        PridajPolozkyNaHlavnyBar(BarRevizneSpravy, 9)

        ' Keys use underscores in place of spaces; the ObjektTlace value names the report layout
        ' that is loaded.
        PrintReports.Add("Prehliadka_PHP", New ObjektTlace("rptPrehliadkaPHP", True, True))
        PrintReports.Add("Prehliadka_hydrantu", New ObjektTlace("rptPrehliadkaHydrantu", True, True))
        PrintReports.Add("Prehliadka_uzáveru", New ObjektTlace("rptProtokolUzaveru", True, True))


        ' SnapReports is the same dictionary later handed to SnapUni by the print-parameters
        ' button, whose list box shows these keys.
        SnapReports.Add("Revízna_správa_pre_Elektrický_spotrebič_(z_prehliadky)", New ObjektTlace("snpElektrickeSpotrebiceZPrehliadky1", True, True))
        SnapReports.Add("Revízna_správa_pre_Ručné_náradie_(z_prehliadky)", New ObjektTlace("snpElektrickeRucneNaradieZPrehliadky1", True, True))
        SnapReports.Add("Revízna_správa_pre_Plynové_zariadenie_(vzor_1)", New ObjektTlace("snpPlynoveZariadenie", True, True))
        SnapReports.Add("Revízna_správa_pre_Plynové_zariadenie_(vzor_2)", New ObjektTlace("snpPlynoveZariadenie2", True, True))
        SnapReports.Add("Výťah_(malý)", New ObjektTlace("snpVytahMaly", True, True))
        SnapReports.Add("Výťah_(veľký)", New ObjektTlace("snpVytahVelky", True, True))
    End Sub

    ''' <summary>
    ''' reportName is ByRef so the override can tell the caller that the report was already handled:
    ''' for snpReviznaSprava the preview is shown here and the name comes back as Nothing.
    ''' </summary>
    Public Overrides Sub PripravSnap(ByRef reportName As String)
        Dim dsInfo As DevExpress.Snap.Core.API.DataSourceInfo
        Dim oCollection As XPCollectionSun, oPrehliadka As tPrehliadka = Nothing
        ' Base preparation runs first, whatever the report name.
        MyBase.PripravSnap(reportName)

        If (reportName = "snpReviznaSprava") Then
            ' The application's configured Snap preview type is created by reflection. The
            ' arguments must match one of its constructors, so a change to that signature shows up
            ' only at run time.
            Dim oSD As SnapPrehladBase = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypSnapu, AplikaciaWin.MainForm, Nothing, reportName, Me.Name.ToString, Me.ParentForm.Name.ToString)
            oSD.PripravData(Me, True)

            'zistenie objektu z prveho DS        
            If (oSD.oSnapDataSourceDictionary.GetDefDS IsNot Nothing) Then
                dsInfo = oSD.oSnapDataSourceDictionary.GetDefDS.oDataSource
                ' The first item of the default data source is taken as the inspection the report
                ' is for. Without a default source oPrehliadka stays Nothing, and the method
                ' returns below without any preview.
                oPrehliadka = dsInfo.DataSource.Item(0)
            End If

            If oPrehliadka Is Nothing Then Exit Sub

            'dosadenie nove vytvorenej kolekcie tReviznaSpravaKapitoly do prveho oDS
            oCollection = New XPCollectionSun(Uow, GetType(tReviznaSpravaKapitoly), CriteriaOperator.Parse("Prehliadka = ?", oPrehliadka))
            ' Index 0 places the chapter collection into the first data source of the dictionary.
            oSD.oSnapDataSourceDictionary.AddCollection(Nothing, oCollection, 0) 'pretlacaet do prveho DS

            oSD.ShowPreviewReport()
            ' The caller gets Nothing back instead of the report name.
            reportName = Nothing
        End If
    End Sub

#Region "ZALDERA"
    ''' <summary>
    ''' Opens the revision-report selection form for the focused inspection, passing its date,
    ''' device type, organisation, premises and inspection kind. Show is used rather than ShowDialog
    ''' so the user can still move the grid focus while the form is open.
    ''' </summary>
    Private Sub BarButtonItemGenerovanePrehliadky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemReviznaSprava.ItemClick
        'REVLIZNÁ SPRÁVA pre GRID VTZ   
        Dim oPrehliadka As tPrehliadka = GridView.GetRow(GridView.FocusedRowHandle)
        If oPrehliadka Is Nothing Then Exit Sub
        Dim FrmVyber As New ReviznaSprava(oAplikaciaWin, Me, oPrehliadka.Datum, oPrehliadka.Zariadenie.DruhVtz, oPrehliadka.Organizacia, oPrehliadka.Prevadzka, oPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky)
        FrmVyber.Show() 'vypnuté modálne okno aby bolo možné zmeniť focus riadku 09032020
    End Sub


    ''' <summary>
    ''' Row style conditions are rebuilt each time the grid receives new data.
    ''' </summary>
    Private Sub GridView_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DataSourceChanged
        SetRowStyle()
    End Sub

    ''' <summary>
    ''' Runs after base initialisation. The reports and buttons it adds depend on the type of the
    ''' parent form and on two global settings.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always

        'geneoranie revíznej správy PHP
        If ParentForm IsNot Nothing Then
            ' Opened from the PHP device grid or the PHP edit form, the panel offers both PHP
            ' revision reports and shows the unlock button.
            If ParentForm.GetType Is GetType(GridZariadeniePHP) _
                Or ParentForm.GetType Is GetType(EditPHP) Then

                PrintReports.Add("Revízna_správa_PHP_-_pravidelná_prehliadka", New ObjektTlace("rptReviznaSpravaPHP_PravidelnaPrehliadka", True, False))
                PrintReports.Add("Revízna_správa_PHP_-_tlaková_skúška", New ObjektTlace("rptReviznaSpravaPHP_TlakovaSkuska", True, False))

                'Odomykanie revíz správ PHP v grid zariadení PHP (revízne správy potom nie sú chránené pred prepísaním)
                BarButtonItemUnlock.Visibility = BarItemVisibility.Always

            ElseIf ParentForm.GetType Is GetType(EditPrehliadka) Then

                ' Inside the inspection edit form, the PHP reports and unlock button are added
                ' only when the panel's parent object is a PHP device.
                If ParentObject.GetType Is GetType(tVtzZariadeniePHP) Then
                    PrintReports.Add("Revízna_správa_PHP_-_pravidelná_prehliadka", New ObjektTlace("rptReviznaSpravaPHP_PravidelnaPrehliadka", True, False))
                    PrintReports.Add("Revízna_správa_PHP_-_tlaková_skúška", New ObjektTlace("rptReviznaSpravaPHP_TlakovaSkuska", True, False))
                    BarButtonItemUnlock.Visibility = BarItemVisibility.Always
                End If
            End If
        End If

        'ak je v konfigu nastavenie Global.VtzModulyFakturacia = True zobraz BarItem pre fakturáciu - ZALDERA
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzModulyFakturacia = True Then
            ' The invoicing items are added to the main bar only when VtzModulyFakturacia is on.
            PridajPolozkyNaHlavnyBar(BarZaldera, 8)
        End If

        'ak je v konfigu nastavenie Global.RevSpravy2020 = true tak zobraz položku pre tlač štandardných parametrov, ktoré platia od 1.2.2020
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.RevSpravy2020 = True Then
            ' Visibility follows RevSpravy2020 in both directions, so the button is hidden again
            ' when the setting is off.
            BarButtonItemTlacRS.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemTlacRS.Visibility = BarItemVisibility.Never
        End If

        SetRowStyle()
    End Sub

    ''' <summary>
    ''' Hromadná zmena hodnôt
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub HromadnaZmena()
        ' Opens the bulk-change dialog modally; the dialog receives this panel.
        Dim oHromadnaZmenaData As New HromadnaZmenaData(Me)
        oHromadnaZmenaData.ShowDialog()
    End Sub

    Public Overrides Sub SetRowStyle()

        ' The base style is applied first, then this panel's colour conditions. After that the
        ' group panel is forced on, with grouped columns in one row and Office group drawing.
        MyBase.SetRowStyle()
        SetRowColors()
        GridView.OptionsView.ShowGroupPanel = True 'je nastaveny shape potrebujme zmenit aspoň kvoli farbam
        GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office
    End Sub

    ''' <summary>
    ''' Adds two row-level expression conditions that paint the whole row's text Salmon; the grid
    ''' evaluates them for each row.
    ''' </summary>
    Private Sub SetRowColors()

        'STYLE
        'KRITERIUM NA URCENIE KTORÉ RIADKY SA ZAFARBĹUJU 

        'farba pre Uloha - prehliadka
        Dim ExtStyleFormatUloha As New bStyleFormatConditionStatic
        ExtStyleFormatUloha.ApplyToRow = True
        ExtStyleFormatUloha.Appearance.ForeColor = Color.Salmon
        ExtStyleFormatUloha.Appearance.Options.UseForeColor = True
        ExtStyleFormatUloha.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        ' Matches rows whose TrebaPrehliadku is true.
        ExtStyleFormatUloha.Expression = "[TrebaPrehliadku] = true"

        AddFormatCondition(ExtStyleFormatUloha)


        'farba pre Uloha - Prehliadka s datumom v budúcnosti
        Dim ExtStyleFormatPrehliadkaBuducaA As New bStyleFormatConditionStatic
        ExtStyleFormatPrehliadkaBuducaA.ApplyToRow = True
        ExtStyleFormatPrehliadkaBuducaA.Appearance.ForeColor = Color.Salmon
        ExtStyleFormatPrehliadkaBuducaA.Appearance.Options.UseForeColor = True
        ExtStyleFormatPrehliadkaBuducaA.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        ' UpozornovatDni from the global settings is formatted into the expression text. With a
        ' value of 14 the first part reads [Termin] < AddDays(Now(),14), which matches a term
        ' within the next 14 days or one already past.
        ExtStyleFormatPrehliadkaBuducaA.Expression = String.Format("[Termin] < AddDays(Now(),{0}) and [Datum]= ?", DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UpozornovatDni)

        AddFormatCondition(ExtStyleFormatPrehliadkaBuducaA)

    End Sub

    ''' <summary>
    ''' volá sa z GRIDU a oznamuje, že sa zmenili riadky
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub VyvolajZmenaRiadkovGridu(sender As Object, e As EventArgs) Handles GridView.RowCountChanged
        ' Re-raises the view's RowCountChanged as the panel's ZmenaRiadkovGridu, so owners need
        ' not attach to the inner GridView.
        RaiseEvent ZmenaRiadkovGridu(sender, e)
    End Sub

    ''' <summary>
    ''' Volá sa pri volaní funkcie bProc
    ''' </summary>
    ''' <param name="lViewGetRow"></param>
    ''' <param name="oAplikaciaWin"></param>
    ''' <remarks></remarks>
    Public Shared Sub ZobrazRevizneSpravy(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin, ByVal parentControl As System.Windows.Forms.Control)
        'REVLIZNA SPRÁVA
        Dim oRS As EditReviznaSprava
        ' The row is used late-bound and only its Oid is read. The inspection is loaded again into
        ' a new UnitOfWorkEcoSun, so the edit form works in its own unit of work and not with the
        ' grid's object.
        If lViewGetRow IsNot Nothing Then
            Dim uow2 As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim oObjekt As tPrehliadka = uow2.GetObjectByKey(GetType(tPrehliadka), lViewGetRow.Oid)

            oRS = New EditReviznaSprava(oAplikaciaWin, oObjekt)
        Else
            ' Without a row the form is created with no inspection.
            oRS = New EditReviznaSprava(oAplikaciaWin)
        End If

        ' The form is shown only when it reports an existing revision report. VolajuciPrvok
        ' records the control it was opened from.
        If oRS.existujeRS = True Then
            oRS.GridFormParam.VolajuciPrvok = parentControl
            oRS.Show()
        End If

    End Sub
    ''' <summary>
    ''' Same flow as ZobrazRevizneSpravy but with EditReviznaSpravaN; BarReviznaSprava_ItemClick
    ''' chooses this variant when RevSpravy2020 is on.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravyN(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin, ByVal parentControl As System.Windows.Forms.Control)
        'REVLIZNA SPRÁVA
        Dim oRS As EditReviznaSpravaN
        If lViewGetRow IsNot Nothing Then
            Dim uow2 As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim oObjekt As tPrehliadka = uow2.GetObjectByKey(GetType(tPrehliadka), lViewGetRow.Oid)

            oRS = New EditReviznaSpravaN(oAplikaciaWin, oObjekt)
        Else
            oRS = New EditReviznaSpravaN(oAplikaciaWin)
        End If

        If oRS.existujeRS = True Then
            oRS.GridFormParam.VolajuciPrvok = parentControl
            oRS.Show()
        End If

    End Sub
    ''' <summary>
    ''' Volá sa pri volaní funkcie bProc
    ''' </summary>
    ''' <param name="lViewGetRow"></param>
    ''' <param name="oAplikaciaWin"></param>
    ''' <remarks></remarks>
    Public Shared Sub ZobrazReviznuSpravuPHP(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin, ByVal parentControl As System.Windows.Forms.Control)
        'REVIZNA SPRÁVA

        Dim ReportName As String = String.Empty

        If lViewGetRow IsNot Nothing Then
            Dim uow2 As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim oObjekt As tPrehliadka = uow2.GetObjectByKey(GetType(tPrehliadka), lViewGetRow.Oid)
            ' The report is chosen by the exact name of the inspection kind. Any other name, or no
            ' kind at all, leaves ReportName empty.
            If oObjekt.DruhPrehliadky IsNot Nothing Then
                If oObjekt.DruhPrehliadky.Nazov = "Pravidelná prehliadka" Then
                    ReportName = "rptReviznaSpravaPHP_PravidelnaPrehliadka"
                ElseIf oObjekt.DruhPrehliadky.Nazov = "Tlaková skúška" Then
                    ReportName = "rptReviznaSpravaPHP_TlakovaSkuska"
                End If
            End If

            ' Zobrazenie okna
            Dim oX As New XPCollectionSun(uow2, GetType(tPrehliadka), False)
            oX.Add(oObjekt)
            ' The report type is created by reflection like the Snap preview. parentControl must
            ' not be Nothing here because its Name is read.
            Dim oRP As ReportPrehladBase = Activator.CreateInstance(oAplikaciaWin.SpolocneAppWin.TypReportu, AplikaciaWin.MainForm, Nothing, GetType(tPrehliadka), oX, ReportName, parentControl.Name.ToString, String.Empty, Nothing, False)
            oRP.ShowPreviewReport()
        End If
    End Sub
    ''' <summary>
    ''' Volá sa z tlačidla revíznej správy
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BarReviznaSprava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonReviznaSprava.ItemClick

        ' A revision report needs a focused row that is a completed (Dokoncene) inspection;
        ' otherwise a warning is shown and nothing opens.
        Dim oRow As Object = GridView.GetRow(GridView.FocusedRowHandle)

        If oRow Is Nothing Then
            Info.Vystraha("Revíznu správu je možné vytvoriť len k existujúcej prehliadke !")
            Exit Sub
        End If

        Dim oPrehliadka As tPrehliadka = oRow
        If Not oPrehliadka.Dokoncene Then
            Info.Vystraha("Revíznu správu je možné vytvoriť len k vykonanej prehliadke !")
            Exit Sub
        End If

        'vyvolá reportovacie ooko revíznej správy 
        'REVLIZNÁ SPRÁVA z prehliadky PHP, zatiaľ veľmi riedko využívaná

        Dim oControl As Control
        ' The control handed on as the caller is ParentPanel when it is set, and ParentForm
        ' otherwise.
        oControl = ParentPanel
        If oControl Is Nothing Then
            oControl = ParentForm
        End If

        ' PHP devices get the PHP report preview. Other devices open the revision-report edit
        ' form, in the newer variant when RevSpravy2020 is on.
        If oPrehliadka.Zariadenie IsNot Nothing _
            AndAlso oPrehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.PHP Then
            ZobrazReviznuSpravuPHP(oPrehliadka, oAplikaciaWin, oControl)
        Else
            If DirectCast(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.RevSpravy2020 Then
                ZobrazRevizneSpravyN(oPrehliadka, oAplikaciaWin, oControl)
            Else
                ZobrazRevizneSpravy(oPrehliadka, oAplikaciaWin, oControl)
            End If
        End If

    End Sub
#End Region


    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        ' Announces a focus change, with the panel itself as the argument.
        RaiseEvent ZmenaRiadku(Me)
    End Sub

    Private Sub BarButtonItemUnlock_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUnlock.ItemClick
        'Odomykanie revíz správ PHP v grid zariadení PHP (revízne správy potom nie sú chránené pred prepísaním)
        Dim oRow As Object = GridView.GetRow(GridView.FocusedRowHandle)

        If oRow Is Nothing Then Exit Sub
        Dim oPrehliadka As tPrehliadka = oRow

        ' Only a closed (Uzavretá) report is reopened and saved at once with SaveAndCommit. Any
        ' other state is left as it is, with no message.
        If oPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
            oPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená
            oPrehliadka.SaveAndCommit()
            Info.Vystraha("Revízna správa je sprístupnená pre editáciu !")
        End If
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The argument is not used; visibility is always decided by the VtzModulyPrehliadky key.
        MyBase.NastavViditelnostZalozky("VtzModulyPrehliadky")
    End Sub

    Private Sub uPanelGridPrehliadky_PoInitPanelu1(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        ' After panel init, the revision-report and unlock buttons follow VtzModulyRevizneSpravy.
        NastavViditelnostTlacidla(BarButtonReviznaSprava, "VtzModulyRevizneSpravy")
        NastavViditelnostTlacidla(BarButtonItemUnlock, "VtzModulyRevizneSpravy")

        'Fakturacia - BarButtonItemFakturacia - ZALDERA
        If oAplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = ePristup.Zakazany Then
            BarButtonItemFakturacia.Visibility = BarItemVisibility.Never
        Else
            NastavViditelnostTlacidla(BarButtonItemFakturacia, "VtzModulyFakturacia")
        End If
    End Sub

    Private Sub BarButtonItemFakturacia_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFakturacia.ItemClick
        ' Opens the invoicing selection form with Show rather than as a dialog, passing this
        ' panel.
        Dim frm As New EditVyberFakturacia(oAplikaciaWin, Me)
        frm.Show()
    End Sub

    Private Sub BarButtonItemTlacRS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlacRS.ItemClick
        ' SnapUni gets its parameters with a new tAnalyzaSql in its own UnitOfWorkSun, in new mode
        ' and without commit.
        Dim Param As New EditDetailParametre()
        Param.EditObject = New tAnalyzaSql(New UnitOfWorkSun(oAplikaciaWin.AplikaciaData))
        Param.Commit = False
        Param.EditMod = EditMod.Novy
        Param.AplikaciaWin = Me.oAplikaciaWin
        Param.PanelGrid = Me

        Dim oSnapUni As New SnapUni(Param)
        ' SnapUni receives the SnapReports dictionary filled in the constructor.
        oSnapUni.PrintReports = SnapReports
        oSnapUni.editpanel = Nothing
        oSnapUni.BarHlavny.Visible = False
        oSnapUni.ListBoxField.Visible = True


        If Not IsNothing(SnapReports) Then
            For Each snp As KeyValuePair(Of String, ObjektTlace) In SnapReports
                ' Underscores become spaces for display, so Výťah_(malý) is listed as Výťah
                ' (malý).
                oSnapUni.ListBoxField.Items.Add(snp.Key.Replace("_", " "))
            Next
        End If

        oSnapUni.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rewrites group-row captions as HTML colour markup, which is why AllowHtmlDrawGroups is
    ''' switched on at each draw.
    ''' </summary>
    Private Sub GridView_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim gridGroupRowInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        Dim jeVykonane As Boolean = False

        GridView.OptionsView.AllowHtmlDrawGroups = True

        ' For a Dokoncene group, the caption reads Vykonané or Nevykonané, taken from the row at
        ' the group's handle, and is followed by the group summary.
        If gridGroupRowInfo.Column.FieldName = "Dokoncene" Then
            'formatovanie grupovania podľa FieldNameDokoncene
            jeVykonane = DirectCast(GridView.GetRow(e.RowHandle), tPrehliadka).Dokoncene
            If jeVykonane Then
                gridGroupRowInfo.GroupText = "<color=OrangeRed>Vykonané</color> "
            Else
                gridGroupRowInfo.GroupText = "<color=OrangeRed>Nevykonané</color> "
            End If
            gridGroupRowInfo.GroupText += "<color=LightSteelBlue>" + GridView.GetGroupSummaryText(e.RowHandle) + "</color> "
        ElseIf gridGroupRowInfo.Column.FieldName = "DruhPrehliadky.Nazov" Then
            'formatovanie grupovania podľa FieldNameDruhPrehliadky
            If String.IsNullOrEmpty(gridGroupRowInfo.GroupValueText) Then
                gridGroupRowInfo.GroupText = "<color=LightGreen>Prehliadka</color> "
            Else
                gridGroupRowInfo.GroupText = "<color=LightGreen>" & gridGroupRowInfo.GroupValueText & "</color> "
            End If
            gridGroupRowInfo.GroupText += "<color=LightSteelBlue>" + GridView.GetGroupSummaryText(e.RowHandle) + "</color> "
        End If

    End Sub

    Private Sub GridView_RowCellDefaultAlignment(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellAlignmentEventArgs) Handles GridView.RowCellDefaultAlignment
        ' Centres only the inspection interval column.
        If e.Column.FieldName = "DefiniciaPrehliadky.Interval" Then
            e.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        End If
    End Sub

#Region "Udalosti"
    ''' <summary>
    ''' ZmenaRiadkovGridu comes from RowCountChanged and ZmenaRiadku from FocusedRowChanged.
    ''' </summary>
    Public Event ZmenaRiadkovGridu(sender As Object, e As EventArgs)
    Public Event ZmenaRiadku(PanelGrid As uPanelGridPrehliadky)
#End Region


End Class
End Namespace

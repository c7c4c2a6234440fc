' A grid panel that swaps the inherited grid view for a banded view. The bands keyed "Záloha",
' "Nárok" and "Vyrovnanie" get bold centered headers, icons and colored cells in the focused row.
' Dropped files, messages or text are classified, and text or message drops open the edit form.
' The main toolbar action walks the employment relationships matching SposobStravovania, counts
' each one's planning-calendar days in the current period less absence days, and creates or
' updates one tPamFinPrispevokStrava per relationship, month and year before committing and
' refreshing. Other actions open a settings dialog, print a transfer order for the period set by
' NastavenieObdobia, and export DataSource as XLS files or a semicolon-separated CSV that is
' opened in Notepad.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class uPanelGridFinPrispStrava

    Inherits uPanelGrid
    ''' <summary>
    ''' Keeps the arguments of a message drop beyond the DragDrop handler; it is assigned just
    ''' before the edit form is started in new mode.
    ''' </summary>
    Private DragEventArgs As DragEventArgs

    ''' <summary>
    ''' The banded view built in the constructor. The same object is also assigned to the inherited
    ''' GridView, so both names refer to one view.
    ''' </summary>
    Public bandedView As bBandedGridView

    ''' <summary>
    ''' Reads the global PAM settings through the inherited Uow, whose AplikaciaData must be an
    ''' AplikaciaDataEcosun or the CType throws.
    ''' </summary>
    Private ReadOnly Property PamNastavenia As tNastaveniaPamGlobal
        Get
            Return CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        If Systemove.IsDesignMode = True Then
            ' At design time the designer-built view stays in place and none of the setup below
            ' runs.
            Return
        End If

        ' The original plain view is disposed and every view is removed from the control, so only
        ' the banded view is left registered.
        GridView.Dispose()
        GridView = Nothing
        GridControl.ViewCollection.Clear()
        ' The new view takes the name of the view it replaces.
        bandedView = New bBandedGridView(GridControl)
        bandedView.Name = "GridView"

        ' Lets the user drag bands and columns to other parent bands.
        bandedView.OptionsCustomization.AllowChangeBandParent = True
        bandedView.OptionsCustomization.AllowChangeColumnParent = True
        GridControl.ViewCollection.Add(bandedView)
        GridControl.MainView = bandedView
        ' GridView is reassigned from MainView, so inherited code and the handlers added below
        ' that use GridView work on the banded view.
        GridView = GridControl.MainView

        If ColumnImageList Is Nothing Then
            ColumnImageList = New ImageList
        End If

        ' Images get positions in insertion order, and SetRowStyle sets band ImageIndex values
        ' that refer to this list by position.
        ColumnImageList.Images.Add(My.Resources.customers)
        ColumnImageList.Images.Add(My.Resources.BO_Contract)

        ' An image list already set on the view is kept; this list is attached only when the view
        ' has none.
        If bandedView.Images Is Nothing Then
            bandedView.Images = ColumnImageList
        End If


        ' The cast exposes the banded view's CustomDrawBandHeader event, which styles the three
        ' named band headers.
        AddHandler DirectCast(bandedView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).CustomDrawBandHeader, AddressOf GridViewCustomDrawBandHeader

        AddHandler Me.GridView.RowCellStyle, AddressOf GridView1_RowCellStyle

        ' DragEnter records the kind of incoming data in AktualnyDrop and DragDrop acts on it, so
        ' the two handlers work as a pair.
        AddHandler GridControl.DragEnter, AddressOf uPanelGrid_DragEnter
        AddHandler GridControl.DragDrop, AddressOf GridControl_DragDrop

        ' pre sucet v paneli ak treba
        AddHandler Me.GridView.CustomDrawFooterCell, AddressOf GridView_CustomDrawFooterCell
        AddHandler GridView.CustomDrawRowPreview, AddressOf gridView1_CustomDrawRowPreview

        BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ' Without AllowDrop the control raises no drag events, and the drag handlers above never
        ' run.
        GridControl.AllowDrop = True
    End Sub

    ''' <summary>
    ''' Turns on column word wrap after the base pre-initialization has run.
    ''' </summary>
    Public Overrides Sub PredInit()
        MyBase.PredInit()
        WordWrapStlpce = True
    End Sub


    Private Sub GridView_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs)

    End Sub

    ''' <summary>
    ''' Acts on the kind that uPanelGrid_DragEnter recorded. Text is copied into DropData, a message
    ''' drop keeps the whole event arguments, and both open the edit form in new mode with key 0.
    ''' </summary>
    Private Sub GridControl_DragDrop(sender As Object, e As DragEventArgs)

        If AktualnyDrop = DropType.Text Then
            ' DropData holds the text only while EditacnyFormularSpust runs; it is cleared right
            ' after the call returns.
            DropData = e.Data.GetData(DataFormats.Text)
            EditacnyFormularSpust(EditMod.Novy, 0)
        ElseIf (AktualnyDrop = DropType.Message) Then
            DragEventArgs = e
            EditacnyFormularSpust(EditMod.Novy, 0)
        End If

        ' Both fields are reset after every drop, whichever branch ran, so the next drag starts
        ' from DropType.Ziaden.
        DropData = Nothing
        AktualnyDrop = DropType.Ziaden
    End Sub

    ''' <summary>
    ''' Formats are tested in priority order: a file list beats FileGroupDescriptor, which beats
    ''' plain text. Data that carries several formats is classified by its first match. Unknown data
    ''' gets DragDropEffects.None, so the drop is refused.
    ''' </summary>
    Private Sub uPanelGrid_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.ExternySubor
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.Message
        ElseIf (e.Data.GetDataPresent(DataFormats.Text)) Then
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.Text
        Else
            e.Effect = DragDropEffects.None
            AktualnyDrop = DropType.Ziaden
        End If
    End Sub

    ''' <summary>
    ''' Colors only the focused row. Its cells turn red, green or yellow when their column's owner
    ''' band matches "Záloha", "Nárok" or "Vyrovnanie". The sender must be a BandedGridView, because
    ''' the implicit conversion fails otherwise.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = sender
        Dim cColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn = e.Column
        Dim CervenaFinal As Color = Color.FromArgb(255, 212, 212)
        Dim ZelenaFinal As Color = Color.FromArgb(212, 255, 212)
        Dim ZltaRException As Color = Color.FromArgb(255, 255, 153)
        ' On a dark background the red and green shades are replaced with darker ones, while the
        ' yellow stays the same.
        If TmavePozadie = True Then
            CervenaFinal = Color.FromArgb(138, 92, 92)
            ZelenaFinal = Color.FromArgb(99, 130, 99)
            ZltaRException = Color.FromArgb(255, 255, 153)
        End If
        If e.RowHandle = View.FocusedRowHandle Then
            ' View.Bands(key) returns Nothing when no band matches the key; Equals is then False
            ' and the test moves on to the next band.
            If cColumn.OwnerBand.Equals(View.Bands("Záloha")) Then

                e.Appearance.BackColor = CervenaFinal

            ElseIf cColumn.OwnerBand.Equals(View.Bands("Nárok")) Then

                e.Appearance.BackColor = ZelenaFinal

            ElseIf cColumn.OwnerBand.Equals(View.Bands("Vyrovnanie")) Then

                e.Appearance.BackColor = ZltaRException

            Else
                ' Columns outside the three bands have the appearance's resolved back color
                ' written back, which keeps their current color.
                e.Appearance.BackColor = e.Appearance.GetBackColor()
            End If
        Else
            If cColumn.OwnerBand.Equals(View.Bands("Záloha")) Then

            ElseIf cColumn.OwnerBand.Equals(View.Bands("Nárok")) Then

            ElseIf cColumn.OwnerBand.Equals(View.Bands("Vyrovnanie")) Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Bolds and centers the header text of the three keyed bands and leaves other headers
    ''' unchanged; a Nothing band is skipped. The method is Overridable and is the one hooked in the
    ''' constructor, so an override in a derived panel receives the event instead.
    ''' </summary>
    Public Overridable Sub GridViewCustomDrawBandHeader(sender As Object, e As DevExpress.XtraGrid.Views.BandedGrid.BandHeaderCustomDrawEventArgs)
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = sender
        Dim cBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand = e.Band

        If Not cBand Is Nothing Then
            If cBand.Equals(View.Bands("Záloha")) Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

            ElseIf cBand.Equals(View.Bands("Nárok")) Then

                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

            ElseIf cBand.Equals(View.Bands("Vyrovnanie")) Then

                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

            End If
        End If
    End Sub
    ''' <summary>
    ''' After the base row styles are applied, gives the three bands their icons from
    ''' ColumnImageList by position and adds two row-level font conditions, one bold and one bold
    ''' italic.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()

        ' An icon is assigned only when a band with that key exists, so a layout missing one of
        ' the bands is left unchanged.
        If Not DirectCast(GridView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).Bands("Záloha") Is Nothing Then
            DirectCast(GridView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).Bands("Záloha").ImageIndex = 0
        End If
        If Not DirectCast(GridView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).Bands("Nárok") Is Nothing Then
            DirectCast(GridView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).Bands("Nárok").ImageIndex = 1
        End If
        If Not DirectCast(GridView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).Bands("Vyrovnanie") Is Nothing Then
            DirectCast(GridView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).Bands("Vyrovnanie").ImageIndex = 2
        End If


        Dim oStyl As bStyleFormatConditionStatic = New bStyleFormatConditionStatic

        ' HighPriority lets this appearance take precedence over other appearances applied to the
        ' same row.
        oStyl.Appearance.Options.HighPriority = True
        oStyl.Expression = String.Empty
        oStyl.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        oStyl.Appearance.FontStyleDelta = FontStyle.Bold
        oStyl.Appearance.Options.UseFont = True
        oStyl.ApplyToRow = True

        MyBase.AddFormatCondition(oStyl)

        oStyl = New bStyleFormatConditionStatic

        oStyl.Appearance.Options.HighPriority = True
        oStyl.Expression = String.Empty
        oStyl.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        oStyl.Appearance.FontStyleDelta = FontStyle.Italic Or FontStyle.Bold
        oStyl.Appearance.Options.UseFont = True
        oStyl.ApplyToRow = True

        MyBase.AddFormatCondition(oStyl)


        ' Hides group footers for this panel.
        GridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Me.IsDisposed = True Then
            Return
        End If

        If GridView IsNot Nothing Then
            RemoveHandler Me.GridView.RowCellStyle, AddressOf GridView1_RowCellStyle
            RemoveHandler GridControl.DragEnter, AddressOf uPanelGrid_DragEnter
            RemoveHandler GridControl.DragDrop, AddressOf GridControl_DragDrop
            RemoveHandler Me.GridView.CustomDrawFooterCell, AddressOf GridView_CustomDrawFooterCell
            RemoveHandler GridView.CustomDrawRowPreview, AddressOf gridView1_CustomDrawRowPreview
        End If

        ' The band-header handler was attached through bandedView, so it is removed through the
        ' same reference before the field is cleared.
        If bandedView IsNot Nothing Then
            RemoveHandler DirectCast(bandedView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).CustomDrawBandHeader, AddressOf GridViewCustomDrawBandHeader
        End If

        bandedView = Nothing
    End Sub

    ''' <summary>
    ''' Selects the relationships the advance action picks up, by comparison with
    ''' Parametre.PrispevokNaStravuSposob. It is also stamped on each new record, passed to the
    ''' transfer-order printer, and hides lciPrispevokSVyplatou in the settings dialog when it is
    ''' PVO.
    ''' </summary>
    Public SposobStravovania As enumSposobStravovania = enumSposobStravovania.SpinenPV
    ''' <summary>
    ''' When IntervalFinPrispStrava is Stvrtrok, the ByRef dates become the quarter that contains
    ''' the current ROT period; otherwise the caller's dates are kept. In both cases MesiacFP and
    ''' RokFP take the month and year of the resulting start date. Example: quarterly with period 5
    ''' gives 1 Apr to 30 Jun, so MesiacFP becomes 4.
    ''' </summary>
    Public Sub NastavenieObdobia(ByRef NastaveniePAM As tNastaveniaPamGlobal, ByRef lObdobieOD As Date, ByRef lObdobieDO As Date)

        If NastaveniePAM.IntervalFinPrispStrava = enumIntervalFinPrispevokNaStravu.Stvrtrok Then

            ' The quarter is derived from the application period, not from the dates passed in, so
            ' the incoming lObdobieOD plays no part in this case.
            NastavObdobiePrePrispevokNaStravu(lObdobieOD, lObdobieDO, oAplikaciaData.ROT.Obdobie, oAplikaciaData.ROT.AppRok.Rok.ToInteger())
        End If

        MesiacFP = lObdobieOD.Month
        RokFP = lObdobieOD.Year
        Return
    End Sub
    ''' <summary>
    ''' Month and year set by NastavenieObdobia and handed to the transfer-order printer, so they
    ''' are current only after that call.
    ''' </summary>
    Dim MesiacFP As Integer
    Dim RokFP As Integer
    ''' <summary>
    ''' For the current ROT month, creates one advance record for each matching employment
    ''' relationship, or refreshes the per-day amounts of an existing record. All of it happens in a
    ''' private unit of work that is committed once at the end.
    ''' </summary>
    Private Sub BarButtonItemVytvorenieZalohy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytvorenieZalohy.ItemClick

        Cakaj(True, "Vytváranie zálohy príspevku na stravu")


        ' A separate unit of work holds the generated records until CommitChanges; the grid
        ' reloads afterwards through RefreshGrid.
        Using Uow As New UnitOfWorkEcosunPam(Me.oAplikaciaData)

            Dim oDatumOd As Date
            Dim oDatumDo As Date

            Dim mesiac As Integer = oAplikaciaData.ROT.Obdobie
            Dim Rok As Integer = oAplikaciaData.ROT.AppRok.Rok.ToInteger()

            oDatumOd = New Date(Rok, mesiac, 1)
            ' Last day of the month: for February in a leap year, 1 Feb plus one month is 1 Mar,
            ' and minus one day gives 29 Feb.
            oDatumDo = New Date(Rok, mesiac, 1).AddMonths(1).AddDays(-1)

            Dim lcoll As XPCollectionSun(Of tPamPracovnyPomer)
            Dim lPrispDen As Decimal
            ' Keeps relationships whose Parametre.PrispevokNaStravuSposob equals SposobStravovania
            ' and that either have no Koniec or end on or after the first day of the month.
            lcoll = New XPCollectionSun(Of tPamPracovnyPomer)(Uow, CriteriaOperator.Parse(String.Format("{0}.{1}=? And (IsNull({2}) Or {3}>=?)", "Parametre", "PrispevokNaStravuSposob", "Koniec", "Koniec"), SposobStravovania, oDatumOd))
            lPrispDen = 0
            If lcoll.Count > 0 Then

                Dim lNastaveniaPam As tNastaveniaPamGlobal = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
                ' With a quarterly interval the working-day window becomes the whole quarter. The
                ' mesiac and Rok used for the record lookup and the absence window stay the single
                ' month.
                NastavenieObdobia(lNastaveniaPam, oDatumOd, oDatumDo)

                ' When the window ends in January, every planning calendar regenerates its shifts
                ' before the day queries run.
                If oDatumDo.Month = 1 Then
                    Dim lcollKalendare As New XPCollectionSun(Of tPlanovacieKalendare)(Uow)
                    For Each oKalendar As tPlanovacieKalendare In lcollKalendare
                        oKalendar.GenerovaniePracovnychSmienKalendara()
                    Next
                End If

                Dim lFinPrispStrava As tPamFinPrispevokStrava = Nothing
                Dim oPlanovaciKalendar As tPlanovacieKalendare = Nothing
                Dim lPocetPracDni As Integer = 0
                Dim lPocetPrispevkov As Decimal = 0
                Dim lUvazokNaDen As Decimal = 0
                Dim lStravaZalohaKoef As Decimal

                ' pracovne dni obdobia
                Dim loPlanKalObdobiaPocetDniPoZamestnanie As XPQuery(Of tPlanovaciKalendarDni)
                ' DruhSmeny -1 marks a free day, so this query holds every other day of the
                ' window, ordered by date, and the next query holds only the free days. Both are
                ' deferred and are narrowed per relationship below, so each Count or loop runs its
                ' own query.
                loPlanKalObdobiaPocetDniPoZamestnanie = New XPQuery(Of tPlanovaciKalendarDni)(Uow).Where(Function(x) x.DruhSmeny <> -1 AndAlso x.OdDatum >= oDatumOd AndAlso x.OdDatum <= oDatumDo).OrderBy(Function(x) x.OdDatum)

                ' volne dni obdobia
                Dim loPlanKalObdobiaPocetDniPoZamestnanieVPN As XPQuery(Of tPlanovaciKalendarDni) = New XPQuery(Of tPlanovaciKalendarDni)(Uow).Where(Function(x) x.DruhSmeny = -1 AndAlso x.OdDatum >= oDatumOd AndAlso x.OdDatum <= oDatumDo)

                Dim oCriteria As CriteriaOperator = Nothing
                Dim lcollNepritomnosti As XPCollectionSun(Of tPamNepritomnost) = Nothing
                Dim lObdobieODNepritomnosti As Date = New Date(Rok, mesiac, 1)
                ' The absence window is always the single ROT month. For month 12 it ends on 31
                ' Dec of the same year, because it is 1 Jan of the next year minus one day.
                Dim lObdobieDONepritomnosti As Date = New Date(IIf(mesiac = 12, Rok + 1, Rok), IIf(mesiac = 12, 1, mesiac + 1), 1).AddDays(-1)

                ' An absence overlaps the month when it starts by the month's last day and either
                ' ends on or after its first day or has no end.
                Dim conditionNepritomnost As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}<=? And({1}>=? Or Isnull({2}))", "ObdobieOd", "ObdobieDo", "ObdobieDo"), lObdobieDONepritomnosti, lObdobieODNepritomnosti)

                For Each lPamPracovnyPomer As tPamPracovnyPomer In lcoll
                    lPocetPrispevkov = 0
                    lStravaZalohaKoef = 0
                    ' Relationships whose DruhZamestnania code is "009" get a social-fund amount
                    ' of 0 per day; all others take PrispNaStravuSF.
                    If lPamPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then
                        lPrispDen = 0
                    Else
                        lPrispDen = lNastaveniaPam.PrispNaStravuSF
                    End If
                    ' Without a planning calendar the relationship is skipped, even when a record
                    ' already exists for it, so that record's amounts are not refreshed.
                    If lPamPracovnyPomer.Parametre.PlanovaciKalendar Is Nothing Then
                        Continue For
                    End If

                    ' Finding a record for this relationship, month and year means only the
                    ' per-day amounts are refreshed, and the stored day counts stay as they are.
                    lFinPrispStrava = Uow.FindObject(Of tPamFinPrispevokStrava)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Mesiac", "Rok"), lPamPracovnyPomer.Oid, mesiac, Rok))
                    If lFinPrispStrava IsNot Nothing Then
                        ' zaloha uz existuje, aktualizuju sa iba sumy
                        lFinPrispStrava.PrispevokZamtelDen = lNastaveniaPam.PrispNaStravuZamtel
                        lFinPrispStrava.PrispevokSocFondDen = lPrispDen
                    Else
                        oPlanovaciKalendar = lPamPracovnyPomer.Parametre.PlanovaciKalendar
                        ' Relationships with 0 UvazokHodin are skipped before any days are
                        ' counted.
                        If lPamPracovnyPomer.Parametre.UvazokHodin = 0 Then
                            Continue For
                        End If

                        ' Loads only absences whose DruhNepritomnosti is in the listed set; the
                        ' AND combination below limits them further to those overlapping the
                        ' month.
                        oCriteria = CriteriaOperator.Parse(String.Format("{0}=? And {1} IN ({2},{3},{4},{5},{6},{7},{8},{9},{10},{11})", "PracPomer", "DruhNepritomnosti", 4, 3009, 3010, 0, 3, 1014, 590, 5, 72, 2), lPamPracovnyPomer.Oid)
                        oCriteria = GroupOperator.Combine(GroupOperatorType.And, oCriteria, conditionNepritomnost)

                        lcollNepritomnosti = New XPCollectionSun(Of tPamNepritomnost)(Uow, oCriteria)

                        Dim lPocetKalendar As Integer = loPlanKalObdobiaPocetDniPoZamestnanie.Count()
                        Dim lPocetPV As Integer = loPlanKalObdobiaPocetDniPoZamestnanieVPN.Count()

                        Dim loPlanKalDniPomeru As XPQuery(Of tPlanovaciKalendarDni)
                        Dim loPlanKalVolneDniPomeru As XPQuery(Of tPlanovaciKalendarDni)
                        Dim lPocetNepritomnosti As Integer
                        Dim lNajdene As Boolean

                        ' Narrows the days to this relationship's calendar and its own span. An
                        ' end inside the window drops days after Koniec, and a start after the
                        ' window start also drops earlier days. Otherwise the whole window is
                        ' used.
                        If lPamPracovnyPomer.Koniec IsNot Nothing AndAlso lPamPracovnyPomer.Koniec >= oDatumOd AndAlso lPamPracovnyPomer.Koniec <= oDatumDo AndAlso lPamPracovnyPomer.Zaciatok < oDatumOd Then
                            ' pracovny pomer konci v tomto mesiaci
                            loPlanKalDniPomeru = loPlanKalObdobiaPocetDniPoZamestnanie.Where(Function(p) p.Kalendare.Oid = oPlanovaciKalendar.Oid AndAlso p.OdDatum <= lPamPracovnyPomer.Koniec.Value)
                        ElseIf lPamPracovnyPomer.Zaciatok > oDatumOd AndAlso lPamPracovnyPomer.Koniec IsNot Nothing AndAlso lPamPracovnyPomer.Koniec >= oDatumOd AndAlso lPamPracovnyPomer.Koniec <= oDatumDo Then
                            ' pracovny pomer zacina aj konci v tomto mesiaci
                            loPlanKalDniPomeru = loPlanKalObdobiaPocetDniPoZamestnanie.Where(Function(p) p.Kalendare.Oid = oPlanovaciKalendar.Oid AndAlso p.OdDatum >= lPamPracovnyPomer.Zaciatok AndAlso p.OdDatum <= lPamPracovnyPomer.Koniec.Value)
                        ElseIf lPamPracovnyPomer.Zaciatok > oDatumOd AndAlso lPamPracovnyPomer.Koniec IsNot Nothing AndAlso lPamPracovnyPomer.Koniec < oDatumOd Then
                            loPlanKalDniPomeru = loPlanKalObdobiaPocetDniPoZamestnanie.Where(Function(p) p.Kalendare.Oid = oPlanovaciKalendar.Oid AndAlso p.OdDatum >= lPamPracovnyPomer.Zaciatok)
                        Else
                            loPlanKalDniPomeru = loPlanKalObdobiaPocetDniPoZamestnanie.Where(Function(p) p.Kalendare.Oid = oPlanovaciKalendar.Oid)
                        End If

                        loPlanKalVolneDniPomeru = loPlanKalObdobiaPocetDniPoZamestnanieVPN.Where(Function(p) p.Kalendare.Oid = oPlanovaciKalendar.Oid)

                        lPocetNepritomnosti = lcollNepritomnosti.Count
                        lNajdene = False
                        ' The daily load assumes a five-day week: 40 weekly hours give 8 per day.
                        ' It stands in for any day whose PocetHodin is 0.
                        lUvazokNaDen = lPamPracovnyPomer.Parametre.UvazokHodin / 5
                        lPocetPracDni = 0

                        For Each lPlanKalObdobieOdDatum As tPlanovaciKalendarDni In loPlanKalDniPomeru

                            If lPlanKalObdobieOdDatum.DruhSmeny = -1 Then 'Voľno
                            Else
                                ' In calendars without continuous operation, Saturdays and Sundays
                                ' are never counted. A day that also appears as a free day in this
                                ' calendar counts only when PrispNaStravuSviatok is set.
                                ' Continuous-operation calendars count every non-free day.
                                If Not oPlanovaciKalendar.NepretrzitaPrevadzka Then
                                    If lPlanKalObdobieOdDatum.OdDatum.DayOfWeek = DayOfWeek.Saturday OrElse lPlanKalObdobieOdDatum.OdDatum.DayOfWeek = DayOfWeek.Sunday Then Continue For

                                    ' sviatok - prispevok iba ak je to povolene v nastaveniach
                                    Dim loPamSviatokStravnyLS As XPQuery(Of tPlanovaciKalendarDni) = loPlanKalVolneDniPomeru.Where(Function(x) x.OdDatum.Date = lPlanKalObdobieOdDatum.OdDatum.Date)

                                    If loPamSviatokStravnyLS IsNot Nothing AndAlso loPamSviatokStravnyLS.Count() > 0 AndAlso Not lNastaveniaPam.PrispNaStravuSviatok Then
                                        Continue For
                                    End If
                                End If

                                ' The day is counted before the absence check, so a matching
                                ' absence can take it back together with the same coefficient.
                                lPocetPracDni += 1

                                If lPamPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Then
                                    ' DajPocetPrispevkovZaDen turns the day's hours, or the daily
                                    ' load when those hours are 0, into a contribution count; the
                                    ' last argument is 1 only for "009" relationships.
                                    lStravaZalohaKoef = tPamFinPrispevokStrava.DajPocetPrispevkovZaDen(lNastaveniaPam, If(lPlanKalObdobieOdDatum.PocetHodin = 0, lUvazokNaDen, lPlanKalObdobieOdDatum.PocetHodin), 1, 1)
                                Else
                                    lStravaZalohaKoef = tPamFinPrispevokStrava.DajPocetPrispevkovZaDen(lNastaveniaPam, If(lPlanKalObdobieOdDatum.PocetHodin = 0, lUvazokNaDen, lPlanKalObdobieOdDatum.PocetHodin), 1, 0)
                                End If

                                lPocetPrispevkov += lStravaZalohaKoef

                                ' Only absences whose type the settings do not cover are tested
                                ' against the day. The first absence containing the day removes
                                ' the day and its coefficient, and Exit For keeps a second
                                ' overlapping absence from subtracting them again.
                                For Each oNepritomnosti As tPamNepritomnost In lcollNepritomnosti
                                    If Not PrispievatNaStravuPocasNepritomnosti(lNastaveniaPam, oNepritomnosti) Then
                                        Dim lnepOD As Date = oNepritomnosti.ObdobieOd.Date
                                        Dim lnepDO As Date = oNepritomnosti.ObdobieDo.Date
                                        ' An ObdobieDo of Date.MinValue is treated as open-ended
                                        ' and capped at the month's last day.
                                        If lnepDO = Date.MinValue Then lnepDO = lObdobieDONepritomnosti

                                        If lPlanKalObdobieOdDatum.OdDatum.Date >= lnepOD AndAlso lPlanKalObdobieOdDatum.OdDatum.Date <= lnepDO Then
                                            ' v tento den je neprítomný, príspevok sa odráta
                                            lPocetPracDni -= 1
                                            lPocetPrispevkov -= lStravaZalohaKoef
                                            Exit For
                                        End If
                                    End If
                                Next
                            End If
                        Next

                        ' A relationship with no remaining contributions gets no record. Example:
                        ' 20 counted days at coefficient 1, each covered by an uncovered absence,
                        ' leave 0.
                        If lPocetPrispevkov = 0 Then
                            Continue For
                        End If

                        ' The new record belongs to Uow and is saved by the single CommitChanges
                        ' after the loop.
                        lFinPrispStrava = New tPamFinPrispevokStrava(Uow) With {
                            .PrispevokNaStravuSposob = SposobStravovania,
                            .PracPomer = lPamPracovnyPomer,
                            .Mesiac = mesiac,
                            .Rok = Rok,
                            .PlanovanyPocetDni = lPocetPracDni,
                            .PlanPocPrispevkov = lPocetPrispevkov,
                            .PrispevokZamtelDen = lNastaveniaPam.PrispNaStravuZamtel,
                            .PrispevokSocFondDen = lPrispDen,
                            .DoplatokZamnecNaDen = lNastaveniaPam.DoplatokStravnyListok}
                    End If
                Next

                ' Commits only when at least one relationship matched; with none, nothing is
                ' written but the grid is still refreshed.
                Uow.CommitChanges()
            End If

            RefreshGrid()

            Cakaj(False, "Pracujem")
        End Using

    End Sub

    ''' <summary>
    ''' Maps an absence type to the settings flag that says whether contributions continue during
    ''' it. Types not listed return False, so their days are subtracted from the count.
    ''' </summary>
    Private Shared Function PrispievatNaStravuPocasNepritomnosti(NastaveniePAM As tNastaveniaPamGlobal, lNepr As tPamNepritomnost) As Boolean
        Dim lPrispDen As Boolean = False

        Select Case lNepr.DruhNepritomnosti
            Case enumDruhNepritomnosti.Nemoc
                lPrispDen = NastaveniePAM.PrispNaStravuNemoc
            Case enumDruhNepritomnosti.Dovolenka
                lPrispDen = NastaveniePAM.PrispNaStravuDovolenka
            Case enumDruhNepritomnosti.PVsNahradou
                lPrispDen = NastaveniePAM.PrispNaStravuPVsNahradou
            Case enumDruhNepritomnosti.PVsNahradouNesl
                lPrispDen = NastaveniePAM.PrispNaStravuPVsNahrNesl
            Case enumDruhNepritomnosti.SprevClenaRodiny
                lPrispDen = NastaveniePAM.PrispNaStravuSprevClenaRod
            Case enumDruhNepritomnosti.OCR14
                lPrispDen = NastaveniePAM.PrispNaStravuOCR14
            Case enumDruhNepritomnosti.OCR90
                lPrispDen = NastaveniePAM.PrispNaStravuOCR90
            Case enumDruhNepritomnosti.OCRBezObmedz
                lPrispDen = NastaveniePAM.PrispNaStravuOCRBezObmedz
            Case enumDruhNepritomnosti.PracUraz
                lPrispDen = NastaveniePAM.PrispNaStravuPracUraz
            Case enumDruhNepritomnosti.NemocBezNahrady
                lPrispDen = NastaveniePAM.PrispNaStravuNemBezNahr
            Case enumDruhNepritomnosti.NahradneVolno
                lPrispDen = NastaveniePAM.PrispNaStravuNahrVolno
            Case enumDruhNepritomnosti.NahradneVolnoBezNahrady
                lPrispDen = NastaveniePAM.PrispNaStravuNahVolBezNah
            Case enumDruhNepritomnosti.SkolskeVolno
                lPrispDen = NastaveniePAM.PrispNaStravuSkolskeVolno
            Case enumDruhNepritomnosti.KlzaveVolno
                lPrispDen = NastaveniePAM.PrispNaStravuKlzaveVolno
        End Select
        Return lPrispDen
    End Function
    ''' <summary>
    ''' Sets the ByRef dates to the calendar quarter of in_Mesiac in year in_Rok: months 1–3, 4–6,
    ''' 7–9 or 10–12. Example: month 8 gives 1 Jul to 30 Sep. The cases only compare values, so 0 or
    ''' less falls into the first quarter and 13 or more into the last.
    ''' </summary>
    Private Sub NastavObdobiePrePrispevokNaStravu(ByRef in_ObdobieOD As Date, ByRef in_ObdobieDO As Date, in_Mesiac As Integer, in_Rok As Integer)

        Select Case (in_Mesiac)
            Case Is < 4

                in_ObdobieOD = New Date(in_Rok, 1, 1)

                in_ObdobieDO = New Date(in_Rok, 3, 31)

            Case Is < 7
                in_ObdobieOD = New Date(in_Rok, 4, 1)
                in_ObdobieDO = New Date(in_Rok, 6, 30)

            Case Is < 10

                in_ObdobieOD = New Date(in_Rok, 7, 1)

                in_ObdobieDO = New Date(in_Rok, 9, 30)

            Case Is > 9

                in_ObdobieOD = New Date(in_Rok, 10, 1)

                in_ObdobieDO = New Date(in_Rok, 12, 31)

        End Select
    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally, with lciPrispevokSVyplatou hidden when SposobStravovania
    ''' is PVO.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNastavenie.ItemClick
        Dim ofrm As New NastavenieFinPrispNaStravu(MyBase.oAplikaciaWin)

        If SposobStravovania = enumSposobStravovania.PVO Then
            ofrm.lciPrispevokSVyplatou.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ofrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' When PrispNaStravuSoMzdou is set, only a warning is shown. Otherwise a transfer-order
    ''' printer is built for MesiacFP and RokFP, dated now, loads the records for SposobStravovania
    ''' and is then disposed.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrevodnyPrikaz.ItemClick
        Dim mesiac As Integer = oAplikaciaData.ROT.Obdobie
        Dim Rok As Integer = oAplikaciaData.ROT.AppRok.Rok.ToInteger()
        Dim PNastavenia As tNastaveniaPamGlobal = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

        If PNastavenia.PrispNaStravuSoMzdou Then

            Vystraha("Záloha príspevku na stravu je zasialaná spolu so mzdou.")

        Else

            Dim lOdDatum As Date = New Date(Rok, mesiac, 1)
            Dim lDoDatum As Date = New Date(Rok, mesiac, 1).AddMonths(1).AddDays(-1)
            ' Must run before the printer is built, because only this call brings MesiacFP and
            ' RokFP up to date.
            NastavenieObdobia(PNastavenia, lOdDatum, lDoDatum)

            Dim oParametre = New TlacakParametreEcoSun(Nothing, oAplikaciaWin)
            ' The printer shares the panel's Uow rather than opening its own.
            Dim oTlacak As TlacakPrevodnyPrikaz = New TlacakPrevodnyPrikaz(oParametre, Nothing, oAplikaciaWin) With {.lMesiac = MesiacFP, .lRok = RokFP, .Uow = Uow}
            With oTlacak
                .BDateEditDatumUhrady.EditValue = Now
                .NacitajFinancnyPrispevokNaStravu(SposobStravovania)
                .Dispose()
            End With
        End If

    End Sub


    ''' <summary>
    ''' Chooses the export by DruhGastroKarty, and each file name carries the ROT year-month; any
    ''' other card kind does nothing.
    ''' </summary>
    Private Sub BarButtonItemExportNaGastraKartu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportNaGastraKartu.ItemClick

        Select Case PamNastavenia.DruhGastroKarty

            Case enumGastroKartaDruh.Edenred

                Dim data As New ExportToXLSPam()

                data.ExportEdenredKarta(Uow, "GastroEdenred_" & Uow.AplikaciaData.ROT.ObdobieRokMesiac.ToString(), DataSource)


            Case enumGastroKartaDruh.CallioKarta

                Dim data As New ExportToXLSPam()

                data.ExportCallioKarta(Uow, "GastroCallio_" & Uow.AplikaciaData.ROT.ObdobieRokMesiac.ToString(), DataSource)

            Case enumGastroKartaDruh.DOXX

                SuborCSVDOXX()

            Case enumGastroKartaDruh.UpDejeuner

                Dim data As New ExportToXLSPam()
                data.ExportUp_Dejeuner(Uow, "GastroUpDejeuner_" & Uow.AplikaciaData.ROT.ObdobieRokMesiac.ToString(), DataSource)

        End Select
    End Sub
    ''' <summary>
    ''' Builds one CSV line per record in DataSource. Each line holds the first name, last name,
    ''' relationship number, DoxxOM, the fixed "ESL" code, the summed per-day amount and
    ''' PlanovanyPocetDni, separated by semicolons. The folder is then chosen and the file is
    ''' written and opened.
    ''' </summary>
    Private Sub SuborCSVDOXX()
        Dim lDataSubor As String = String.Empty

        Dim lNazovSuboru As String = String.Format("GastroDOXX_{0}.csv", Uow.AplikaciaData.ROT.ObdobieRokMesiac.ToString)
        For Each lPrispevok As tPamFinPrispevokStrava In DataSource
            Dim lCelkPrispverPlocha As Decimal
            ' Adds the three per-day amounts and writes the sum with a comma decimal: 2.55 + 0 +
            ' 3.83 = 6.38 is written as 6,38.
            lCelkPrispverPlocha = lPrispevok.DoplatokZamnecNaDen + lPrispevok.PrispevokSocFondDen + lPrispevok.PrispevokZamtelDen
            lDataSubor &= String.Format("{0};{1};{2};{3};{4};{5};{6}", lPrispevok.PracPomer.Zamestnanec.Meno, lPrispevok.PracPomer.Zamestnanec.Priezvisko, lPrispevok.PracPomer.Cislo.ToString, PamNastavenia.DoxxOM, "ESL", lCelkPrispverPlocha.ToString("#0.00").Replace(".", ","), lPrispevok.PlanovanyPocetDni)
            lDataSubor &= vbNewLine
        Next

        Dim FadBrowser As New FolderBrowserDialog
        FadBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        ' The dialog starts at the first drive. That path is created if it is missing, and a
        ' failure only shows a message before the dialog opens.
        FadBrowser.SelectedPath = My.Computer.FileSystem.Drives(0).Name
        FadBrowser.Description = "Priečinok pre uloženie zošita"
        If My.Computer.FileSystem.DirectoryExists(FadBrowser.SelectedPath) = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(FadBrowser.SelectedPath)
            Catch ex As Exception

                Zakaz("Nie je možné vytvoriť priečinok: " & Chr(34) & FadBrowser.SelectedPath & Chr(34) & "!")

            End Try
        End If

        Dim Cesta As String = String.Empty
        ' If the dialog is cancelled, Cesta stays empty and Path.Combine returns just the file
        ' name, which resolves against the current working directory.
        If (FadBrowser.ShowDialog = DialogResult.OK) Then
            Cesta = FadBrowser.SelectedPath
        End If

        Dim lSuborName As String = Path.Combine(Cesta, lNazovSuboru)


        Try
            ' Written in the windows-1250 code page, overwriting any existing file. Any write
            ' error shows a warning instead of opening the file.
            My.Computer.FileSystem.WriteAllText(lSuborName, lDataSubor, False, System.Text.Encoding.GetEncoding("windows-1250"))

            Dim ReportFileInfo As New FileInfo(lSuborName)

            If Not ReportFileInfo Is Nothing Then
                OtvorVygenerovanySuborNotepad(ReportFileInfo.FullName)

            End If

        Catch ex As Exception

            Vystraha("Chyba pri uložení údajov do zadaného priečinka!", "Skontrolujte nastavenie a voľbu opakujte")

        End Try

    End Sub

    ''' <summary>
    ''' Starts Notepad through the shell with the given path as its argument.
    ''' </summary>
    Private Sub OtvorVygenerovanySuborNotepad(in_CestaSubor As String)

        Dim aktivanPouzivatelProc As New Process()
        With aktivanPouzivatelProc

            .StartInfo.UseShellExecute = True

            .StartInfo.Arguments = in_CestaSubor

            .StartInfo.FileName = "notepad.exe"
            .Start()

        End With

    End Sub
End Class
End Namespace

' Grid panel for devices (tZariadenie) that extends the shared uPanelGrid with inspection
' handling, row colors, label printing and search. After construction, PoInit registers the label
' reports, the picture columns and the search box, and the PoInitPanelu handler sets whether the
' inspection-generation button is visible from the "VtzModulyPrehliadky" setting. Each time the
' grid's data source changes, SetRowStyle reruns the base styling and then SetRowColors, so the
' colors follow the current data. When the Dalveria flag is set, deleting handles each selected
' device's inspections first and only then calls the base delete.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Vtz
Public Class uPanelGridZariadenieVTZV3
    Inherits uPanelGrid

    Public Sub New()
        InitializeComponent()
        ' The bar item is added only at run time, so the designer never reaches it.
        If Not Systemove.IsDesignMode Then
            PridajPolozkyNaHlavnyBar(BarGeneruj, 10)
        End If
    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorZariadenie
    End Sub

    Private Sub BarGenerujPrehliadky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarGenerovatPrehliadky.ItemClick
        ' GetRow returns Nothing when no row has focus, so the check below makes a click on an
        ' empty grid do nothing.
        Dim oZariadenie = GridView.GetRow(GridView.FocusedRowHandle)
        If oZariadenie IsNot Nothing Then
            DatoveFunkcieVtz.PrehliadkaJedna(oZariadenie, Nothing)
        End If
    End Sub

    Public Overrides Sub Vymaz()

        ' Pred vymazom skontrolujme podriadene prehliadky
        If DirectCast(Uow.AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Dalveria Then

            ' Each selected device is handled in turn, and its inspections are deleted and
            ' committed at once, before the next row is looked at and before the base delete runs.
            For Each nRow In GridView.GetSelectedRows
                Dim oZariadenie = DirectCast(GridView.GetRow(nRow), tZariadenie)
                If oZariadenie IsNot Nothing Then
                    If oZariadenie.PrehliadkyZariadenia.Count > 0 Then
                        Dim sMessage As String = $"Zariadenie ({oZariadenie.Nazov}) má priradené prehliadky." & vbCrLf
                        sMessage &= "Chcete prehliadky zariadenia skutočne vymazať?"

                        ' Button2 is No, so pressing Enter declines.
                        Dim res As Boolean = XtraMessageBox.Show(sMessage, "Otázka", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                        ' A No ends the whole method. Later rows are not asked about and the base
                        ' delete of the devices is skipped, but inspections of rows already
                        ' confirmed stay deleted.
                        If Not res Then Exit Sub

                        Uow.Delete(oZariadenie.PrehliadkyZariadenia)
                        Uow.CommitChanges()
                    End If
                End If
            Next

        End If

        ' This runs with no question when the Dalveria flag is off.
        MyBase.Vymaz()

    End Sub

    ''' <summary>
    ''' Builds expression-based row colors on the bound objects. Both inspection flags color the row
    ''' salmon. The Kalibracia flag picks the state colors: exact state names (used is green,
    ''' retired is red, reserve is orange) or prefix matches with like (Odstav... is magenta,
    ''' Vyrad... is dark gray).
    ''' </summary>
    Private Sub SetRowColors()
        Dim scTrebaPrehliadku As New bStyleFormatConditionStatic

        With scTrebaPrehliadku
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Salmon
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            .Expression = "[TrebaPrehliadku] = true"
            .Name = "TrebaPrehliadku"
        End With
        AddFormatCondition(scTrebaPrehliadku)

        Dim scPrehliadka As New bStyleFormatConditionStatic

        With scPrehliadka
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Salmon
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            .Expression = "[BliziSaPrehliadka] = true"
            .Name = "BliziSaPrehliadka"
        End With
        AddFormatCondition(scPrehliadka)

        ' The null check stops the cast from failing when the panel has no application data, and
        ' the else branch's colors are used in that case.
        If oAplikaciaData IsNot Nothing AndAlso
           DirectCast(oAplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Kalibracia Then

            Dim scPouziteZariadenie As New bStyleFormatConditionStatic

            With scPouziteZariadenie
                .ApplyToRow = True
                .Appearance.ForeColor = Color.LimeGreen
                .Appearance.Options.UseForeColor = True
                .Condition = FormatConditionEnum.Expression
                .Expression = "[Stav.Nazov] = 'Používané'"
            End With
            AddFormatCondition(scPouziteZariadenie)

            Dim scVyradeneZariadenie As New bStyleFormatConditionStatic

            With scVyradeneZariadenie
                .ApplyToRow = True
                .Appearance.ForeColor = Color.Red
                .Appearance.Options.UseForeColor = True
                .Condition = FormatConditionEnum.Expression
                .Expression = "[Stav.Nazov] = 'Vyradené'"
            End With
            AddFormatCondition(scVyradeneZariadenie)

            Dim scReservedZariadenie As New bStyleFormatConditionStatic

            With scReservedZariadenie
                .ApplyToRow = True
                .Appearance.ForeColor = Color.Orange
                .Appearance.Options.UseForeColor = True
                .Condition = FormatConditionEnum.Expression
                .Expression = "[Stav.Nazov] = 'V zálohe'"
            End With
            AddFormatCondition(scReservedZariadenie)

        Else
            Dim scOdstavenieZariadenie As New bStyleFormatConditionStatic

            With scOdstavenieZariadenie
                .ApplyToRow = True
                .Appearance.ForeColor = Color.Magenta
                .Appearance.Options.UseForeColor = True
                .Condition = FormatConditionEnum.Expression
                .Expression = "[Stav.Nazov] like 'Odstav%'"
            End With
            AddFormatCondition(scOdstavenieZariadenie)

            Dim scVyradenieZariadenie As New bStyleFormatConditionStatic

            With scVyradenieZariadenie
                .ApplyToRow = True
                .Appearance.ForeColor = Color.DarkGray
                .Appearance.Options.UseForeColor = True
                .Condition = FormatConditionEnum.Expression
                .Expression = "[Stav.Nazov] like 'Vyrad%'"
            End With
            AddFormatCondition(scVyradenieZariadenie)

        End If

    End Sub

    ''' <summary>
    ''' Restyling here applies the colors whenever new data is bound, not only once at init.
    ''' </summary>
    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        SetRowStyle()
    End Sub

    Public Overrides Sub SetRowStyle()

        ' The base styling runs first, and the device colors are added on top of it.
        MyBase.SetRowStyle()

        SetRowColors()

    End Sub

    Public Overloads Overrides Sub PoInit()

        MyBase.PoInit()

        ' Bulk change is shown for this grid, and HromadnaZmena below opens the device-specific
        ' dialog for it.
        BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always

        ' Four label layouts are registered under their display names, each naming its report.
        PrintReports.Add("Štítky_Zariadení_38_x_25", New ObjektTlace("rptStitokZariadenia", True, True))
        PrintReports.Add("Štítky_Zariadení_51_x_30", New ObjektTlace("rptStitokZariadenia51x30", True, True))
        PrintReports.Add("Štítky_Zariadení_100_x_39", New ObjektTlace("rptStitokZariadenia100x39", True, True))
        PrintReports.Add("Štítky_Zariadení_100_x_50", New ObjektTlace("rptStitokZariadenia100x50", True, True))

        Me.AddChceckBoxPictureInColumn("PrevadzkySchopne", My.Resources.None_clip, My.Resources.zmeskane)
        Me.AddChceckBoxPictureInColumn("NedostatkySchopne", My.Resources.None_clip, My.Resources.warning)
        Me.AddChceckBoxPictureInColumn("ObsluhySchopne", My.Resources.None_clip, My.Resources.Members)

        ' Inserting at index 0 puts the search box first on the main bar.
        BarHlavny.ItemLinks.Insert(0, BarEditHladacik)

        ' The search covers the device's own name, register number and serial number. Through the
        ' Polozky[... Like ?] criteria it also matches a device when any of its items has a
        ' matching register number, name or serial number.
        BarEditHladacik.SetParams("Nazov, EvidencneCislo, SerioveCislo, Polozky[EvidencneCislo Like ?], Polozky[Nazov Like ?], Polozky[SerioveCislo Like ?]", GridControl)

    End Sub

    Private Sub uPanelGridZariadenieVTZ_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu

        ' Button visibility follows the "VtzModulyPrehliadky" setting and is set once the panel
        ' has finished its init.
        NastavViditelnostTlacidla(BarGenerovatPrehliadky, "VtzModulyPrehliadky")

    End Sub

    Private Sub BarHarmonogramRevizii_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarHarmonogramRevizii.ItemClick
        Dim oVyberHarmonogramu = New EditVyberHarmonogramRevizii(oAplikaciaWin, Me)
        oVyberHarmonogramu.ShowDialog()
    End Sub

    ''' <summary>
    ''' Replaces the base bulk change with the device dialog, which is shown modally with this panel
    ''' as its owner.
    ''' </summary>
    Public Overrides Sub HromadnaZmena()
        Dim Fr As HromadnaZmenaZariadenie = New HromadnaZmenaZariadenie(Me)
        Fr.ShowDialog()
    End Sub

    Public lAktualnaSprava As tSprava

End Class
End Namespace

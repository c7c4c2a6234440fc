' Shows a grid of devices on top of uPanelGrid and adds device-specific actions. The constructor
' puts a generate button on the main bar. PoInit registers label reports, picture columns, the
' search box and the bulk-change button. Rows are recoloured from their inspection flags and state
' name each time the grid's data source changes. Deleting can first remove each selected device's
' inspections. Separate buttons open the revision-schedule dialog, the bulk-change dialog and
' inspection generation for the focused row.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Utils.Menu
Imports System.Drawing
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieVTZ
    Inherits uPanelGrid

    Public lAktualnaSprava As tSprava
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            ' Skipped in design mode, so the designer surface does not run this runtime bar setup.
            Me.PridajPolozkyNaHlavnyBar(BarGeneruj, 10)
        End If
    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        ' Supplies the colour that the base panel uses for its bar background.
        MyBase.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorZariadenie
    End Sub

    ''' <summary>
    ''' This handler is attached to BarGenerovatPrehliadky, whatever its own name suggests.
    ''' </summary>
    Private Sub BarGenerujPrehliadky_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarGenerovatPrehliadky.ItemClick
        ' Only the focused row is used, not the whole selection. With no focused data row, GetRow
        ' returns Nothing and nothing is generated.
        Dim oZaznam = GridView.GetRow(GridView.FocusedRowHandle)
        If oZaznam Is Nothing Then
            Exit Sub
        End If

        ' The focused record is passed as the first argument, and Nothing as the second.
        DatoveFunkcieVtz.PrehliadkaJedna(oZaznam, Nothing)


    End Sub

    ''' <summary>
    ''' Before the base delete, this removes the inspections of each selected device, but only when
    ''' the Dalveria flag is set. Answering No for any device leaves the whole method, so the base
    ''' delete never runs. Inspections already confirmed for earlier devices stay deleted, because
    ''' each one is committed separately.
    ''' </summary>
    Public Overrides Sub Vymaz()

        ' The cast assumes the unit of work's application data is AplikaciaDataEcosun. When the
        ' flag is off, the loop is skipped and the base delete runs directly.
        If CType(Uow.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Dalveria Then
            Dim oZaznam As tZariadenie
            ' GetSelectedRows yields row handles. A handle that does not map to a data row gives
            ' Nothing below and is skipped.
            For Each riadok In GridView.GetSelectedRows
                oZaznam = GridView.GetRow(riadok)
                If Not oZaznam Is Nothing Then
                    ' Devices with an empty inspection collection are passed over without a
                    ' question.
                    If oZaznam.PrehliadkyZariadenia.Count > 0 Then
                        Dim sOtazka As String
                        sOtazka = $"Zariadenie ({oZaznam.Nazov}) má priradené prehliadky." & vbCrLf
                        sOtazka += "Chcete prehliadky zariadenia skutočne vymazať?"
                        ' Button2 makes No the default, so pressing Enter keeps the inspections.
                        Dim vyberS As Boolean = XtraMessageBox.Show(sOtazka, "Otázka", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                        If Not vyberS Then
                            Exit Sub
                        End If
                        Dim colPrehliadky As XPCollectionSun
                        colPrehliadky = oZaznam.PrehliadkyZariadenia
                        ' The whole inspection collection is marked for deletion in the unit of
                        ' work. The commit below then writes it before the next device is handled.
                        Uow.Delete(colPrehliadky)

                        Uow.CommitChanges()
                    End If

                End If
            Next
        End If

        MyBase.Vymaz()

    End Sub

    ''' <summary>
    ''' Adds the row format conditions. Both inspection flags share the Salmon colour, so a row that
    ''' needs an inspection looks the same as one whose inspection is near. The state-name colours
    ''' depend on the Kalibracia setting.
    ''' </summary>
    Private Sub SetRowColors()

        Dim statTrebaPrehliadku = New bStyleFormatConditionStatic
        statTrebaPrehliadku.ApplyToRow = True
        statTrebaPrehliadku.Appearance.ForeColor = Color.Salmon
        statTrebaPrehliadku.Appearance.Options.UseForeColor = True
        statTrebaPrehliadku.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        statTrebaPrehliadku.Expression = "[TrebaPrehliadku] = true"
        statTrebaPrehliadku.Name = "TrebaPrehliadku"

        AddFormatCondition(statTrebaPrehliadku)

        Dim statBliziSaPrehliadka = New bStyleFormatConditionStatic
        statBliziSaPrehliadka.ApplyToRow = True
        statBliziSaPrehliadka.Appearance.ForeColor = Color.Salmon
        statBliziSaPrehliadka.Appearance.Options.UseForeColor = True
        statBliziSaPrehliadka.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        statBliziSaPrehliadka.Expression = "[BliziSaPrehliadka] = true"
        statBliziSaPrehliadka.Name = "BliziSaPrehliadka"

        AddFormatCondition(statBliziSaPrehliadka)


        ' When oAplikaciaData is Nothing, the Else branch applies, just as when the Kalibracia
        ' flag is off.
        If Not oAplikaciaData Is Nothing AndAlso CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Kalibracia Then

            Dim RowStatPouzivane = New bStyleFormatConditionStatic
            RowStatPouzivane.ApplyToRow = True
            RowStatPouzivane.Appearance.ForeColor = Color.LimeGreen
            RowStatPouzivane.Appearance.Options.UseForeColor = True
            RowStatPouzivane.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            ' Here states match by exact name, for example 'Používané'. The Else branch instead
            ' matches prefixes with like.
            RowStatPouzivane.Expression = "[Stav.Nazov] = 'Používané'"
            AddFormatCondition(RowStatPouzivane)

            Dim RowStatVyradene = New bStyleFormatConditionStatic
            RowStatVyradene.ApplyToRow = True
            RowStatVyradene.Appearance.ForeColor = Color.Red
            RowStatVyradene.Appearance.Options.UseForeColor = True
            RowStatVyradene.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            RowStatVyradene.Expression = "[Stav.Nazov] = 'Vyradené'"
            AddFormatCondition(RowStatVyradene)

            Dim RowStatVzaloha = New bStyleFormatConditionStatic
            RowStatVzaloha.ApplyToRow = True
            RowStatVzaloha.Appearance.ForeColor = Color.Orange
            RowStatVzaloha.Appearance.Options.UseForeColor = True
            RowStatVzaloha.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            RowStatVzaloha.Expression = "[Stav.Nazov] = 'V zálohe'"
            AddFormatCondition(RowStatVzaloha)

        Else

            Dim RowStatPouzivane = New bStyleFormatConditionStatic
            RowStatPouzivane.ApplyToRow = True
            RowStatPouzivane.Appearance.ForeColor = Color.Magenta
            RowStatPouzivane.Appearance.Options.UseForeColor = True
            RowStatPouzivane.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            ' like 'Odstav%' matches any state name that starts with Odstav, so several related
            ' states share the Magenta colour.
            RowStatPouzivane.Expression = "[Stav.Nazov] like 'Odstav%'"
            AddFormatCondition(RowStatPouzivane)

            Dim RowStatVyradene = New bStyleFormatConditionStatic
            RowStatVyradene.ApplyToRow = True
            RowStatVyradene.Appearance.ForeColor = Color.DarkGray
            RowStatVyradene.Appearance.Options.UseForeColor = True
            RowStatVyradene.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            RowStatVyradene.Expression = "[Stav.Nazov] like 'Vyrad%'"
            AddFormatCondition(RowStatVyradene)
        End If
    End Sub

    ''' <summary>
    ''' Each new data source triggers SetRowStyle, so the conditions are set up again for the new
    ''' data.
    ''' </summary>
    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        SetRowStyle()
    End Sub
    Public Overrides Sub SetRowStyle()
        ' The base styling runs first, and the colour conditions are added after it.
        MyBase.SetRowStyle()
        SetRowColors()
    End Sub
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Shows the bulk-change button, whose action is the HromadnaZmena override below.
        Me.BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ' Each entry pairs a display name with a report name, one for each label size.
        PrintReports.Add("Štítky_Zariadení_38_x_25", New ObjektTlace("rptStitokZariadenia", True, True))
        PrintReports.Add("Štítky_Zariadení_51_x_30", New ObjektTlace("rptStitokZariadenia51x30", True, True))
        PrintReports.Add("Štítky_Zariadení_100_x_39", New ObjektTlace("rptStitokZariadenia100x39", True, True))
        PrintReports.Add("Štítky_Zariadení_100_x_50", New ObjektTlace("rptStitokZariadenia100x50", True, True))

        ' The boolean column shows one of two pictures depending on its value.
        AddChceckBoxPictureInColumn("PrevadzkySchopne", My.Resources.None_clip, My.Resources.zmeskane)
        AddChceckBoxPictureInColumn("NedostatkySchopne", My.Resources.None_clip, My.Resources.warning)
        AddChceckBoxPictureInColumn("ObsluhySchopne", My.Resources.None_clip, My.Resources.Members)


        ' Inserting at index 0 puts the search editor first on the main bar.
        BarHlavny.ItemLinks.Insert(0, BarEditHladacik)
        ' Besides the device's own name, inventory and serial numbers, the Polozky[... Like ?]
        ' terms also let a device match through its child items' fields.
        BarEditHladacik.SetParams("Nazov, EvidencneCislo, SerioveCislo, Polozky[EvidencneCislo Like ?], Polozky[Nazov Like ?], Polozky[SerioveCislo Like ?]", Me.GridControl)

    End Sub
    Private Sub uPanelGridZariadenieVTZ_PoInitPanelu(PanelGrid As uPanelGrid) Handles MyBase.PoInitPanelu
        ' Runs once the panel is initialised. Whether the generate button is visible is decided by
        ' the base method from the "VtzModulyPrehliadky" key.
        MyBase.NastavViditelnostTlacidla(BarGenerovatPrehliadky, "VtzModulyPrehliadky")
    End Sub

    Private Sub BarHarmonogramRevizii_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarHarmonogramRevizii.ItemClick
        ' The dialog gets the application object and this panel. It is shown modally.
        Dim fVyberData As New EditVyberHarmonogramRevizii(Me.oAplikaciaWin, Me)

        fVyberData.ShowDialog()
    End Sub

    Public Overrides Sub HromadnaZmena()

        Dim objHromadnaZmena As HromadnaZmenaZariadenie
        ' The bulk-change dialog gets this panel and runs modally. Control returns only after it
        ' closes.
        objHromadnaZmena = New HromadnaZmenaZariadenie(Me)

        objHromadnaZmena.ShowDialog()

    End Sub

End Class
End Namespace

' Grid panel for equipment rows. At runtime, construction merges the panel's action bar into the
' main bar. Row text is colored by inspection flags and by the prefix of the state name, and that
' styling is rebuilt on every data source change. After init, three columns show picture check
' boxes. A bar button starts inspection generation for the focused row, and its visibility is tied
' to the same key used by the inspection panel.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Interfaces
Imports ObneDor.Fw.Win

Public Class uPanelGridZariadenieUTZ
    Inherits uPanelGrid

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        PridajPolozkyNaHlavnyBar(BarActions, 10)
    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = Konstanty.BackColorZariadenie
    End Sub

    Private Sub BarButtonItemGenerovatPrehliadky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatPrehliadky.ItemClick
        ' GetRow yields Nothing when no row is focused, for example in an empty grid, so the click
        ' then does nothing.
        Dim zariadenie = GridView.GetRow(GridView.FocusedRowHandle)
        If zariadenie Is Nothing Then Exit Sub
        ' Only the focused equipment row is passed; the second argument is always Nothing here.
        DatoveFunkcieUTZ.PrehliadkaJedna(zariadenie, Nothing)
    End Sub
    ''' <summary>
    ''' Salmon marks rows that need an inspection or have one approaching. Magenta and dark gray
    ''' mark state names beginning with "Odstav" or "Vyrad", so any name with those leading letters
    ''' matches.
    ''' </summary>
    Private Sub SetRowColors()
        Dim stylePrehliadky As New bStyleFormatConditionStatic
        With stylePrehliadky
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Salmon
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            ' The two inspection conditions are given names, unlike the two state conditions
            ' below.
            .Expression = "[TrebaPrehliadku] = true"
            .Name = "TrebaPrehliadku"
            AddFormatCondition(stylePrehliadky)
        End With
        Dim styleBlizi = New bStyleFormatConditionStatic
        With styleBlizi
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Salmon
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            .Expression = "[BliziSaPrehliadka] = true"
            .Name = "BliziSaPrehliadka"
            AddFormatCondition(styleBlizi)
        End With
        Dim styleOdstavene = New bStyleFormatConditionStatic
        With styleOdstavene
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Magenta
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            .Expression = "[Stav.Nazov] like 'Odstav%'"
            AddFormatCondition(styleOdstavene)
        End With
        Dim styleVyradene = New bStyleFormatConditionStatic
        With styleVyradene
            .ApplyToRow = True
            .Appearance.ForeColor = Color.DarkGray
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            .Expression = "[Stav.Nazov] like 'Vyrad%'"
            AddFormatCondition(styleVyradene)
        End With
    End Sub

    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        ' Rebuilds the conditions whenever the grid gets a new data source.
        SetRowStyle()
    End Sub

    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        SetRowColors()
    End Sub
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Runs after base PoInit. Each of the three columns gets two images, with
        ' My.Resources.None_clip shared by all of them.
        AddChceckBoxPictureInColumn("PrevadzkySchopne", My.Resources.None_clip, My.Resources.zmeskane)
        AddChceckBoxPictureInColumn("NedostatkyUtzSchopne", My.Resources.None_clip, My.Resources.warning)
        AddChceckBoxPictureInColumn("ObsluhySchopne", My.Resources.None_clip, My.Resources.Members)
    End Sub
    Private Sub uPanelGridZariadenieUTZ_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        ' The button's visibility uses the same key, "UtzModulyPrehliadky", that the inspection
        ' panel passes for its tab.
        NastavViditelnostTlacidla(BarButtonItemGenerovatPrehliadky, "UtzModulyPrehliadky")
    End Sub
End Class

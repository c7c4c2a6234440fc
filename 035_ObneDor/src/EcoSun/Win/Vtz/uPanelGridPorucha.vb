' Shows a grid panel for Porucha records with its own bar colour and tab-visibility key. Rows
' whose Termin has passed and whose Dokoncene is not True get salmon text. This rule is reapplied
' at init and whenever the grid's data source changes. An invoicing button shows only when the
' user's access and settings allow it.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports System.Drawing

Namespace EcoSun.Win.Vtz
Public Class uPanelGridPorucha

    Public Sub New()
        MyBase.New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        MyBase.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPorucha
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The koho argument is ignored, and the fixed key "VtzModulyPoruchy" is always used.
        MyBase.NastavViditelnostZalozky("VtzModulyPoruchy")
    End Sub

#Region "Nastavenie farieb riadkov"
    Private Sub SetRowColors()
        Dim style As New Fw.Win.bStyleFormatConditionStatic()
        style.ApplyToRow = True
        style.Appearance.ForeColor = System.Drawing.Color.Salmon
        style.Appearance.Options.UseForeColor = True
        style.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        ' Colours the whole row when Termin is earlier than the current time and Dokoncene is
        ' anything other than True.
        style.Expression = "[Termin] < Now() And [Dokoncene] <> True"
        MyBase.AddFormatCondition(style)
    End Sub

    Private Sub GridView_DataSourceChanged(sender As Object, e As System.EventArgs) Handles GridView.DataSourceChanged
        SetRowStyle()
    End Sub

    Public Overrides Sub SetRowStyle()
        ' Base styles go first, and this panel's condition is added after them.
        MyBase.SetRowStyle()
        SetRowColors()
    End Sub
#End Region

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzModulyFakturacia Then
            ' Zaldera bar items go to position 10 of the main bar, only when the global
            ' VtzModulyFakturacia setting is on.
            MyBase.PridajPolozkyNaHlavnyBar(BarZaldera, 10)
        End If

        SetRowStyle()
    End Sub

    Private Sub uPanelGridPorucha_PoInitPanelu(ByVal PanelGrid As uPanelGrid) Handles MyBase.PoInitPanelu
        ' With ZobrazitCenyVTZ forbidden, the button is hidden outright; otherwise the base
        ' decides from the VtzModulyFakturacia key.
        If oAplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") <> ePristup.PC_ZAKAZANY Then
            MyBase.NastavViditelnostTlacidla(BarButtonItemFakturacia, "VtzModulyFakturacia")
        Else
            BarButtonItemFakturacia.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub BarButtonItemFakturacia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFakturacia.ItemClick
        Dim frm As New EditVyberFakturacia(oAplikaciaWin, Me)
        ' Opens non-modally, so the panel stays usable.
        frm.Show()
    End Sub
End Class
End Namespace

' Customizes a grid panel by drawing its group rows as colored HTML captions for three grouping
' columns, two of which are nested property paths. Groups whose category or standard is empty get
' the placeholder "nezaradené". SetRowStyle shows the group panel in Office draw mode, and
' NastavViditelnostZalozky always passes a fixed key to the base class.
Imports ObneDor.EcoSun.Data


Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Namespace EcoSun.Win.Vtz
Public Class uPanelGridDruhNedostatku3
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        ' The koho argument is ignored, so the base always receives "VtzModulyNedostatky".
        MyBase.NastavViditelnostZalozky("VtzModulyNedostatky")
    End Sub

    Private Sub GridView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow

        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        ' Without HTML drawing, the color tags would be shown as literal text.
        Me.GridView.OptionsView.AllowHtmlDrawGroups = True

        ' Each handled column appends the group summary in LightSteelBlue; other columns keep the
        ' grid's default caption.
        Select Case info.Column.FieldName
            Case "DruhVtz"

                'Group value text can be modified.
                info.GroupText = "<color=OrangeRed>" & info.GroupValueText & "</color> "
                info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

            Case "KategReviznejSpravy.Nazov"
                ' Only "0" maps to the placeholder here, so an empty value is drawn as an empty
                ' colored caption.
                If info.GroupValueText = "0" Then
                    info.GroupText = "<color=LimeGreen>nezaradené</color> "
                Else
                    info.GroupText = "<color=LimeGreen>" & info.GroupValueText & "</color> "
                End If
                info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

            Case "NormaCYREZA.Oznacenie"
                ' Only empty text maps to the placeholder here, so a value of "0" is shown as it
                ' stands.
                If info.GroupValueText = String.Empty Then
                    info.GroupText = "<color=CornFlowerBlue>nezaradené</color> "
                Else
                    info.GroupText = "<color=CornFlowerBlue>" & info.GroupValueText & "</color> "
                End If
                info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "


        End Select
    End Sub

    Public Overrides Sub SetRowStyle()

        ' The base style is applied first, then grouped columns are listed in one row of the group
        ' panel.
        MyBase.SetRowStyle()
        GridView.OptionsView.ShowGroupPanel = True
        GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office

    End Sub
End Class
End Namespace

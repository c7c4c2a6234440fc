' Customizes a grid panel in two ways: it passes a parent object on to edit forms, and it draws
' group rows as colored HTML captions. Before an edit form opens, the PredEditFormShow handler
' takes ParentObject from the edit form that hosts the control which opened this panel's parent
' form. The CustomDrawGroupRow handler builds a caption for three grouping columns. SetRowStyle
' turns on the group panel so that users can group by these columns.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridCisDefPrehliadky


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Follows ParentForm, then GridFormParam.VolajuciPrvok, then that control's form, and copies
    ''' its ParentObject into EditFormular; if any link is Nothing, EditFormular keeps its own
    ''' ParentObject.
    ''' </summary>
    Private Sub uPanelGridCisDefPrehliadky_PredEditFormShow(EditFormular As Fw.Win._frmEditDetail) Handles Me.PredEditFormShow

        ' nastavit ParentObject daneho editFormu
        Dim frmParent As bXtraForm = DirectCast(ParentForm, bXtraForm)

        If Not ParentForm Is Nothing Then
            If Not frmParent.GridFormParam.VolajuciPrvok Is Nothing Then
                Dim ctr As _frmEditDetail = DirectCast(frmParent.GridFormParam.VolajuciPrvok.FindForm(), _frmEditDetail)
                Dim tob As XPObjectObneDor = ctr.ParentObject
                If Not tob Is Nothing Then
                    EditFormular.ParentObject = tob
                End If
            End If
        End If
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        ' The koho argument is ignored, so this panel always passes the fixed key
        ' "VtzModulyPrehliadky" to the base class.
        MyBase.NastavViditelnostZalozky("VtzModulyPrehliadky")
    End Sub
    ''' <summary>
    ''' Each handled column ends its caption with the group summary in LightSteelBlue; groups on any
    ''' other column keep the grid's default text.
    ''' </summary>
    Private Sub GridView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow

        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        ' HTML drawing must be enabled, or the color tags would appear as literal text.
        Me.GridView.OptionsView.AllowHtmlDrawGroups = True

        Select Case info.Column.FieldName
            Case "DruhVtz"

                'Group value text can be modified.
                info.GroupText = "<color=OrangeRed>" & info.GroupValueText & "</color> "
                info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

            Case "TypZariadeniaElektricke"
                ' A group value of "0" or empty text gets the caption "Harmonogram prehliadok"
                ' instead of a bare zero or blank.
                If info.GroupValueText = "0" Or info.GroupValueText = String.Empty Then
                    info.GroupText = "<color=LightGreen>Harmonogram prehliadok</color> "
                Else
                    info.GroupText = "<color=LightGreen>" & info.GroupValueText & "</color> "
                End If
                info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

            Case "Predpis"

                ' The caption depends on PodlaPredpisu of the row object at e.RowHandle, not on
                ' the grouped value alone.
                Dim podlaPredpisu As EnumPodlaPredpisu = DirectCast(Me.GridView.GetRow(e.RowHandle), tCisDefiniciePrehliadky).PodlaPredpisu

                ' Vyhláška_MPSVR shows "Vyhláška", Norma_CYREZA shows "Norma", and any other value
                ' shows its enum name.
                If podlaPredpisu = EnumPodlaPredpisu.Vyhláška_MPSVR Then
                    info.GroupText = "<color=SlateBlue>Vyhláška</color> "
                ElseIf podlaPredpisu = EnumPodlaPredpisu.Norma_CYREZA Then
                    info.GroupText = "<color=SlateBlue>Norma</color> "
                Else
                    info.GroupText = "<color=SlateBlue>" & podlaPredpisu.ToString & "</color> "
                End If

                ' Only a Vyhláška_MPSVR group with an empty value gets the fixed text "508/2009
                ' Z.z."; for example, a Norma_CYREZA group with value "X" reads "Norma X" followed
                ' by the summary.
                If (podlaPredpisu = EnumPodlaPredpisu.Vyhláška_MPSVR) AndAlso (String.IsNullOrEmpty(info.GroupValueText)) Then
                    info.GroupText += "<color=SlateBlue>508/2009 Z.z.</color> "
                Else
                    info.GroupText += "<color=SlateBlue>" & info.GroupValueText & "</color> "
                End If

                info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        End Select
    End Sub

    Public Overrides Sub SetRowStyle()

        ' The base style is applied first, so the group panel options set after it take
        ' precedence.
        MyBase.SetRowStyle()
        GridView.OptionsView.ShowGroupPanel = True
        GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office

    End Sub
End Class
End Namespace

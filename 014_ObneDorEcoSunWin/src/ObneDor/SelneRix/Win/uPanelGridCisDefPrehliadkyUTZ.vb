' Grid panel for inspection definitions that passes the calling edit form's parent object on to
' each edit form it opens, always uses one fixed tab-visibility key, and draws group rows as
' coloured HTML text. When the edit form is about to show, the parent object is copied from the
' form of the control that opened this panel's host form. Option Compare Text makes the caption
' tests below ignore case.
Option Compare Text
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridCisDefPrehliadkyUTZ

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' The edit form keeps its own ParentObject unless the calling edit-detail form has one.
    ''' DirectCast throws InvalidCastException if the host form is not a bXtraForm, or if the
    ''' calling control's form is not a _frmEditDetail.
    ''' </summary>
    Private Sub uPanelGridCisDefPrehliadky_PredEditFormShow(ByVal EditFormular As Fw.Win._frmEditDetail) Handles Me.PredEditFormShow
        If ParentForm IsNot Nothing Then
            Dim oForm As Fw.Win.bXtraForm = DirectCast(ParentForm, Fw.Win.bXtraForm)
            Dim ctlSender As System.Windows.Forms.Control = oForm.GridFormParam.VolajuciPrvok
            If ctlSender IsNot Nothing Then
                Dim oEditDetailsForm As Fw.Win._frmEditDetail = DirectCast(ctlSender.FindForm, Fw.Win._frmEditDetail)
                Dim oPreberaneCurrentObject As Fw.Data.XPObjectObneDor = oEditDetailsForm.ParentObject
                If oPreberaneCurrentObject IsNot Nothing Then EditFormular.ParentObject = oPreberaneCurrentObject
            End If
        End If
    End Sub
    ''' <summary>
    ''' The koho argument is ignored, so this panel always passes the same key to the base class.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        MyBase.NastavViditelnostZalozky("UtzModulyPrehliadky")
    End Sub
    Private Sub GridView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow

        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
        Me.GridView.OptionsView.AllowHtmlDrawGroups = True


        ' Groups are matched by column caption, not field name. The text becomes the group value
        ' in OrangeRed followed by the group summary in LightSteelBlue.
        If info.Column.Caption = "Druh Utz" Then

            info.GroupText = "<color=OrangeRed>" & info.GroupValueText & "</color> "

            info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "

        ElseIf info.Column.Caption = "TypZariadeniaElektricke" Then
            ' A group value of "0" is shown as "nezaradené" instead of the number.
            If info.GroupValueText = "0" Then
                info.GroupText = "<color=LightGreen>nezaradené</color> "
            Else
                info.GroupText = "<color=LightGreen>" & info.GroupValueText & "</color> "
            End If
            info.GroupText += "<color=LightSteelBlue>" & Me.GridView.GetGroupSummaryText(e.RowHandle) & "</color> "
        End If


    End Sub
    ''' <summary>
    ''' The base styling runs first, then the group panel is shown with its columns in one row and
    ''' groups drawn in Office style.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()

        Me.GridView.OptionsView.ShowGroupPanel = True
        Me.GridView.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.GridView.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office

    End Sub

End Class
End Namespace

' Customises a grid of case categories in two ways. Before the edit form opens, it hands on the
' parent object of the form that opened this panel. While group rows are drawn, it replaces the
' default caption with coloured HTML text made of the group value, a name read from the row's
' object and the group summary. Option Compare Text makes the string comparisons below ignore
' case.
Option Compare Text
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridKategoriePripadov
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Editacia objektu - po kliknuti na plusko pri novej defektnej prehliadke.
    ''' </summary>
    ''' <param name="EditFormular">Formular editacie, do ktoreho sa vyplni stav a defektna prehliadka.</param>
    Private Sub uPanelGridCisDefPrehliadky_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
        ' The parent is passed on through a chain: the hosting form's GridFormParam gives the
        ' calling control, and that control's edit form gives the ParentObject. If any link in the
        ' chain is Nothing, EditFormular keeps its own parent.
        If Not Me.ParentForm Is Nothing Then    'tymto sa osetri, aby sa stav naplnil iba pri kliknuti na plusko
            Dim volajuciPrvok = DirectCast(Me.ParentForm, Fw.Win.bXtraForm).GridFormParam.VolajuciPrvok
            If volajuciPrvok IsNot Nothing Then
                Dim ParentObj = DirectCast(volajuciPrvok.FindForm(), _frmEditDetail).ParentObject
                If ParentObj IsNot Nothing Then
                    EditFormular.ParentObject = ParentObj
                End If
            End If
        End If
    End Sub
    Private Sub GridView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs) Handles GridView.CustomDrawGroupRow
        Dim R As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        Dim polozka As Object
        Dim nazovKat As String = String.Empty
        Dim nazovPodKat As String = String.Empty
        Dim nazovPodPodKat As String = String.Empty
        ' The names come from the object at the group row's handle. If a link in its chain of
        ' parents is Nothing, the matching name stays empty.
        polozka = Me.GridView.GetRow(R.RowHandle)

        ' GetType Is matches exact types only, so an object of a derived class passes every branch
        ' and all three names stay empty.
        If polozka.GetType Is GetType(tKategoriaPripadu) Then
            nazovKat = DirectCast(polozka, tKategoriaPripadu).Nazov
        ElseIf polozka.GetType Is GetType(tPodKategoriaPripadu) Then
            If Not DirectCast(polozka, tPodKategoriaPripadu).Kategoria Is Nothing Then
                nazovKat = DirectCast(polozka, tPodKategoriaPripadu).Kategoria.Nazov
            End If
            ' A subcategory row stores its own name in nazovPodPodKat, which is the name the
            ' PodKategoria.Cislo branch shows.
            nazovPodPodKat = DirectCast(polozka, tPodKategoriaPripadu).Nazov
        ElseIf polozka.GetType Is GetType(tPodPodKategoriaPripadu) Then
            If Not DirectCast(polozka, tPodPodKategoriaPripadu).PodKategoria Is Nothing Then
                ' For a sub-subcategory row, the parent subcategory's name fills nazovPodPodKat
                ' and the grandparent category's name fills nazovKat.
                nazovPodPodKat = DirectCast(polozka, tPodPodKategoriaPripadu).PodKategoria.Nazov
                If Not DirectCast(polozka, tPodPodKategoriaPripadu).PodKategoria.Kategoria Is Nothing Then
                    nazovKat = DirectCast(polozka, tPodPodKategoriaPripadu).PodKategoria.Kategoria.Nazov
                End If
            End If
        End If

        With GridView
            ' The color tags below are rendered only while HTML drawing of group rows is switched
            ' on.
            .OptionsView.AllowHtmlDrawGroups = True
            ' Only these three grouping columns get a custom caption. Grouping by any other column
            ' keeps the grid's default text.
            If R.Column.FieldName = "PodKategoria.Kategoria.Typ" Then
                If R.GroupValueText = "0" Then
                    R.GroupText = My.Resources.Pro_uPanelGridKategoriePripadov_ColorRoyalBlueNezaradeneColor
                Else
                    R.GroupText = "<color=RoyalBlue>" & R.GroupValueText & " - " & nazovPodKat & "</color> "
                End If
                R.GroupText += "<color=LightSteelBlue>" + GridView.GetGroupSummaryText(e.RowHandle) + "</color> "
            ElseIf R.Column.FieldName = "PodKategoria.Kategoria.Cislo" Then
                ' A group value of 0 gets a fixed resource caption in place of a number and a
                ' name.
                If R.GroupValueText = "0" Then
                    R.GroupText = My.Resources.Pro_uPanelGridKategoriePripadov_ColorOrangeRedNezaradeneColor
                Else
                    ' For example, category number 3 named Servis gives "3 - Servis" in orange
                    ' red, followed by the group summary in light steel blue.
                    R.GroupText = "<color=OrangeRed>" & R.GroupValueText & " - " & nazovKat & "</color> "
                End If
                R.GroupText += "<color=LightSteelBlue>" + GridView.GetGroupSummaryText(e.RowHandle) + "</color> "
            ElseIf R.Column.FieldName = "PodKategoria.Cislo" Then
                If R.GroupValueText = "0" Then
                    R.GroupText = My.Resources.Pro_uPanelGridKategoriePripadov_ColorLightGreenNezaradeneColor
                Else
                    R.GroupText = "<color=LightGreen>" & R.GroupValueText & " - " & nazovPodPodKat & "</color> "
                End If
                R.GroupText += "<color=LightSteelBlue>" + GridView.GetGroupSummaryText(e.RowHandle) + "</color> "
            End If
        End With
    End Sub

End Class

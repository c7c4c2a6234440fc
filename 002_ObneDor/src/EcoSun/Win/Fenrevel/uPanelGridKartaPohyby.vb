' Shows a grid of stock card movements in which a toolbar check decides whether invoice rows are
' listed along with the others. PoInit creates the VyberAjFaktury helper. When the check changes,
' the helper builds a criteria and calls ConnectPanelDataSource. That method writes the criteria
' into the focused parent row's FilterPohybov member before the base connection runs. Receipt rows
' can be highlighted, and price columns are masked for users without margin access.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel.TransportnaReport
Imports ObneDor.EcoSun.Data.Spolocne.DatabazovePohlady
Imports ObneDor.EcoSun.Win.Pu
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridKartaPohyby

    Public oVyberAjFaktury As VyberAjFaktury

    Public Sub New()

        ' This call is required by the Component Designer.
        InitializeComponent()

        ForceConnectPanelDataSource = True
    End Sub

    Public Overrides Sub PoInit()
        If DesignMode = True Then Exit Sub
        ' ConnectPanelDataSource reads oVyberAjFaktury.CriteriaVyber, so the helper must exist
        ' before any data connection happens.
        oVyberAjFaktury = New VyberAjFaktury(Me, Me.BarEditItemFA)

        MyBase.PoInit()

        ' The check starts unchecked, which NastavCriteria treats as the filtered state.
        Me.BarEditItemFA.EditValue = False

        ' Editing stays on only in EnumvPrehlad mode; every other mode sets VypniEdit.
        If Rezim = ePanelRezim.EnumvPrehlad Then
            VypniEdit = False
        Else
            VypniEdit = True
        End If

        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad Then
            ZvyraznitPrijem()
        End If
    End Sub
    Public uzNabehol As Boolean = False
    ''' <summary>
    ''' Name of the parent object's member that receives the movement filter.
    ''' </summary>
    Private FilterPohybovProperty As String = "FilterPohybov"

    Private Sub BarButtonItemVyber1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyber1.ItemClick


        ' A new collection is built on each click, so it holds only the rows selected at that
        ' moment, taken from the grid's selected row handles.
        VybranyObjectMulti = New XPCollectionSun(Uow, GetType(tVykonovaNorma), False)

        For Each i As Integer In Me.GridView.GetSelectedRows()
            VybranyObjectMulti.Add(Me.GridView.GetRow(i))
        Next

    End Sub


    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        If ParentObject IsNot Nothing Then
            If ParentPanel?.GridView IsNot Nothing Then
                ' A negative handle means no real data row is focused, so the parent is not
                ' replaced and no filter is written.
                If ParentPanel?.GridView.FocusedRowHandle >= 0 Then
                    ParentObject = CType(ParentPanel.GridView.GetRow(ParentPanel.GridView.FocusedRowHandle), XPObjectObneDor)
                    If ParentObject IsNot Nothing Then
                        ' A Nothing criteria, set when the check is on, is also written here and
                        ' replaces the earlier filter.
                        ParentObject.SetMemberValue(FilterPohybovProperty, oVyberAjFaktury.CriteriaVyber)
                    End If
                End If
            End If
        End If

        MyBase.ConnectPanelDataSource(PanelGrid)

    End Sub


    Private Sub uPanelGridKartaPohyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub ZvyraznitPrijem()

        Dim textFormat As String = String.Format("[{0}]<>0", NameOf(tPolFS.Prijem_mj))
        Dim col As GridColumn = GridView.Columns(NameOf(tPolFS.Prijem_mj))

        ' An existing condition with the same expression is reused, so repeated calls do not add
        ' duplicate conditions.
        Dim FormatCondition As StyleFormatCondition = UzJeConditionExpresion(textFormat, col)

        If FormatCondition IsNot Nothing Then
            FormatCondition.Appearance.ForeColor = Konstanty.ColorPrijmu
        Else
            FormatCondition = New StyleFormatCondition()
            ' The whole row is colored, e.g. a row with Prijem_mj = 5 turns ColorPrijmu while a
            ' row with 0 keeps its normal color.
            FormatCondition.ApplyToRow = True
            FormatCondition.Appearance.ForeColor = Konstanty.ColorPrijmu
            FormatCondition.Appearance.Options.UseForeColor = True
            FormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            FormatCondition.Expression = String.Format("[{0}]<>0", NameOf(tPolFS.Prijem_mj))
            GridView.FormatConditions.Add(FormatCondition)
        End If
    End Sub

    Private Sub GridView_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridView.CustomColumnDisplayText
        ' The match ignores case, so a field such as "JednCena" also matches "cena".
        If e.Column.FieldName.ToLower.Contains("cena") Or e.Column.FieldName.ToLower.Contains("spolu") Then
            ' Rows with Prijem = 0 always keep their real text.
            If CType(GridView.GetListSourceRowCellValue(e.ListSourceRowIndex, NameOf(tPolFS.Prijem)), Decimal) = 0 Then
                'V príjmovej polužke neupravuj
            Else
                If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Nepovoleny Then
                    e.DisplayText = "***"
                End If

            End If
        End If
    End Sub


    Public Class VyberAjFaktury
        Inherits ToolbarCheckEditHelper

        Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Public Overrides Sub NastavCriteria(check As Boolean)
            MyBase.NastavCriteria(check)

            If check = False Then
                ' When unchecked, only movements whose document has DL equal to the parameter True
                ' are shown.
                CriteriaVyber = CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tPolFS.DokladFS), NameOf(tDokladFS.DL)), True)
            Else
                CriteriaVyber = Nothing
            End If

            ' Reconnecting pushes the new criteria through the ConnectPanelDataSource override to
            ' the parent object.
            Panel.ConnectPanelDataSource(Panel)

        End Sub

    End Class


End Class

End Namespace

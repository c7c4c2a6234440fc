' Shows a grid of order item summaries from a collection handed to the constructor. On load it
' sets the grid panel's disabling flags, binds the collection, then sets column order and adds row
' colouring. Column ordering has to follow binding, because it looks up the grid's columns by
' property name.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Namespace EcoSun.Win.Fenrevel

Public Class GridSumarPoloziek

    Inherits bXtraForm

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Stores the collection for use at Load. The other constructor leaves col as Nothing, and
    ''' column ordering then exits at once.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, Data As XPCollectionSun(Of tSumarPoloziekZODPFV))
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        col = Data
    End Sub
    Private col As XPCollectionSun(Of tSumarPoloziekZODPFV)
    Private Sub GridLimitOBJ_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Setup runs only at run time, not in the designer.
        If Not Me.DesignMode Then
            UPanelGrid1.NovyDisabled = True
            UPanelGrid1.VymazDisabled = True
            UPanelGrid1.VypniEdit = True
            UPanelGrid1.NechcemNovyDvojklik = True
            UPanelGrid1.NieBaseGridDvojklik = True
            UPanelGrid1.DC_Postfix = "Sumár položiek z objednávok"
            UPanelGrid1.InitAsParent(col, Nothing, AplikaciaWin, False, False, Nothing)
            UsporiadanieStlpcov(UPanelGrid1, col)
            PodmieneneFormatovanie(UPanelGrid1)

        End If
    End Sub

    ''' <summary>
    ''' Hides the Oid and ZoznamSkladov columns. It also hides any column whose largest non-null
    ''' value is missing or a numeric zero. Each remaining column gets the next index, in the order
    ''' of the persistent properties.
    ''' </summary>
    Sub UsporiadanieStlpcov(Upanelgrid As uPanelGrid, Data As XPCollectionSun(Of tSumarPoloziekZODPFV))
        If Data Is Nothing Or Upanelgrid Is Nothing Then Exit Sub
        ' An empty collection returns before EndUpdate, so the columns keep their default layout.
        If Data.Count = 0 Then Exit Sub
        Dim Stlpec As Columns.GridColumn = Nothing
        Dim ChangeableColArr() As String = {"Oid", "ZoznamSkladov"}
        Dim VisibleIndex As Integer = 0
        Dim MaxValue
        For Each Prop In Data?.FirstOrDefault?.ClassInfo?.PersistentProperties
            ' When every value of the property is Nothing, the filtered sequence is empty and Max
            ' yields Nothing, so the column is hidden.
            MaxValue = (From x As tSumarPoloziekZODPFV In Data Where x.GetMemberValue(Prop.Name) IsNot Nothing Select x.GetMemberValue(Prop.Name)).Max()
            Stlpec = Upanelgrid.GridView.Columns(Prop.Name.ToString)
            If Stlpec IsNot Nothing Then
                ' For example, a column whose largest value is 0 gets -1, while one whose largest
                ' value is 5 gets the next free index.
                If Not ChangeableColArr.Contains(Prop.Name.ToString) AndAlso MaxValue IsNot Nothing AndAlso (Not IsNumeric(MaxValue) OrElse MaxValue <> 0) Then
                    Stlpec.VisibleIndex = VisibleIndex
                    VisibleIndex += 1
                Else
                    Stlpec.VisibleIndex = -1
                End If

            End If
        Next

        Upanelgrid.GridControl.EndUpdate()
    End Sub

    Sub PodmieneneFormatovanie(Upanelgrid As uPanelGrid)
        Dim popisFormat As StyleFormatCondition = Nothing
        Dim popisFormat2 As StyleFormatCondition = Nothing
        ' Rows where NaSkladochSpolu exceeds Objednane are shaded green.
        Dim ConditionExpresion As String = String.Format(String.Format("[{0}] > [{1}]", "NaSkladochSpolu", "Objednane"))
        ' Joins the field names that contain "Chybajuce", so columns ChybajuceA and ChybajuceB
        ' give "ChybajuceA<> 0 and ChybajuceB".
        Dim ConditionExpresionChybaj = String.Join("<> 0 and ", Upanelgrid.GridView.Columns.Where(Function(x) x.FieldName.Contains("Chybajuce")).Select(Function(x) x.FieldName))
        ' A condition with the same expression is not added twice when the panel already has one.
        If Upanelgrid.UzJeConditionExpresion(ConditionExpresion) = False Then
            popisFormat = New StyleFormatCondition()
            popisFormat.ApplyToRow = True
            popisFormat.Appearance.BackColor = Color.LightGreen
            popisFormat.Appearance.Options.UseBackColor = True
            popisFormat.Condition = FormatConditionEnum.Expression
            popisFormat.Expression = ConditionExpresion
            Upanelgrid.GridView.FormatConditions.Add(popisFormat)

        End If

        If Upanelgrid.UzJeConditionExpresion(ConditionExpresionChybaj) = False Then
            popisFormat2 = New StyleFormatCondition()
            popisFormat2.ApplyToRow = True
            popisFormat2.Appearance.BackColor = Color.LightPink
            popisFormat2.Appearance.Options.UseBackColor = True
            popisFormat2.Condition = FormatConditionEnum.Expression
            popisFormat2.Expression = ConditionExpresionChybaj
            Upanelgrid.GridView.FormatConditions.Add(popisFormat2)

        End If

    End Sub

End Class
End Namespace

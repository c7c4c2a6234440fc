' Displays a collection of material-issue records in a main grid that cannot be edited, with a
' child grid on one of two tabs, and colours rows by whether there is enough for production. The
' constructors store the collection and a flag. The Load handler then binds the collection to the
' main grid and adds the colour rules. The tab control shows only the tab the flag selects, and
' that tab builds its child panel the first time it is opened.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridMaterialovaPotreba
    Inherits bXtraForm

    Dim VyrobnePrikazyCollection As Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.fenrevel.tVyrobaVydajMaterialu)

    ''' <summary>
    ''' True shows tabVP and hides tabObj; False does the opposite.
    ''' </summary>
    Dim lJeVyrobnyPrikaz As Boolean
    Public Sub New(lAplikaciaWin As AplikaciaWin, ByVal VyrobnePrikazy As Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.fenrevel.tVyrobaVydajMaterialu), Optional ByVal JeVyrobnyPrikaz As Boolean = True)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()


        VyrobnePrikazyCollection = VyrobnePrikazy
        lJeVyrobnyPrikaz = JeVyrobnyPrikaz
    End Sub
    ''' <summary>
    ''' Calls the first constructor, then copies the form mode from the passed parameters.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre, ByVal VyrobnePrikazy As Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.fenrevel.tVyrobaVydajMaterialu), Optional ByVal JeVyrobnyPrikaz As Boolean = True)
        Me.New(lAplikaciaWin, VyrobnePrikazy, JeVyrobnyPrikaz)
        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridVyrobnyPrikaz_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim lUowMesta As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        ' Editing is turned off and the postfix is set before InitAsParent, so these settings are
        ' in place when the panel initialises.
        UPanelGridVP.ZakazEdit = True
        UPanelGridVP.DC_Postfix = "MPH"
        UPanelGridVP.InitAsParent(VyrobnePrikazyCollection, Nothing, AplikaciaWin, False, False, Nothing)
        NastavGridConditionStyle(UPanelGridVP)

        ' Leaves no row selected when the form first opens.
        CType(UPanelGridVP.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).ClearSelection()

    End Sub

    ''' <summary>
    ''' Both tabs link to the main grid through the same relation name, "MaterialovaPotrebaVP". They
    ''' differ only in their DC_Postfix, "MPP" or "MPO".
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is tabVP Then
            Dim PanelVP As New Fw.Win.uPanelGrid
            PanelVP.DC_Postfix = "MPP"
            PanelVP.ZakazEdit = True
            PanelVP.InitAsChildPanel(UPanelGridVP, "MaterialovaPotrebaVP", Nothing, AplikaciaWin, False, False)
            page.AddPanel(PanelVP, LayNew)
        ElseIf page Is tabObj Then
            Dim PanelVP As New Fw.Win.uPanelGrid
            PanelVP.DC_Postfix = "MPO"
            PanelVP.ZakazEdit = True
            PanelVP.InitAsChildPanel(UPanelGridVP, "MaterialovaPotrebaVP", Nothing, AplikaciaWin, False, False)
            page.AddPanel(PanelVP, LayNew)
        End If
    End Sub

    Private Sub NastavGridConditionStyle(panel As Fw.Win.uPanelGrid)

        ' Parsing with the value False and calling ToString gives the expression text.
        ' UzJeConditionExpresion compares against this text, so the rule is added only if the
        ' panel does not already have it.
        Dim lConditionExpresion As String = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "DostatokPreVyrobu"), False).ToString
        If Not panel.UzJeConditionExpresion(lConditionExpresion) Then
            Dim pStyleFormatCondition As New Fw.Win.bStyleFormatConditionStatic

            pStyleFormatCondition.Appearance.Options.HighPriority = True
            pStyleFormatCondition.Expression = lConditionExpresion
            pStyleFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            ' Whole rows where DostatokPreVyrobu is False turn red, and rows where it is True turn
            ' green. Rows with any other value keep the default colour.
            pStyleFormatCondition.Appearance.BackColor = ObneDor.EcoSun.Data.tWfs.Cervena
            pStyleFormatCondition.Appearance.Options.UseBackColor = True
            pStyleFormatCondition.ApplyToRow = True
            panel.GridView.FormatConditions.Add(pStyleFormatCondition)
        End If

        lConditionExpresion = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "DostatokPreVyrobu"), True).ToString
        If Not panel.UzJeConditionExpresion(lConditionExpresion) Then
            Dim pStyleFormatCondition As New Fw.Win.bStyleFormatConditionStatic

            pStyleFormatCondition.Appearance.Options.HighPriority = True
            pStyleFormatCondition.Expression = lConditionExpresion
            pStyleFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            pStyleFormatCondition.Appearance.BackColor = ObneDor.EcoSun.Data.tWfs.Zelena
            pStyleFormatCondition.Appearance.Options.UseBackColor = True
            pStyleFormatCondition.ApplyToRow = True
            panel.GridView.FormatConditions.Add(pStyleFormatCondition)
        End If

    End Sub

    ''' <summary>
    ''' Exactly one of the two tabs is ever visible. The constructor's default of True selects
    ''' tabVP.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        If lJeVyrobnyPrikaz Then
            tabVP.Visibility = True
            tabObj.Visibility = False
        Else
            tabVP.Visibility = False
            tabObj.Visibility = True
        End If
    End Sub

End Class
End Namespace

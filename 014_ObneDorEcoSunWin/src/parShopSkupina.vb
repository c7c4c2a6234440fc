' Shop-group settings panel where the user ticks allowed warehouses in a checked combo box bound
' to the group's settings object. On load it fills the list, binds the selection, then marks
' global controls and sets a tooltip.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Public Class parShopSkupina
    Inherits _parEcoSun
#Region "Construktor"
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region "Validator"
    ''' <summary>
    ''' Always returns True, so this panel never blocks saving.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function
#End Region

#Region "parShopSkupina_Load"
    Private Sub parShopSkupina_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Warehouses are loaded through the settings object's own unit of work.
        Dim loXPCollectionSklad As New XPCollectionSun(Of tSklad)(NastaveniaShopSkupina.Uow)
        loXPCollectionSklad.Sorting = New SortingCollection(New SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        BCheckedComboBoxEditPovoleneSklady.Properties.DataSource = loXPCollectionSklad
        ' Ticked items are stored by "Cislo", so "ZoznamSkladov" receives those numbers rather
        ' than the "CisloNazov" display text.
        BCheckedComboBoxEditPovoleneSklady.Properties.ValueMember = "Cislo"
        BCheckedComboBoxEditPovoleneSklady.Properties.DisplayMember = "CisloNazov"
        BCheckedComboBoxEditPovoleneSklady.DataBindings.Add(New Binding("EditValue", NastaveniaShopSkupina, "ZoznamSkladov", True))
        'po nabindovani zaregistrujem globalne prvky
        OznacGlobalnePrvky(BLayoutControl1)
        BCheckedComboBoxEditPovoleneSklady.ToolTip = My.Resources.NastaveniaparShopSkupinaNastaveniePlatiPreSkupinuPouzivatelov
    End Sub
#End Region
End Class

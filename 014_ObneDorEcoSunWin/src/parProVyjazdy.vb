''' <summary>
''' A settings panel that, on load at runtime, binds three editors to properties of
''' NastaveniaGlobal, so edits flow straight into those settings. The price editor is limited to two
''' decimals.
''' </summary>
Public Class parProVyjazdy : Inherits ObneDor.EcoSun.Win._parEcoSun
#Region "New"
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie metody je vyžadované dizajnérom. 
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
    End Sub
#End Region
#Region "Validator"
    Public Overrides Function Validator() As Boolean
        ' Always reports the panel as valid, with no check on the bound values.
        Return True
    End Function
#End Region
#Region "InitProperties"
    Private Sub InitProperties()
        ' The True argument turns on formatting, so values are converted between the editor and
        ' the property type.
        BCalcEditCenaVyjazdu.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyCenaVyjazdu", True))
        BCalcEditCenaVyjazdu.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditCenaVyjazdu.Properties.Mask.EditMask = "### ### ##0.00"
        BCalcEditCenaVyjazdu.Properties.Precision = 2

        BCalcEditVyjazdyKedyMailFakturant.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyMailFakturantDen", True))
        BCalcEditVyjazdyKedyRocnyReport.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ProModulyMailRocnyReportDen", True))
    End Sub
#End Region
#Region "parPamMzdoveRezimy_Load"
    Private Sub parPamMzdoveRezimy_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles Me.Load
        ' Skipping this in the designer keeps bindings from being added when there is no runtime
        ' data.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        InitProperties()
    End Sub
#End Region
End Class

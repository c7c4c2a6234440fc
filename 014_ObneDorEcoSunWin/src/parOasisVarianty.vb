Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class parOasisVarianty

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' TÁTO VOLANIE JE VYŽADOVANÉ DIZAJNÉROM.
        InitializeComponent()
        ' Pridajte akýkoľvek ďalší inicializačný kód po volaní InitializeComponent().
    End Sub
    ''' <summary>
    ''' Validator používateľských hodnôt.
    ''' </summary>
    ''' <returns>V prípade chyby vracia False, v pripade OK vracia True.</returns>
    Public Overrides Function Validator() As Boolean
        ' The drop-down offers only fixed enum values, so nothing can fail here.
        Return True
    End Function

    Private Sub parOasisVarianty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' najprv over či nebežíš v DesignMode
        If Systemove.IsDesignMode Then Exit Sub

        ' NameOf keeps the bound property name in step with NastaveniaOasisGlobal, so renaming it
        ' cannot silently break this binding.
        Call SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTyp, GetType(eVariantyTypZobrazenia), NameOf(NastaveniaOasisGlobal.VariantyTypZobrazenia), NastaveniaOasisGlobal, False)

        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub
End Class

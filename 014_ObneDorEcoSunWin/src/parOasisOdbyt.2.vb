' Settings panel built on _parEcoSun; its Validator checks Splatnost and, only if that passes,
' saves the search settings into NastaveniaOasisUzivatel.
Partial Class parOasisOdbyt
    Inherits _parEcoSun

    Sub New(lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Function Validator() As Boolean

        ' Accepted range is 1 to 999 inclusive, so 0 or 1000 fails.
        If NastaveniaOasisGlobal.Splatnost <= 0 Or NastaveniaOasisGlobal.Splatnost > 999 Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.NastaveniaparOasisOdbytSplatnostMusiBytVRozsahu1999Dni)
            ' After the warning, focus returns to the field; HladanieOdbyt stays unsaved on
            ' failure.
            bCalcEditSplatnost.Focus()
            Return False
        End If
        NastaveniaOasisUzivatel.HladanieOdbyt = bNastavenieVyhladavaniaOdbyt.Nastavenia

        Return True

    End Function

End Class

' A settings panel that, on load, binds notification and certificate record-keeping options from
' the shared NastaveniaGlobal object to its editor controls, and accepts whatever is entered.
Imports ObneDor.EcoSun.Data

Public Class parVtzOsvedcenia
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reports the panel as valid regardless of the bound values.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parVtzOsvedcenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Nastavenia
        chkOsvedceniaNotifikacia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzOsvedceniaNotifikacia.PropertyName, True))
        BCalcEditOsvedceniaNotifPocDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzOsvedceniaNotifPocDniPred.PropertyName, True))
        chkOsvedceniaNotifikaciaDrzitel.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzOsvedceniaNotifikaciaDrzitel.PropertyName, True))
        txtOsvedceniaNotifikaciaKopia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzOsvedceniaNotifikaciaKopia.PropertyName, True))
        ' Binds SelectedIndex rather than EditValue, so the setting stores the position of the
        ' chosen radio item; its property name is literal text, unlike the field constants above.
        BRadioGroupSposobEvidencieOsvedceni.DataBindings.Add(New Binding("SelectedIndex", NastaveniaGlobal, "SposobEvidencieOsvedceni", True))

        ' Runs only after every binding above has been added.
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub
End Class

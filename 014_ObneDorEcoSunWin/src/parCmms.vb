' Settings form whose Load handler binds each editor to a property of the shared NastaveniaGlobal
' object.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parCmms

    Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Always returns True, so this form adds no validation condition of its own.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
    Private Sub parCmms_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The final True turns on formatting, so values are converted between the editor and the
        ' property type.
        BTextEditObdobie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ObdobiePlanovanejUdrzby", True))
        BTextEditZacPracDna.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "ZaciatokPracDna", True))

        SetParams(BImageComboBoxEditSmennost, NastaveniaGlobal, "Smennost", GetType(eSmennost))

        ObneDor.Fw.Win.SpolFun.BindCheckedComboBox(BCheckedComboBoxEditZodpovedni,
                                                   DataSpolFun.XpColPlatniUzivatelia(NastaveniaGlobal.Uow, Nothing),
                                                   "LoginMeno", "Oid", "CmmsZodpovedni", NastaveniaGlobal)
        ' Refreshes the displayed value after binding so the bound selection shows at once.
        BCheckedComboBoxEditZodpovedni.RefreshEditValue()
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

End Class

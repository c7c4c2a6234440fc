''' <summary>
''' A settings page whose Load handler binds four check boxes and a template lookup to named
''' properties of NastaveniaGlobal, so edits land in that shared object rather than in fields of
''' this class.
''' </summary>
Public Class parCrmListovaPosta

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        Me.InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        ' Returns True unconditionally, so this page never blocks the caller from saving.
        Return True
    End Function

    Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The fourth argument turns on formatting, letting the binding convert between EditValue
        ' and the property's type.
        chkNovaPosta.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmListovaPostaInfoEmailNova", True))
        chkZmenaZodpovedneho.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmListovaPostaEmailZmenaZodpovedneho", True))

        ObneDor.Fw.Win.SpolFun.BindXpoLookupSablona(BLookUpEditSablonaNovaPosta, "SablonaNovaPosta", NastaveniaGlobal)
        BLookUpEditSablonaNovaPosta.SetParams("MailyMerge_NovaPosta", "Listová pošta", True, GetType(ObneDor.EcoSun.Data.tPosta), Nothing, "Sablona")

        chkNeprecitaneZodpovedny.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmListovaPostaNeprecitaneZodpovedny", True))
        chkNeprecitaneZadavatel.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "CrmListovaPostaNeprecitaneZadavatel", True))
        Me.OznacGlobalnePrvky(BLayoutControl1)
    End Sub

End Class

' When the form loads, it binds a password field, a carrier id field and a user lookup to the
' global Oasis settings object, so edits go straight into those settings.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class parOasisPacketa

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so this panel never blocks validation.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles Me.Load

        ' Skips all binding in design mode.
        If Systemove.IsDesignMode Then Exit Sub

        Me.BTextEditPassword.DataBindings.Add("EditValue", NastaveniaOasisGlobal, "PacketaHeslo", True)
        Me.BTextEditDopravcaId.DataBindings.Add("EditValue", NastaveniaOasisGlobal, "PacketaDopravcaId", True)

        ' The lookup offers only users whose Neplatny flag is False.
        Dim xpView = DataSpolFun.GetView(Of tUzivatel)(NastaveniaGlobal.Uow, CriteriaOperator.Parse($"Neplatny = ?", False), Nothing)
        Fw.Win.SpolFun.BindXpoLookupView(Me.BLookUpEditUzivatelPreSynchronizaciu, "LoginMeno", xpView, "SpustiSynchronizaciuPreUzivatela!", {"LoginMeno"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")

        OznacGlobalnePrvky(BLayoutControlMain)

    End Sub

End Class

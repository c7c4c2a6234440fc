' Settings panel that ties certificate-notification options to editors by data-binding them on
' load to properties of the shared NastaveniaGlobal object. Edits then go straight into that
' object, with no copy kept by the form. Validator always returns True, so no value blocks the
' form.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class parProOsvedcenia
    Inherits _parEcoSun

    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles Me.Load

        BCheckPosielatNotifikacie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "UpozornujOsvedceniaPRO", True))
        BCalcDniPredKoncomPlatnosti.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DniPredSplatnostouOsvedceniPro", True))
        BSpinEditOpakovatKazdychNdni.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "OpakovanieOsvedceniaPRO", True))
        BCheckPosielatNotifikacieDrzatelovi.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "UpozornujDrzitelovOsvedceniPRO", True))
        EmailAdresyPreKopie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "AdresyUpozorneniOsvedceniPRO", True))

        ' The user lookup offers only users whose Neplatny flag is False. It reads them through
        ' NastaveniaGlobal's unit of work.
        Dim lView As XpViewSun = DataSpolFun.GetView(Of tUzivatel)(NastaveniaGlobal.Uow, CriteriaOperator.Parse("Neplatny = ?", False), Nothing)
        SpolFun.BindXpoLookupView(BLookUpEditUzivatelPreNotifikacie, "LoginMeno", lView, "OsvedceniaUzivatelNotifikacie!", New String() {"LoginMeno"}, NastaveniaGlobal, 0, -1, "EditValueObject")
        ' Limits the repeat interval to whole days from 0 up to Int32.MaxValue.
        BSpinEditOpakovatKazdychNdni.Properties.MinValue = 0D
        BSpinEditOpakovatKazdychNdni.Properties.MaxValue = Int32.MaxValue

        OznacGlobalnePrvky(BLayoutControl1)
    End Sub
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

End Class

' Settings page for one module whose controls edit properties of the shared NastaveniaGlobal
' object. On load, a combo box is filled from an enum, and each control is bound to its property,
' including two user pickers that draw from the same unit of work. Two checkbox handlers then
' react to changes: one hides a navigation node and the other forces and hides a dependent option.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public Class parVtz
    Inherits _parEcoSun
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Accepts every state of the page without checks.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parVtz_Load(sender As Object, e As EventArgs) Handles Me.Load
        With bICBVzhladVTZ.Properties.Items
            ' Clearing first keeps items from doubling if Load runs more than once.
            .Clear()
            ' Each enum member becomes an item showing its description and holding its integer
            ' value; -1 gives it no image.
            For Each lVzhladVTZ As enumTypVzhladuVTZ In [Enum].GetValues(GetType(enumTypVzhladuVTZ))
                bICBVzhladVTZ.Properties.Items.Add(New DevExpress.XtraEditors.Controls.
                                    ImageComboBoxItem(EnumHelper.GetDescription(lVzhladVTZ), CInt(lVzhladVTZ), -1))
            Next
        End With
        bICBVzhladVTZ.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "TypVzhladuVTZ", True))
        BTextEditNastavDatum.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "UpozornovatDni", True))
        ' Binds SelectedIndex, so the stored value is the radio item's position and item order
        ' must match the property's values.
        BRadioGroupSposobEvidencie.DataBindings.Add(New Binding("SelectedIndex", NastaveniaGlobal, "SposobEvidencie", True))
        BRadioGroupSposobVykonavaniaPrehliadok.DataBindings.Add(New Binding("SelectedIndex", NastaveniaGlobal, "SposobVykonavaniaPrehliadok", True))
        BCheckEditNovyVyberSablon.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "NovyVyberSablon", True))
        BCheckEditRevSpravy2020.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "RevSpravy2020", True))
        BCheckEditSpristupnitSkolenia.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "StareSkoleniaOsvedcenia", True))
        BCNevyraditZariadAkNedokPrehliadky.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "VtzNevyradZarBezDokPrehliadok", True))
        SpolFun.BindCheckedComboBox(BCheckedComboBoxEditZodpovedni, DataSpolFun.XpColPlatniUzivatelia(NastaveniaGlobal.Uow, Nothing), "LoginMeno", "Oid", "VtzZodpovedni", NastaveniaGlobal)
        BCheckedComboBoxEditZodpovedni.RefreshEditValue()
        ' Lists only users whose Neplatny flag is False.
        Dim lview As XpViewSun = DataSpolFun.GetView(Of tUzivatel)(NastaveniaGlobal.Uow, CriteriaOperator.Parse("Neplatny = ?", False), Nothing)
        SpolFun.BindXpoLookupView(LookUpEditUzivatelPreNotifikacie, "LoginMeno", lview, "VtzUzivatelPreNotifikacie!", New String() {"LoginMeno"}, NastaveniaGlobal, 0, -1, "EditValueObject")
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Sub BCheckEditSpristupnitSkolenia_CheckedChanged(sender As Object, e As EventArgs) _
    Handles BCheckEditSpristupnitSkolenia.CheckedChanged
        ' Node 404 is hidden only when ProModulySkolenia is True and the box is unchecked; for
        ' example, True and checked leaves it shown.
        parentParamForm.SchovajNod(404, NastaveniaGlobal.ProModulySkolenia AndAlso Not BCheckEditSpristupnitSkolenia.Checked)
    End Sub

    Private Sub BCheckEditRevSpravy2020_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditRevSpravy2020.CheckedChanged
        ' Checking forces NovyVyberSablon on and hides it so it cannot be turned off; unchecking
        ' shows it again but leaves it True.
        If BCheckEditRevSpravy2020.Checked Then
            BCheckEditNovyVyberSablon.Checked = True
            lciNovyVyberSablon.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            lciNovyVyberSablon.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

End Class

' Settings page for a web connection: on load it binds a connection checkbox, a URL field and an
' order-notification checkbox to properties of the shared NastaveniaGlobal object. It then enables
' or disables the dependent items from that checkbox and shows or hides three groups by license
' flags. The checkbox handler repeats the enabling whenever the checkbox changes.
Imports ObneDor.EcoSun.Data

Public Class parOasisEcoSunWeb
   Inherits _parEcoSun
   Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
      MyBase.new(lParamParEcoSun)
      InitializeComponent()
   End Sub

   Private Sub parOasisEcoSunWeb_Load(sender As Object, e As EventArgs) Handles Me.Load
      ' Stops here in the designer, so no bindings or license lookup run there.
      If Fw.Base.Systemove.IsDesignMode Then Exit Sub

      BCheckEditNapojenie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "EcoSunWeb", True))
      BTextEditURL.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "EcoSunWebURL", True))
      BCheckEditNotifikaciaObjednavka.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "EcoSunWebNotifikaciaObjednavka", True))

      ' These five lines match the CheckedChanged handler; change both together.
      SimpleLabelItemPripojenie.Enabled = BCheckEditNapojenie.Checked
      BLayoutControlItemURL.Enabled = BCheckEditNapojenie.Checked
      ' Enabling follows the checkbox, while Visibility below follows licenses, so a licensed
      ' group can be shown yet disabled.
      BLayoutControlGroupFENREVEL.PageEnabled = BCheckEditNapojenie.Checked
      BLayoutControlGroupPRO.PageEnabled = BCheckEditNapojenie.Checked
      BLayoutControlGroupVTZ.PageEnabled = BCheckEditNapojenie.Checked

      ' CType throws if oAplikaciaData is not an AplikaciaDataEcosun.
      Dim oAplikaciaData As AplikaciaDataEcosun = CType(NastaveniaGlobal.oAplikaciaData, AplikaciaDataEcosun)
      If oAplikaciaData.Licencie.AppFENREVEL Then
         BLayoutControlGroupFENREVEL.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      Else
         BLayoutControlGroupFENREVEL.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End If
      If oAplikaciaData.Licencie.AppVtz Then
         BLayoutControlGroupVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      Else
         BLayoutControlGroupVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End If

      ' Either license alone shows the PRO group.
      If oAplikaciaData.Licencie.AppPro Or oAplikaciaData.Licencie.AppCrm Then
         BLayoutControlGroupPRO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      Else
         BLayoutControlGroupPRO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End If
   End Sub
   Public Overrides Function Validator() As Boolean
      ' No checks, so the page always passes validation.
      Return True
   End Function

   Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNapojenie.CheckedChanged
      SimpleLabelItemPripojenie.Enabled = BCheckEditNapojenie.Checked
      BLayoutControlItemURL.Enabled = BCheckEditNapojenie.Checked
      BLayoutControlGroupFENREVEL.PageEnabled = BCheckEditNapojenie.Checked
      BLayoutControlGroupPRO.PageEnabled = BCheckEditNapojenie.Checked
      BLayoutControlGroupVTZ.PageEnabled = BCheckEditNapojenie.Checked
      ' Switching the connection off forces order notification to False; switching it back on does
      ' not restore it.
      If Not BCheckEditNapojenie.Checked Then
         NastaveniaGlobal.EcoSunWebNotifikaciaObjednavka = False
      End If
   End Sub

End Class

' Lets the user edit their interface preferences by binding check boxes, a color picker and an
' image combo to properties of NastaveniaFwUzivatel, with one binding to NastaveniaFwGlobal, so
' edits are written to those objects through WinForms data binding. Load creates the bindings only
' outside the designer, then hides options when Licencie.Mini is set. The combo box index is
' synced both ways with NavigEcosun: Shown pushes the stored value into the combo, and
' SelectedValueChanged writes the user's choice back. Several CheckedChanged handlers enable, show
' or clear dependent controls according to the box they depend on.
Imports ObneDor.Xapi
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base.EnumErrorHandling
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Win.My.Resources

Public Class parNavigEcoSun
  Inherits _parEcoSun

  Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
    MyBase.New(lParamParEcoSun)
    ' Toto volanie je vyžadované dizajnérom.
    InitializeComponent()
    ' Pridať akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().
  End Sub

  ''' <summary>
  ''' Returns True whatever the controls hold; nothing on this page is checked.
  ''' </summary>
  Public Overrides Function Validator() As Boolean
    Return True
  End Function

  Private Sub parNavigComboBoxCesta_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles parNavigComboBoxCesta.SelectedValueChanged
    ' The compare keeps the handler from writing an unchanged value. When Shown sets the combo to
    ' a stored index of 2, this handler fires, finds 2 equal to 2 and writes nothing.
    If NastaveniaFwUzivatel.NavigEcosun <> sender.SelectedIndex Then
      NastaveniaFwUzivatel.NavigEcosun = sender.SelectedIndex
    End If
  End Sub

  Private Sub LayoutControlItem1_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles LayoutControlItem1.Shown
    ' Runs after Load has bound the controls, so NastavModal below sees the bound ModalneEditFormy
    ' value rather than the designer default.
    If parNavigComboBoxCesta.SelectedIndex <> NastaveniaFwUzivatel.NavigEcosun Then
      parNavigComboBoxCesta.SelectedIndex = NastaveniaFwUzivatel.NavigEcosun
    End If
    NastavModal()
  End Sub

  ''' <summary>
  ''' BCheckEditZatienit depends on BCheckEditModalneFormy. Unchecking the modal option first clears
  ''' Zatienit, which its binding writes back as ZatienitNepristupne, and then disables it. Checking
  ''' modal again re-enables Zatienit but leaves it unchecked.
  ''' </summary>
  Private Sub NastavModal()
    If Not BCheckEditModalneFormy.Checked Then
      BCheckEditZatienit.Checked = False
    End If
    BCheckEditZatienit.Enabled = BCheckEditModalneFormy.Checked
  End Sub

  Private Sub BCheckEditZobrzitListu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditZobrzitListu.CheckedChanged

  End Sub

  Private Sub par_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    ' Every binding targets the editor's EditValue with formatting enabled, so each edit is
    ' written to the named property of the settings object. The designer surface gets no bindings.
    If Not Systemove.IsDesignMode Then
      BCheckEditNerozbalovatOblubene.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "NerozbalovatOblubeneVLavomMenu", True))
      BCheckEditVyberDvojklik.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "VyberDvojklikOprava", True))
      BCheckEditSamostatnaIkonaKopia.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "SamostatnaIkonaKopia", True))
      BCheckEditZobrzitListu.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "NavigLista", True))
      BCheckEditZobrazitValidaciu.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "ZobrazitValidaciu", True))
      BCheckEditKalkulacka.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "ZobrazitKalkulacku", True))
      BCheckEditFocusColor.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "NepouzitFarbuAktivnyPrvok", True))
      BColorPickEditFarba.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "FarbaAktivnyPrvok", True))
      BCheckEditJednoOkno.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "RightClickMenu", True))
      BCheckEditVypnutDoubleBuffer.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "VypnutDoubleBufferig", True))
      BCheckEditGridLine.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "GridLine", True))
      BCheckEditGridOdlisitFarby.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "GridOdlisitFarby", True))
      BCheckEditGridFocusedRow.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "GridFocusedRow", True))
      BCheckEditInvertFosudeRow.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "GridInvertFocusedRow", True))
      BCheckEditModalneFormy.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "ModalneEditFormy", True))
      BCheckEditZatienit.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "ZatienitNepristupne", True))
      BCheckEditClassicForm.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "ClassicForm", True))
      BCheckEditFarebneIkonyXNO.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "FarebneIkonyXNO", True))
      BCheckEditStaryAutoFilterRow.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "StaryAutoFilterRow", True))
      BCheckEditNepamatatFilter.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "NepamatatFilter", True))
      BCheckEditNepamatatFilterVyber.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "NepamatatFilterVyber", True))
      BCheckEditTextovyFilter.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "FilterTextovyRezim", True))
      BCheckEditQuickSearch.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "RychleVyhladavanie", True))
      BCheckEditKompaktnyLayout.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "KompaktnyLayout", True))
      BCheckEditNezobrazovatZoskupeneStlpce.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "NezobrazovatZoskupeneStlpce", True))
      ' This box alone is bound to NastaveniaFwGlobal rather than the per-user settings object.
      BCheckEditNoveStlpce.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "NoveStlpce", True))
      BCheckEditMultilineTabs.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "MultilineTabs", True))
      ' The user defaults to the logged-in one. When the parent frmParametre has
      ' AktualneParametre, the user from those parameters is taken instead, so the skin option and
      ' its caption follow the user being edited. The CType calls assume the parent form is a
      ' frmParametre.
      Dim FwUzivatel As tUzivatelBase = ParentFormEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel
      If CType(ParentFormEcoSun, frmParametre).AktualneParametre IsNot Nothing Then FwUzivatel = CType(ParentFormEcoSun, frmParametre).AktualneParametre.NastaveniaUzivatel.Uzivatel
      BCheckEditSkinNaUzivatela.DataBindings.Add(New Binding("EditValue", FwUzivatel, "VlastnySkin", True))
      ' The caption is the resource text with the chosen user's login name appended.
      BCheckEditSkinNaUzivatela.Text = NastaveniaparNavigEcoSunNastavitVlastnuSchemuPrePouzivatela & FwUzivatel.LoginMeno
      SetParams(BImageComboBoxEditPruh, NastaveniaFwUzivatel, "PruhNadpis", GetType(ePruhNadpis))
      ' The same flag is set again when the reset button restores the default color.
      NastaveniaFwUzivatel.SetFarbuAktivnyPrvok = True
      OznacGlobalnePrvky(BLayoutControl1)
      NastavZobrazeniePrvku(Me.parNavigComboBoxCesta, eNastavenieParamPrvku.Pouzivatel)
      NastavMini()
    End If
  End Sub

  Private Sub NastavMini()
    ' With the Mini license, ten layout items are hidden with LayoutVisibility.Never. Their
    ' editors keep the bindings made in Load.
    If Licencie.Mini Then
      layVlastnaSchema.Visibility = LayoutVisibility.Never
      layKompaktneZobrazenie.Visibility = LayoutVisibility.Never
      BLayoutControlItemMultilineTabs.Visibility = LayoutVisibility.Never
      layDvojklikOtvoriOkno.Visibility = LayoutVisibility.Never
      layNovyOpravaFarebneIkony.Visibility = LayoutVisibility.Never
      layZobrazitValidaciu.Visibility = LayoutVisibility.Never
      layZobrazitKalkulacku.Visibility = LayoutVisibility.Never
      laySposobFiltracie.Visibility = LayoutVisibility.Never
      layTextovyFilter.Visibility = LayoutVisibility.Never
      layNezobrazovatZoskupeneStlpce.Visibility = LayoutVisibility.Never
    End If
  End Sub

  Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton1.Click
    ' The editor and the setting are both assigned, so the picker and the stored color hold the
    ' same default at once.
    BColorPickEditFarba.EditValue = AplikaciaBase.ColorDefFocus
    NastaveniaFwUzivatel.FarbaAktivnyPrvok = AplikaciaBase.ColorDefFocus
    NastaveniaFwUzivatel.SetFarbuAktivnyPrvok = True
  End Sub

  Private Sub BCheckEditFocusColor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditFocusColor.CheckedChanged
    ' While NepouzitFarbuAktivnyPrvok is checked, the color has no effect, so the picker is
    ' disabled.
    If BCheckEditFocusColor.Checked Then
      BColorPickEditFarba.Enabled = False
    Else
      BColorPickEditFarba.Enabled = True
    End If
  End Sub

  Private Sub BCheckEditModalneFormy_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BCheckEditModalneFormy.CheckedChanged
    NastavModal()
  End Sub

  Private Sub BCheckEditClassicForm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditClassicForm.CheckedChanged
    If BCheckEditClassicForm.Checked Then
      ' SkinManager's form-skin switch takes effect for forms across the application, not only
      ' this page.
      DevExpress.Skins.SkinManager.DisableFormSkins()
    Else
      DevExpress.Skins.SkinManager.EnableFormSkins()
    End If
  End Sub

  Private Sub BCheckEditGridFocusedRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditGridFocusedRow.CheckedChanged
    ' The invert option is shown only while focused-row highlighting is checked.
    If BCheckEditGridFocusedRow.Checked Then
      LayoutControlItemInvertovat.ContentVisible = True
    Else
      LayoutControlItemInvertovat.ContentVisible = False
    End If
  End Sub
  Private Sub BCheckEditNepamatatFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditNepamatatFilter.CheckedChanged
    ' Checking NepamatatFilter forces NepamatatFilterVyber to False and locks it. Unchecking only
    ' unlocks it, so a box that was checked before stays False until the user changes it.
    If BCheckEditNepamatatFilter.Checked Then
      BCheckEditNepamatatFilterVyber.Checked = False
      BCheckEditNepamatatFilterVyber.ReadOnly = True
    Else
      BCheckEditNepamatatFilterVyber.ReadOnly = False
    End If
  End Sub

  Private Sub BSimpleButtonResetLayout_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonResetLayout.Click
    ' The null-conditional chain yields Nothing when MainForm is not a bXtraForm or LayNew is
    ' Nothing. IsNullOrEmpty then skips both the delete and the warning. The file name is the
    ' login name plus "_DMLayout.xml", so login abc gives abc_DMLayout.xml in CestaZDatProstr.
    If Not String.IsNullOrEmpty(TryCast(AplikaciaWin.MainForm, bXtraForm)?.LayNew?.CestaZDatProstr) Then
      If File.Exists(Path.Combine(TryCast(AplikaciaWin.MainForm, bXtraForm).LayNew.CestaZDatProstr, DirectCast(parentParamForm.AplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno & "_DMLayout.xml")) Then
        File.Delete(Path.Combine(TryCast(AplikaciaWin.MainForm, bXtraForm).LayNew.CestaZDatProstr, DirectCast(parentParamForm.AplikaciaWin.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno & "_DMLayout.xml"))
      End If
      ' The restart warning appears whether or not a layout file existed.
      Info.Vystraha(NastaveniaparNavigEcoSunPokracujtePoRestartovaniProgramu)
    End If
    ' ResetMenuLayout is set whenever a main form exists, even if the layout path check above
    ' failed.
    If AplikaciaWin.MainForm IsNot Nothing Then AplikaciaWin.MainForm.ResetMenuLayout = True
  End Sub
End Class

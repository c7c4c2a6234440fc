' Provides a settings panel where each peripheral device is switched on or off for this computer.
' When the panel loads, ten check boxes are bound two-way to Boolean properties of
' NastaveniaPocitac, so ticking a box writes straight into that settings object. Each box also has
' a change handler that calls parentParamForm.SchovajNod with the matching AdresarNodov entry and
' the box's checked state. This keeps the parent form's node tree in step with which peripherals
' are switched on. The panel has no validation rules of its own.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class parPeriferia
    Inherits _parEcoSun

    ''' <summary>
    ''' Hands the shared parameter object to the _parEcoSun base before the designer controls are
    ''' built.
    ''' </summary>
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so this panel never stops the parent form from accepting its settings.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Validator = True
    End Function

    ''' <summary>
    ''' Bindings are added here, not in the constructor, because NastaveniaPocitac comes from the
    ''' base class set up in New.
    ''' </summary>
    Private Sub parPeriferia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each Binding has formatting turned on and the standard Windows Forms update mode, so the
        ' property is written when the check box validates. The property name must match exactly,
        ' or binding fails at run time.
        BCheckEditBrinotiaHT682.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "BrinotiaHT682Zapnuty", True))
        BCheckEditBrinotiaHT630.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "BrinotiaHT630Zapnuty", True))
        BCheckEditAndroidDorraTix.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "AndroidDorraTixZapnuty", True))
        BCheckEditMettlerToledoFreshWay.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledoFreshWayZapnuty", True))
        BCheckEditMettlerToledobPlus.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MettlerToledobPlusZapnuty", True))
        BCheckEditTScale.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "TScaleZapnuty", True))
        BCheckEditZebraMP7001.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "ZebraMP7001Zapnuty", True))
        BCheckEditDigiDSP800.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "DigiDSP800Zapnuty", True))
        BCheckEditMartesNT.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "MartesNTZapnuty", True))
        BCheckEditDataLogic.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaPocitac, "DataLogicZapnuty", True))
        ' Called after all bindings so that the whole layout control, with its bound check boxes,
        ' is handled.
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub


    ''' <summary>
    ''' Each handler follows this pattern: it passes one peripheral's node identifier and its
    ''' current Checked value to SchovajNod on the parent form.
    ''' </summary>
    Private Sub BCheckEditBrinotiaHT682_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditBrinotiaHT682.EditValueChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaBrinotiaHT682, BCheckEditBrinotiaHT682.Checked)
    End Sub

    Private Sub BCheckEditBrinotiaHT630_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditBrinotiaHT630.EditValueChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaBrinotiaHT630, BCheckEditBrinotiaHT630.Checked)
    End Sub
    Private Sub BCheckEditMettlerToledoFreshWay_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditMettlerToledoFreshWay.EditValueChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaMettlerToledoFreshWay, BCheckEditMettlerToledoFreshWay.Checked)
    End Sub

    Private Sub BCheckEditMettlerToledobPlus_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditMettlerToledobPlus.EditValueChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaMettlerToledoBplus, BCheckEditMettlerToledobPlus.Checked)
    End Sub

    Private Sub BCheckEditTScale_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditTScale.EditValueChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaTScale, BCheckEditTScale.Checked)
    End Sub

    Private Sub BCheckEditAndroidDorraTix_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditAndroidDorraTix.EditValueChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaAndroidDorraTix, BCheckEditAndroidDorraTix.Checked)
    End Sub

    Private Sub BCheckEditZebraMP7001_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZebraMP7001.EditValueChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaZebraMP7001, BCheckEditZebraMP7001.Checked)
    End Sub


    Private Sub BCheckEditDigiDSP800_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditDigiDSP800.EditValueChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaDigiDSP800, BCheckEditDigiDSP800.Checked)
    End Sub

    ''' <summary>
    ''' This box and DataLogic react to CheckedChanged instead of EditValueChanged, but they pass
    ''' the same arguments to SchovajNod.
    ''' </summary>
    Private Sub BCheckEditMartesNT_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditMartesNT.CheckedChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaMartesNT, BCheckEditMartesNT.Checked)
    End Sub

    Private Sub BCheckEditDataLogic_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDataLogic.CheckedChanged
        parentParamForm.SchovajNod(AdresarNodov.KonfiguraciaPeriferiaDataLogic, BCheckEditDataLogic.Checked)
    End Sub

End Class

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditDokladInterny
    Inherits EditDoklad

    Private components As System.ComponentModel.IContainer

    'Formular prepisuje metodu Dispose pre vycistenie zoznamu komponent.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyzaduje Designer.
    'Modyfikujte to pomocou Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDokladInterny))
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 54)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'EditDokladInterny
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "EditDokladInterny"
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents pbLookUpEditSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Protected WithEvents pbLookUpEditProtiSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Protected WithEvents pbTextEditCisloDL As ObneDor.Fw.Win.bTextEdit
    Protected WithEvents pbCalcEditPercentoZapozicky As ObneDor.Fw.Win.bCalcEdit


    Public pBLayoutControlItemZapozicky As ObneDor.Fw.Win.bLayoutControlItem
    Public WithEvents pBSimpleButtonZapozicky As ObneDor.Fw.Win.bSimpleButton


    Protected pbLayCtrlSklad As DevExpress.XtraLayout.LayoutControlItem
    Protected pbLayCtrlProtiSklad As DevExpress.XtraLayout.LayoutControlItem
    Protected pbLayVyrobnyPrikaz As DevExpress.XtraLayout.LayoutControlItem


    Public WithEvents puPanelVycislenieDPH As uPanelVycislenieDPH

End Class
End Namespace

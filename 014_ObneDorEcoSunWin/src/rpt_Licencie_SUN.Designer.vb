<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_Licencie_SUN
    Inherits rptDataEcoSun

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelLic = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1x = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.XrTableFIRMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'XrTableFIRMA
        '
        Me.XrTableFIRMA.StylePriority.UseFont = False
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5, Me.XrLabel4, Me.XrLabel1, Me.XrPageInfo1x, Me.XrLabel3, Me.XrLabelLic, Me.XrLabel2})
        Me.TopMargin.HeightF = 261.4583!
        Me.TopMargin.Controls.SetChildIndex(Me.XrLabel2, 0)
        Me.TopMargin.Controls.SetChildIndex(Me.XrLabelLic, 0)
        Me.TopMargin.Controls.SetChildIndex(Me.XrLabel3, 0)
        Me.TopMargin.Controls.SetChildIndex(Me.XrPageInfo1x, 0)
        Me.TopMargin.Controls.SetChildIndex(Me.XrLabel1, 0)
        Me.TopMargin.Controls.SetChildIndex(Me.XrTableFIRMA, 0)
        Me.TopMargin.Controls.SetChildIndex(Me.XrLabel4, 0)
        Me.TopMargin.Controls.SetChildIndex(Me.XrLabel5, 0)
        '
        'Detail
        '
        Me.Detail.HeightF = 1.041635!
        Me.Detail.Visible = False
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 51.08337!
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New DevExpress.Drawing.DXFont("Times New Roman", 12.0!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(25.40002!, 195.7917!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.Scripts.OnAfterPrint = "XrLabel1_AfterPrint"
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(1760.537!, 58.42!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Žiadosť o zaslanie aktivačného kľúča "
        '
        'XrLabelLic
        '
        Me.XrLabelLic.Dpi = 254.0!
        Me.XrLabelLic.Font = New DevExpress.Drawing.DXFont("Times New Roman", 9.75!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabelLic.LocationFloat = New DevExpress.Utils.PointFloat(80.96252!, 408.7281!)
        Me.XrLabelLic.Name = "XrLabelLic"
        Me.XrLabelLic.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelLic.SizeF = New System.Drawing.SizeF(1760.537!, 157.48!)
        Me.XrLabelLic.StylePriority.UseFont = False
        Me.XrLabelLic.Text = "XrLabelLic"
        '
        'XrLabel3
        '
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.Font = New DevExpress.Drawing.DXFont("Times New Roman", 9.75!, DevExpress.Drawing.DXFontStyle.Underline)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(50.80003!, 350.3084!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(676.5394!, 58.42001!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Naše licencie sú:"
        '
        'XrPageInfo1x
        '
        Me.XrPageInfo1x.Dpi = 254.0!
        Me.XrPageInfo1x.LocationFloat = New DevExpress.Utils.PointFloat(1382.449!, 601.4506!)
        Me.XrPageInfo1x.Name = "XrPageInfo1x"
        Me.XrPageInfo1x.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo1x.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo1x.SizeF = New System.Drawing.SizeF(434.9747!, 58.42004!)
        '
        'XrLabel2
        '
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1295.136!, 601.4506!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(87.3125!, 58.42004!)
        Me.XrLabel2.Text = "Dňa:"
        '
        'XrLabel4
        '
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.Font = New DevExpress.Drawing.DXFont("Times New Roman", 9.75!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(1139.56!, 350.3082!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(676.5393!, 58.41998!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "."
        '
        'XrLabel5
        '
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(955.675!, 350.3082!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(183.8854!, 58.41998!)
        Me.XrLabel5.Text = "Hash code:"
        '
        'rpt_Licencie_SUN
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.Margins = New DevExpress.Drawing.DXMargins(51.0!, 51.0!, 261.0!, 51.0!)
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Scripts.OnAfterPrint = "rpt_Licencie_SUN_AfterPrint"
        Me.Version = "17.2"
        CType(Me.XrTableFIRMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelLic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1x As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
End Class

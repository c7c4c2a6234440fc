<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_MobAppStartSet
    Inherits ObneDor.Fw.Win.rptData

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim QrCodeGenerator1 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Dim QrCodeGenerator2 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Dim QrCodeGenerator3 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Dim QrCodeGenerator4 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Me.barCode2 = New DevExpress.XtraReports.UI.XRBarCode()
        Me.barCode1 = New DevExpress.XtraReports.UI.XRBarCode()
        Me.labelLanUrlApkValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.labelLanUrlSetValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line2 = New DevExpress.XtraReports.UI.XRLine()
        Me.labelLanUrlApk = New DevExpress.XtraReports.UI.XRLabel()
        Me.labelLanUrlSet = New DevExpress.XtraReports.UI.XRLabel()
        Me.label8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.barCode3 = New DevExpress.XtraReports.UI.XRBarCode()
        Me.labelWebUrlApkValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.labelWebUrlApk = New DevExpress.XtraReports.UI.XRLabel()
        Me.labelWebUrlSet = New DevExpress.XtraReports.UI.XRLabel()
        Me.labelWebUrlSetValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.barCode4 = New DevExpress.XtraReports.UI.XRBarCode()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.labelN1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.labelN2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.labelN3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.labelN4 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.labelN4, Me.labelN3, Me.labelN2, Me.labelN1, Me.XrLine3, Me.XrLabel2, Me.XrLabel1, Me.XrLine2, Me.labelWebUrlSet, Me.labelWebUrlSetValue, Me.barCode4, Me.labelWebUrlApk, Me.barCode3, Me.labelWebUrlApkValue, Me.label8, Me.label4, Me.barCode2, Me.barCode1, Me.labelLanUrlApkValue, Me.labelLanUrlSetValue, Me.line2, Me.label5, Me.labelLanUrlSet, Me.labelLanUrlApk, Me.label3})
        Me.TopMargin.HeightF = 936.8922!
        '
        'Detail
        '
        Me.Detail.Expanded = True
        Me.Detail.Visible = False
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 0.0!
        '
        'barCode2
        '
        Me.barCode2.AutoModule = True
        Me.barCode2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ApkConfigXML")})
        Me.barCode2.LocationFloat = New DevExpress.Utils.PointFloat(72.22576!, 638.4192!)
        Me.barCode2.Module = 3.937008!
        Me.barCode2.Name = "barCode2"
        Me.barCode2.Padding = New DevExpress.XtraPrinting.PaddingInfo(10.0!, 10.0!, 0.0!, 0.0!, 100.0!)
        Me.barCode2.ShowText = False
        Me.barCode2.SizeF = New System.Drawing.SizeF(187.106!, 166.7526!)
        Me.barCode2.StylePriority.UseTextAlignment = False
        Me.barCode2.Symbology = QrCodeGenerator1
        Me.barCode2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        '
        'barCode1
        '
        Me.barCode1.AutoModule = True
        Me.barCode1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "UrlApk")})
        Me.barCode1.LocationFloat = New DevExpress.Utils.PointFloat(91.58799!, 359.2432!)
        Me.barCode1.Module = 3.937008!
        Me.barCode1.Name = "barCode1"
        Me.barCode1.Padding = New DevExpress.XtraPrinting.PaddingInfo(10.0!, 10.0!, 0.0!, 0.0!, 100.0!)
        Me.barCode1.ShowText = False
        Me.barCode1.SizeF = New System.Drawing.SizeF(152.5484!, 140.711!)
        Me.barCode1.StylePriority.UseTextAlignment = False
        Me.barCode1.Symbology = QrCodeGenerator2
        Me.barCode1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        '
        'labelLanUrlApkValue
        '
        Me.labelLanUrlApkValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "UrlApk")})
        Me.labelLanUrlApkValue.Font = New DevExpress.Drawing.DXFont("Arial Narrow", 8.25!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.labelLanUrlApkValue.LocationFloat = New DevExpress.Utils.PointFloat(36.58307!, 325.8265!)
        Me.labelLanUrlApkValue.Name = "labelLanUrlApkValue"
        Me.labelLanUrlApkValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelLanUrlApkValue.SizeF = New System.Drawing.SizeF(260.4749!, 22.99997!)
        Me.labelLanUrlApkValue.StylePriority.UseFont = False
        Me.labelLanUrlApkValue.StylePriority.UseTextAlignment = False
        Me.labelLanUrlApkValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'labelLanUrlSetValue
        '
        Me.labelLanUrlSetValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ApkConfigXML")})
        Me.labelLanUrlSetValue.Font = New DevExpress.Drawing.DXFont("Arial Narrow", 8.25!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.labelLanUrlSetValue.LocationFloat = New DevExpress.Utils.PointFloat(36.58298!, 599.7942!)
        Me.labelLanUrlSetValue.Name = "labelLanUrlSetValue"
        Me.labelLanUrlSetValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelLanUrlSetValue.SizeF = New System.Drawing.SizeF(260.4749!, 23.0!)
        Me.labelLanUrlSetValue.StylePriority.UseFont = False
        Me.labelLanUrlSetValue.StylePriority.UseTextAlignment = False
        Me.labelLanUrlSetValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'label3
        '
        Me.label3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Nazov")})
        Me.label3.LocationFloat = New DevExpress.Utils.PointFloat(1.224677!, 145.4167!)
        Me.label3.Name = "label3"
        Me.label3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.label3.SizeF = New System.Drawing.SizeF(187.5!, 22.99999!)
        Me.label3.StylePriority.UseTextAlignment = False
        Me.label3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'label4
        '
        Me.label4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Popis")})
        Me.label4.LocationFloat = New DevExpress.Utils.PointFloat(282.7086!, 145.4167!)
        Me.label4.Name = "label4"
        Me.label4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.label4.SizeF = New System.Drawing.SizeF(416.6665!, 22.99999!)
        Me.label4.StylePriority.UseTextAlignment = False
        Me.label4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'label5
        '
        Me.label5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Verzia")})
        Me.label5.LocationFloat = New DevExpress.Utils.PointFloat(188.7246!, 145.4167!)
        Me.label5.Name = "label5"
        Me.label5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.label5.SizeF = New System.Drawing.SizeF(92.70833!, 22.99999!)
        Me.label5.StylePriority.UseTextAlignment = False
        Me.label5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'line2
        '
        Me.line2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 175.2313!)
        Me.line2.Name = "line2"
        Me.line2.SizeF = New System.Drawing.SizeF(712.4835!, 2.0!)
        '
        'labelLanUrlApk
        '
        Me.labelLanUrlApk.Font = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.labelLanUrlApk.LocationFloat = New DevExpress.Utils.PointFloat(36.58298!, 302.2312!)
        Me.labelLanUrlApk.Name = "labelLanUrlApk"
        Me.labelLanUrlApk.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelLanUrlApk.SizeF = New System.Drawing.SizeF(260.475!, 14.66668!)
        Me.labelLanUrlApk.StylePriority.UseFont = False
        Me.labelLanUrlApk.StylePriority.UseTextAlignment = False
        Me.labelLanUrlApk.Text = "Download aplik. do mobilu z LAN URL"
        Me.labelLanUrlApk.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'labelLanUrlSet
        '
        Me.labelLanUrlSet.Font = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.labelLanUrlSet.LocationFloat = New DevExpress.Utils.PointFloat(36.58298!, 576.1991!)
        Me.labelLanUrlSet.Name = "labelLanUrlSet"
        Me.labelLanUrlSet.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelLanUrlSet.SizeF = New System.Drawing.SizeF(278.2925!, 14.66669!)
        Me.labelLanUrlSet.StylePriority.UseFont = False
        Me.labelLanUrlSet.StylePriority.UseTextAlignment = False
        Me.labelLanUrlSet.Text = "Download Settings.XML do mobilu z LAN URL"
        Me.labelLanUrlSet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'label8
        '
        Me.label8.Font = New DevExpress.Drawing.DXFont("Tahoma", 12.0!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.label8.LocationFloat = New DevExpress.Utils.PointFloat(112.5!, 112.5!)
        Me.label8.Name = "label8"
        Me.label8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.label8.SizeF = New System.Drawing.SizeF(496.8268!, 23.0!)
        Me.label8.StylePriority.UseFont = False
        Me.label8.StylePriority.UseTextAlignment = False
        Me.label8.Text = "Štartovací set pre mobilné zariadenie pre danú aplikáciu"
        Me.label8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'barCode3
        '
        Me.barCode3.AutoModule = True
        Me.barCode3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "WebUrlApk")})
        Me.barCode3.LocationFloat = New DevExpress.Utils.PointFloat(442.8047!, 359.2432!)
        Me.barCode3.Module = 3.937008!
        Me.barCode3.Name = "barCode3"
        Me.barCode3.Padding = New DevExpress.XtraPrinting.PaddingInfo(10.0!, 10.0!, 0.0!, 0.0!, 100.0!)
        Me.barCode3.ShowText = False
        Me.barCode3.SizeF = New System.Drawing.SizeF(152.5484!, 140.711!)
        Me.barCode3.StylePriority.UseTextAlignment = False
        Me.barCode3.Symbology = QrCodeGenerator3
        Me.barCode3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        '
        'labelWebUrlApkValue
        '
        Me.labelWebUrlApkValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "WebUrlApk")})
        Me.labelWebUrlApkValue.Font = New DevExpress.Drawing.DXFont("Arial Narrow", 8.25!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.labelWebUrlApkValue.LocationFloat = New DevExpress.Utils.PointFloat(388.8414!, 325.8265!)
        Me.labelWebUrlApkValue.Name = "labelWebUrlApkValue"
        Me.labelWebUrlApkValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelWebUrlApkValue.SizeF = New System.Drawing.SizeF(260.4751!, 22.99997!)
        Me.labelWebUrlApkValue.StylePriority.UseFont = False
        Me.labelWebUrlApkValue.StylePriority.UseTextAlignment = False
        Me.labelWebUrlApkValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'labelWebUrlApk
        '
        Me.labelWebUrlApk.Font = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.labelWebUrlApk.LocationFloat = New DevExpress.Utils.PointFloat(388.8414!, 302.2312!)
        Me.labelWebUrlApk.Name = "labelWebUrlApk"
        Me.labelWebUrlApk.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelWebUrlApk.SizeF = New System.Drawing.SizeF(260.475!, 14.66668!)
        Me.labelWebUrlApk.StylePriority.UseFont = False
        Me.labelWebUrlApk.StylePriority.UseTextAlignment = False
        Me.labelWebUrlApk.Text = "Download aplik. do mobilu z WEB URL"
        Me.labelWebUrlApk.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'labelWebUrlSet
        '
        Me.labelWebUrlSet.Font = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.labelWebUrlSet.LocationFloat = New DevExpress.Utils.PointFloat(388.8414!, 576.1991!)
        Me.labelWebUrlSet.Name = "labelWebUrlSet"
        Me.labelWebUrlSet.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelWebUrlSet.SizeF = New System.Drawing.SizeF(275.6173!, 14.66669!)
        Me.labelWebUrlSet.StylePriority.UseFont = False
        Me.labelWebUrlSet.StylePriority.UseTextAlignment = False
        Me.labelWebUrlSet.Text = "Download Settings.XML do mobilu z WEB URL"
        Me.labelWebUrlSet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'labelWebUrlSetValue
        '
        Me.labelWebUrlSetValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "WebApkConfigXML")})
        Me.labelWebUrlSetValue.Font = New DevExpress.Drawing.DXFont("Arial Narrow", 8.25!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.labelWebUrlSetValue.LocationFloat = New DevExpress.Utils.PointFloat(388.8414!, 599.7942!)
        Me.labelWebUrlSetValue.Name = "labelWebUrlSetValue"
        Me.labelWebUrlSetValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelWebUrlSetValue.SizeF = New System.Drawing.SizeF(260.4749!, 23.0!)
        Me.labelWebUrlSetValue.StylePriority.UseFont = False
        Me.labelWebUrlSetValue.StylePriority.UseTextAlignment = False
        Me.labelWebUrlSetValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'barCode4
        '
        Me.barCode4.AutoModule = True
        Me.barCode4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "WebApkConfigXML")})
        Me.barCode4.LocationFloat = New DevExpress.Utils.PointFloat(425.5259!, 638.4192!)
        Me.barCode4.Module = 3.937008!
        Me.barCode4.Name = "barCode4"
        Me.barCode4.Padding = New DevExpress.XtraPrinting.PaddingInfo(10.0!, 10.0!, 0.0!, 0.0!, 100.0!)
        Me.barCode4.ShowText = False
        Me.barCode4.SizeF = New System.Drawing.SizeF(187.106!, 166.7526!)
        Me.barCode4.StylePriority.UseTextAlignment = False
        Me.barCode4.Symbology = QrCodeGenerator4
        Me.barCode4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        '
        'XrLine2
        '
        Me.XrLine2.LineDirection = DevExpress.XtraReports.UI.LineDirection.BackSlant
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(351.0417!, 258.5844!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(11.55472!, 558.9329!)
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New DevExpress.Drawing.DXFont("Tahoma", 12.0!)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(36.58298!, 232.2499!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(179.1667!, 23.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Adresy pre LAN"
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New DevExpress.Drawing.DXFont("Tahoma", 12.0!)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(388.8414!, 232.2499!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(179.1667!, 23.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Adresy pre Internet"
        '
        'XrLine3
        '
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 255.2499!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(715.4255!, 7.291672!)
        '
        'labelN1
        '
        Me.labelN1.Font = New DevExpress.Drawing.DXFont("Tahoma", 24.0!)
        Me.labelN1.LocationFloat = New DevExpress.Utils.PointFloat(282.7086!, 462.3708!)
        Me.labelN1.Name = "labelN1"
        Me.labelN1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelN1.SizeF = New System.Drawing.SizeF(32.16693!, 37.58334!)
        Me.labelN1.StylePriority.UseFont = False
        Me.labelN1.StylePriority.UseTextAlignment = False
        Me.labelN1.Text = "1"
        Me.labelN1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'labelN2
        '
        Me.labelN2.Font = New DevExpress.Drawing.DXFont("Tahoma", 24.0!)
        Me.labelN2.LocationFloat = New DevExpress.Utils.PointFloat(632.2917!, 462.3708!)
        Me.labelN2.Name = "labelN2"
        Me.labelN2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelN2.SizeF = New System.Drawing.SizeF(32.16693!, 37.58334!)
        Me.labelN2.StylePriority.UseFont = False
        Me.labelN2.StylePriority.UseTextAlignment = False
        Me.labelN2.Text = "2"
        Me.labelN2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'labelN3
        '
        Me.labelN3.Font = New DevExpress.Drawing.DXFont("Tahoma", 24.0!)
        Me.labelN3.LocationFloat = New DevExpress.Utils.PointFloat(282.7086!, 767.5886!)
        Me.labelN3.Name = "labelN3"
        Me.labelN3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelN3.SizeF = New System.Drawing.SizeF(32.16693!, 37.58334!)
        Me.labelN3.StylePriority.UseFont = False
        Me.labelN3.StylePriority.UseTextAlignment = False
        Me.labelN3.Text = "3"
        Me.labelN3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'labelN4
        '
        Me.labelN4.Font = New DevExpress.Drawing.DXFont("Tahoma", 24.0!)
        Me.labelN4.LocationFloat = New DevExpress.Utils.PointFloat(632.2917!, 767.5886!)
        Me.labelN4.Name = "labelN4"
        Me.labelN4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2.0!, 2.0!, 0.0!, 0.0!, 100.0!)
        Me.labelN4.SizeF = New System.Drawing.SizeF(32.16693!, 37.58334!)
        Me.labelN4.StylePriority.UseFont = False
        Me.labelN4.StylePriority.UseTextAlignment = False
        Me.labelN4.Text = "4"
        Me.labelN4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'rpt_MobAppStartSet
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.Margins = New DevExpress.Drawing.DXMargins(51.0!, 51.0!, 937.0!, 0.0!)
        Me.Version = "14.2"
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

  Friend WithEvents label8 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents barCode2 As DevExpress.XtraReports.UI.XRBarCode
  Friend WithEvents barCode1 As DevExpress.XtraReports.UI.XRBarCode
  Friend WithEvents labelLanUrlApkValue As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents labelLanUrlSetValue As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents label3 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents label4 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents label5 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents line2 As DevExpress.XtraReports.UI.XRLine
  Friend WithEvents labelLanUrlApk As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents labelLanUrlSet As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents labelWebUrlApk As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents barCode3 As DevExpress.XtraReports.UI.XRBarCode
  Friend WithEvents labelWebUrlApkValue As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents labelWebUrlSet As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents labelWebUrlSetValue As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents barCode4 As DevExpress.XtraReports.UI.XRBarCode
  Friend WithEvents labelN4 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents labelN3 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents labelN2 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents labelN1 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
  Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine

End Class

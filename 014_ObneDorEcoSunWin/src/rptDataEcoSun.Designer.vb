<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDataEcoSun
    Inherits ObneDor.Fw.Win.rptData

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptDataEcoSun))
        Me.XpCollectionFirma = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XpCollectionNastGlobal = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.FooterStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.XrTableCell7Nazov = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableFIRMA = New DevExpress.XtraReports.UI.XRTable()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.HeaderStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.XpCollectionParametreRPT = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XrLabelOid = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrLabelPopis = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelNadpis = New DevExpress.XtraReports.UI.XRLabel()
        Me.XpCollectionUzivatel = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XrLabelPrihlUziv = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPrihlasil = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableFIRMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableFIRMA, Me.XrLine2})
        resources.ApplyResources(Me.TopMargin, "TopMargin")
        Me.TopMargin.StyleName = "HeaderStyle"
        '
        'Detail
        '
        resources.ApplyResources(Me.Detail, "Detail")
        Me.Detail.Expanded = True
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelPrihlasil, Me.XrLabelOid, Me.XrPageInfo2, Me.XrPageInfo1, Me.XrPictureBox1, Me.XrLine1, Me.XrLabelPrihlUziv})
        resources.ApplyResources(Me.BottomMargin, "BottomMargin")
        Me.BottomMargin.StyleName = "FooterStyle"
        '
        'XpCollectionFirma
        '
        Me.XpCollectionFirma.FixCriteria = Nothing
        Me.XpCollectionFirma.iCriteria = Nothing
        Me.XpCollectionFirma.iPrehladFixCriteria = Nothing
        Me.XpCollectionFirma.iTypZobrazenejAgendy = ""
        Me.XpCollectionFirma.NazovKolekcie = "Vlastná organizácia"
        Me.XpCollectionFirma.NoSecurity = True
        Me.XpCollectionFirma.ObjectType = GetType(ObneDor.EcoSun.Data.tOrganizacia)
        Me.XpCollectionFirma.OldFilter = Nothing
        Me.XpCollectionFirma.PrehladFixCriteria = Nothing
        Me.XpCollectionFirma.SecurityOn = True
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell4, Me.XrTableCell1, Me.XrTableCell5, Me.XrTableCell2, Me.XrTableCell3, Me.XrTableCell6})
        Me.XrTableRow1.Name = "XrTableRow1"
        resources.ApplyResources(Me.XrTableRow1, "XrTableRow1")
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Name = "XrTableCell4"
        resources.ApplyResources(Me.XrTableCell4, "XrTableCell4")
        '
        'XrTableCell1
        '
        Me.XrTableCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.XpCollectionFirma, "Nazov")})
        Me.XrTableCell1.Name = "XrTableCell1"
        resources.ApplyResources(Me.XrTableCell1, "XrTableCell1")
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Name = "XrTableCell5"
        resources.ApplyResources(Me.XrTableCell5, "XrTableCell5")
        '
        'XrTableCell2
        '
        Me.XrTableCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.XpCollectionFirma, "ICO")})
        Me.XrTableCell2.Name = "XrTableCell2"
        resources.ApplyResources(Me.XrTableCell2, "XrTableCell2")
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Name = "XrTableCell3"
        resources.ApplyResources(Me.XrTableCell3, "XrTableCell3")
        '
        'XrTableCell6
        '
        Me.XrTableCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.XpCollectionFirma, "FakturacnaAdresa.CelaAdresa")})
        Me.XrTableCell6.Name = "XrTableCell6"
        resources.ApplyResources(Me.XrTableCell6, "XrTableCell6")
        '
        'XpCollectionNastGlobal
        '
        Me.XpCollectionNastGlobal.FixCriteria = Nothing
        Me.XpCollectionNastGlobal.iCriteria = Nothing
        Me.XpCollectionNastGlobal.iPrehladFixCriteria = Nothing
        Me.XpCollectionNastGlobal.iTypZobrazenejAgendy = ""
        Me.XpCollectionNastGlobal.NazovKolekcie = ""
        Me.XpCollectionNastGlobal.NoSecurity = True
        Me.XpCollectionNastGlobal.ObjectType = GetType(ObneDor.EcoSun.Data.tNastaveniaEcoSunGlobal)
        Me.XpCollectionNastGlobal.OldFilter = Nothing
        Me.XpCollectionNastGlobal.PrehladFixCriteria = Nothing
        Me.XpCollectionNastGlobal.SecurityOn = True
        '
        'XrPictureBox1
        '
        resources.ApplyResources(Me.XrPictureBox1, "XrPictureBox1")
        Me.XrPictureBox1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Image", Me.XpCollectionNastGlobal, "LogoFirmy")})
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Me.XrPictureBox1.StyleName = "FooterStyle"
        Me.XrPictureBox1.StylePriority.UseBorderColor = False
        '
        'XrPageInfo1
        '
        resources.ApplyResources(Me.XrPageInfo1, "XrPageInfo1")
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo1.StyleName = "FooterStyle"
        Me.XrPageInfo1.StylePriority.UseBorderColor = False
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseForeColor = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        '
        'XrPageInfo2
        '
        resources.ApplyResources(Me.XrPageInfo2, "XrPageInfo2")
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo2.StyleName = "FooterStyle"
        Me.XrPageInfo2.StylePriority.UseBorderColor = False
        Me.XrPageInfo2.StylePriority.UseFont = False
        Me.XrPageInfo2.StylePriority.UseForeColor = False
        Me.XrPageInfo2.StylePriority.UseTextAlignment = False
        '
        'FooterStyle
        '
        Me.FooterStyle.Font = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.FooterStyle.Name = "FooterStyle"
        Me.FooterStyle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrTableCell7Nazov
        '
        Me.XrTableCell7Nazov.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.XpCollectionFirma, "Nazov")})
        resources.ApplyResources(Me.XrTableCell7Nazov, "XrTableCell7Nazov")
        Me.XrTableCell7Nazov.Name = "XrTableCell7Nazov"
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell7Nazov})
        resources.ApplyResources(Me.XrTableRow2, "XrTableRow2")
        Me.XrTableRow2.Name = "XrTableRow2"
        '
        'XrTableFIRMA
        '
        resources.ApplyResources(Me.XrTableFIRMA, "XrTableFIRMA")
        Me.XrTableFIRMA.Name = "XrTableFIRMA"
        Me.XrTableFIRMA.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTableFIRMA.StylePriority.UseFont = False
        '
        'XrLine1
        '
        resources.ApplyResources(Me.XrLine1, "XrLine1")
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.StylePriority.UseBorderColor = False
        Me.XrLine1.StylePriority.UseBorderDashStyle = False
        Me.XrLine1.StylePriority.UseForeColor = False
        '
        'XrLine2
        '
        resources.ApplyResources(Me.XrLine2, "XrLine2")
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.StylePriority.UseForeColor = False
        '
        'HeaderStyle
        '
        Me.HeaderStyle.Font = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(238, Byte))})
        Me.HeaderStyle.ForeColor = System.Drawing.Color.Gray
        Me.HeaderStyle.Name = "HeaderStyle"
        Me.HeaderStyle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XpCollectionParametreRPT
        '
        Me.XpCollectionParametreRPT.FixCriteria = Nothing
        Me.XpCollectionParametreRPT.iCriteria = Nothing
        Me.XpCollectionParametreRPT.iPrehladFixCriteria = Nothing
        Me.XpCollectionParametreRPT.iTypZobrazenejAgendy = ""
        Me.XpCollectionParametreRPT.NazovKolekcie = ""
        Me.XpCollectionParametreRPT.NoSecurity = False
        Me.XpCollectionParametreRPT.ObjectType = GetType(ObneDor.EcoSun.Data.tParametreReport)
        Me.XpCollectionParametreRPT.OldFilter = Nothing
        Me.XpCollectionParametreRPT.PrehladFixCriteria = Nothing
        Me.XpCollectionParametreRPT.SecurityOn = False
        '
        'XrLabelOid
        '
        Me.XrLabelOid.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.XpCollectionParametreRPT, "IdTlace")})
        resources.ApplyResources(Me.XrLabelOid, "XrLabelOid")
        Me.XrLabelOid.Name = "XrLabelOid"
        Me.XrLabelOid.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelOid.StylePriority.UseForeColor = False
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelPopis, Me.XrLabelNadpis})
        resources.ApplyResources(Me.ReportHeader, "ReportHeader")
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.Scripts.OnBeforePrint = "ReportHeader_BeforePrint"
        '
        'XrLabelPopis
        '
        Me.XrLabelPopis.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.XpCollectionParametreRPT, "Popis")})
        resources.ApplyResources(Me.XrLabelPopis, "XrLabelPopis")
        Me.XrLabelPopis.Name = "XrLabelPopis"
        Me.XrLabelPopis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelPopis.StylePriority.UseFont = False
        Me.XrLabelPopis.StylePriority.UseTextAlignment = False
        '
        'XrLabelNadpis
        '
        Me.XrLabelNadpis.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.XpCollectionParametreRPT, "NadpisHlavny")})
        resources.ApplyResources(Me.XrLabelNadpis, "XrLabelNadpis")
        Me.XrLabelNadpis.Name = "XrLabelNadpis"
        Me.XrLabelNadpis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelNadpis.StylePriority.UseFont = False
        Me.XrLabelNadpis.StylePriority.UseTextAlignment = False
        '
        'XpCollectionUzivatel
        '
        Me.XpCollectionUzivatel.FixCriteria = Nothing
        Me.XpCollectionUzivatel.iCriteria = Nothing
        Me.XpCollectionUzivatel.iPrehladFixCriteria = Nothing
        Me.XpCollectionUzivatel.iTypZobrazenejAgendy = ""
        Me.XpCollectionUzivatel.NazovKolekcie = "Prihlásený používateľ"
        Me.XpCollectionUzivatel.NoSecurity = False
        Me.XpCollectionUzivatel.ObjectType = GetType(ObneDor.Fw.Data.tUzivatel)
        Me.XpCollectionUzivatel.OldFilter = Nothing
        Me.XpCollectionUzivatel.PrehladFixCriteria = Nothing
        Me.XpCollectionUzivatel.SecurityOn = False
        '
        'XrLabelPrihlUziv
        '
        Me.XrLabelPrihlUziv.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Me.XpCollectionUzivatel, "LoginMeno")})
        resources.ApplyResources(Me.XrLabelPrihlUziv, "XrLabelPrihlUziv")
        Me.XrLabelPrihlUziv.Name = "XrLabelPrihlUziv"
        Me.XrLabelPrihlUziv.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelPrihlUziv.StylePriority.UseForeColor = False
        '
        'XrLabelPrihlasil
        '
        resources.ApplyResources(Me.XrLabelPrihlasil, "XrLabelPrihlasil")
        Me.XrLabelPrihlasil.Name = "XrLabelPrihlasil"
        Me.XrLabelPrihlasil.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelPrihlasil.StylePriority.UseForeColor = False
        '
        'rptDataEcoSun
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader})
        resources.ApplyResources(Me, "$this")
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.FooterStyle, Me.HeaderStyle})
        Me.Version = "15.1"
        Me.Controls.SetChildIndex(Me.ReportHeader, 0)
        Me.Controls.SetChildIndex(Me.BottomMargin, 0)
        Me.Controls.SetChildIndex(Me.TopMargin, 0)
        Me.Controls.SetChildIndex(Me.Detail, 0)
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableFIRMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Public WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents FooterStyle As DevExpress.XtraReports.UI.XRControlStyle
    Public WithEvents XrTableFIRMA As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Public WithEvents XrTableCell7Nazov As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents HeaderStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents XrLabelOid As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLabelNadpis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPrihlasil As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPrihlUziv As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPopis As DevExpress.XtraReports.UI.XRLabel
    Protected Friend WithEvents XpCollectionFirma As ObneDor.Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionNastGlobal As ObneDor.Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionParametreRPT As ObneDor.Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionUzivatel As ObneDor.Fw.Data.XPCollectionSunDisplay
End Class

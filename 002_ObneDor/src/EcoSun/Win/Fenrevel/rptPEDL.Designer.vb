Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptPEDL
    Inherits ObneDor.Fw.Win.rptData

    'Requires the XtraReport designer.
    'XtraReport overrides dispose to clean up the
    'component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer.
    Private components As System.ComponentModel.IContainer

    'It can be modified using the XtraReport designer.
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resource As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCenPon))
        Me.XpCollectionFirma = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionNastGlobal = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParametreRPT = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionUzivatel = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParamTlacPEDL = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParamTlacPEDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        resource.ApplyResources(Me.TopMargin, "TopMargin")
        '
        'Detail
        '
        resource.ApplyResources(Me.Detail, "Detail")
        Me.Detail.Expanded = True
        Me.Detail.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        '
        'BottomMargin
        '
        resource.ApplyResources(Me.BottomMargin, "BottomMargin")
        '
        'XpCollectionFirma
        '
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).FixCriteria = Nothing
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).iCriteria = Nothing
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).iPrehladFixCriteria = Nothing
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).iTypZobrazenejAgendy = ""
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).NazovKolekcie = "Vlastná organizácia"
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).NoSecurity = True
        Me.XpCollectionFirma.ObjectType = GetType(ObneDor.EcoSun.Data.tOrganizacia)
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).OldFilter = Nothing
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).PrehladFixCriteria = Nothing
        CType(Me.XpCollectionFirma, ObneDor.Fw.Data.XPCollectionSun).SecurityOn = True
        '
        'XpCollectionNastGlobal
        '
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).FixCriteria = Nothing
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).iCriteria = Nothing
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).iPrehladFixCriteria = Nothing
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).iTypZobrazenejAgendy = ""
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).NazovKolekcie = ""
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).NoSecurity = True
        Me.XpCollectionNastGlobal.ObjectType = GetType(ObneDor.EcoSun.Data.tNastaveniaEcoSunGlobal)
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).OldFilter = Nothing
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).PrehladFixCriteria = Nothing
        CType(Me.XpCollectionNastGlobal, ObneDor.Fw.Data.XPCollectionSun).SecurityOn = True
        '
        'XpCollectionParametreRPT
        '
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).FixCriteria = Nothing
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).iCriteria = Nothing
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).iPrehladFixCriteria = Nothing
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).iTypZobrazenejAgendy = ""
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).NazovKolekcie = "Parametre predfaktúry"
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).NoSecurity = False
        Me.XpCollectionParametreRPT.ObjectType = GetType(ObneDor.EcoSun.Data.tParametreReport)
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).OldFilter = Nothing
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).PrehladFixCriteria = Nothing
        CType(Me.XpCollectionParametreRPT, ObneDor.Fw.Data.XPCollectionSun).SecurityOn = False
        '
        'XpCollectionUzivatel
        '
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).FixCriteria = Nothing
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).iCriteria = Nothing
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).iPrehladFixCriteria = Nothing
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).iTypZobrazenejAgendy = ""
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).NazovKolekcie = "Prihlásený používateľ"
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).NoSecurity = False
        Me.XpCollectionUzivatel.ObjectType = GetType(ObneDor.Fw.Data.tUzivatel)
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).OldFilter = Nothing
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).PrehladFixCriteria = Nothing
        CType(Me.XpCollectionUzivatel, ObneDor.Fw.Data.XPCollectionSun).SecurityOn = False
        '
        'XpCollectionParamTlacPEDL
        '
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).FixCriteria = Nothing
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).iCriteria = Nothing
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).iPrehladFixCriteria = Nothing
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).iTypZobrazenejAgendy = ""
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).NazovKolekcie = "Parametre tlače dokladu"
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).NoSecurity = False
        Me.XpCollectionParamTlacPEDL.ObjectType = GetType(ObneDor.EcoSun.Data.tParTlacDokladPEDL)
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).OldFilter = Nothing
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).PrehladFixCriteria = Nothing
        CType(Me.XpCollectionParamTlacPEDL, ObneDor.Fw.Data.XPCollectionSun).SecurityOn = False
        '
        'rptPEDL
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        resource.ApplyResources(Me, "$this")
        Me.Version = "15.1"
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParamTlacPEDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Protected Friend WithEvents XpCollectionFirma As Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionNastGlobal As Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionParametreRPT As Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionUzivatel As Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionParamTlacPEDL As Fw.Data.XPCollectionSunDisplay
End Class
End Namespace

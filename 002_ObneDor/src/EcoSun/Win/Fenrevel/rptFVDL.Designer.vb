Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptFVDL
    Inherits rptData

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(rptFVDL))
        Me.XpCollectionFirma = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionNastGlobal = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParametreRPT = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionUzivatel = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParamTlacFVDL = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParamTlacFVDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        resources.ApplyResources(Me.TopMargin, "TopMargin")
        '
        'Detail
        '
        resources.ApplyResources(Me.Detail, "Detail")
        Me.Detail.Expanded = True
        Me.Detail.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        '
        'BottomMargin
        '
        resources.ApplyResources(Me.BottomMargin, "BottomMargin")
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
        'XpCollectionParametreRPT
        '
        Me.XpCollectionParametreRPT.FixCriteria = Nothing
        Me.XpCollectionParametreRPT.iCriteria = Nothing
        Me.XpCollectionParametreRPT.iPrehladFixCriteria = Nothing
        Me.XpCollectionParametreRPT.iTypZobrazenejAgendy = ""
        Me.XpCollectionParametreRPT.NazovKolekcie = "Parametre cenovej ponuky"
        Me.XpCollectionParametreRPT.NoSecurity = False
        Me.XpCollectionParametreRPT.ObjectType = GetType(ObneDor.EcoSun.Data.tParametreReport)
        Me.XpCollectionParametreRPT.OldFilter = Nothing
        Me.XpCollectionParametreRPT.PrehladFixCriteria = Nothing
        Me.XpCollectionParametreRPT.SecurityOn = False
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
        'XpCollectionParamTlacFVDL
        '
        Me.XpCollectionParamTlacFVDL.FixCriteria = Nothing
        Me.XpCollectionParamTlacFVDL.iCriteria = Nothing
        Me.XpCollectionParamTlacFVDL.iPrehladFixCriteria = Nothing
        Me.XpCollectionParamTlacFVDL.iTypZobrazenejAgendy = ""
        Me.XpCollectionParamTlacFVDL.NazovKolekcie = "Parametre tlače dokladu"
        Me.XpCollectionParamTlacFVDL.NoSecurity = False
        Me.XpCollectionParamTlacFVDL.ObjectType = GetType(ObneDor.EcoSun.Data.tParTlacDokladFADL)
        Me.XpCollectionParamTlacFVDL.OldFilter = Nothing
        Me.XpCollectionParamTlacFVDL.PrehladFixCriteria = Nothing
        Me.XpCollectionParamTlacFVDL.SecurityOn = False
        '
        'rptFVDL
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        resources.ApplyResources(Me, "$this")
        Me.Version = "15.1"
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParamTlacFVDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Protected Friend WithEvents XpCollectionFirma As ObneDor.Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionNastGlobal As ObneDor.Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionParametreRPT As ObneDor.Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionUzivatel As ObneDor.Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionParamTlacFVDL As ObneDor.Fw.Data.XPCollectionSunDisplay
End Class
End Namespace

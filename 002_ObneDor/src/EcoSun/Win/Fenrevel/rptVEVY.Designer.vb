Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptVEVY
    Inherits ObneDor.Fw.Win.rptData

    'Requires by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modifiy it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCenPon))
        Me.XpCollectionFirma = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionNastGlobal = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParametreRPT = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionUzivatel = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParamTlacVEVY = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParamTlacVEVY, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.XpCollectionParametreRPT.NazovKolekcie = "Parametre predfaktúry"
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
        'XpCollectionParamTlacVEVY
        '
        Me.XpCollectionParamTlacVEVY.FixCriteria = Nothing
        Me.XpCollectionParamTlacVEVY.iCriteria = Nothing
        Me.XpCollectionParamTlacVEVY.iPrehladFixCriteria = Nothing
        Me.XpCollectionParamTlacVEVY.iTypZobrazenejAgendy = ""
        Me.XpCollectionParamTlacVEVY.NazovKolekcie = "Parametre tlače dokladu"
        Me.XpCollectionParamTlacVEVY.NoSecurity = False
        Me.XpCollectionParamTlacVEVY.ObjectType = GetType(ObneDor.EcoSun.Data.tParTlacDokladVEVY)
        Me.XpCollectionParamTlacVEVY.OldFilter = Nothing
        Me.XpCollectionParamTlacVEVY.PrehladFixCriteria = Nothing
        Me.XpCollectionParamTlacVEVY.SecurityOn = False
        '
        'rptVEVY
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        resources.ApplyResources(Me, "$this")
        Me.Version = "15.1"
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParamTlacVEVY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Protected Friend WithEvents XpCollectionFirma As ObneDor.Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionNastGlobal As Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionParametreRPT As Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionUzivatel As Fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionParamTlacVEVY As Fw.Data.XPCollectionSunDisplay
End Class

End Namespace

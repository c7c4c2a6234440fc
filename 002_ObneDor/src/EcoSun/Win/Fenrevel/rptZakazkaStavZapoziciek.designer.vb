Imports DevExpress.Xpo
Imports DevExpress.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.fw.Base
Imports ObneDor.fw.Data
Imports DevExpress.Data.Filtering
Imports System.ComponentModel


Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptZakazkaStavZapoziciek
    Inherits ObneDor.Fw.Win.rptData

    'Overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptZakazkaStavZapoziciek))
        Me.XpCollectionFirma = New ObneDor.fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionNastGlobal = New ObneDor.fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParametreRPT = New ObneDor.fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionUzivatel = New ObneDor.fw.Data.XPCollectionSunDisplay()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBand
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
        Me.XpCollectionParametreRPT.NazovKolekcie = "Parametre niečoho"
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
        Me.XpCollectionUzivatel.ObjectType = GetType(ObneDor.fw.Data.tUzivatel)
        Me.XpCollectionUzivatel.OldFilter = Nothing
        Me.XpCollectionUzivatel.PrehladFixCriteria = Nothing
        Me.XpCollectionUzivatel.SecurityOn = False
        '
        'rptZakazkaStavZapoziciek
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        resources.ApplyResources(Me, "$this")
        Me.Version = "15.1"
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Protected Friend WithEvents XpCollectionFirma As ObneDor.fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionNastGlobal As ObneDor.fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionParametreRPT As ObneDor.fw.Data.XPCollectionSunDisplay
    Protected Friend WithEvents XpCollectionUzivatel As ObneDor.fw.Data.XPCollectionSunDisplay
End Class
End Namespace

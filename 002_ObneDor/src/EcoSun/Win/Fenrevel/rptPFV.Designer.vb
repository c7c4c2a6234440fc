Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Class rptPFV
    Inherits ObneDor.Fw.Win.rptData

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCenPon))
        Me.XpCollectionFirma = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionNastGlobal = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParametreRPT = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionUzivatel = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        Me.XpCollectionParamTlacOPF = New ObneDor.Fw.Data.XPCollectionSunDisplay()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionParamTlacOPF, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'XpCollectionParamTlacOPF
        '
        Me.XpCollectionParamTlacOPF.FixCriteria = Nothing
        Me.XpCollectionParamTlacOPF.iCriteria = Nothing
        Me.XpCollectionParamTlacOPF.iPrehladFixCriteria = Nothing
        Me.XpCollectionParamTlacOPF.iTypZobrazenejAgendy = ""
        Me.XpCollectionParamTlacOPF.NazovKolekcie = "Parametre tlače dokladu"
        Me.XpCollectionParamTlacOPF.NoSecurity = False
        Me.XpCollectionParamTlacOPF.ObjectType = GetType(ObneDor.EcoSun.Data.tParTlacDokladODPFV)
        Me.XpCollectionParamTlacOPF.OldFilter = Nothing
        Me.XpCollectionParamTlacOPF.PrehladFixCriteria = Nothing
        Me.XpCollectionParamTlacOPF.SecurityOn = False
        '
        'Bands
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        resources.ApplyResources(Me, "$this")
        Me.Version = "15.1"
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionNastGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParametreRPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionParamTlacOPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
#Region "Definícia XPCollekcií"
#Region "XpCollectionFirma"

    Protected Friend WithEvents XpCollectionFirma As ObneDor.Fw.Data.XPCollectionSunDisplay
#End Region

#Region "XpCollectionNastGlobal"

    Protected Friend WithEvents XpCollectionNastGlobal As ObneDor.Fw.Data.XPCollectionSunDisplay
#End Region

#Region "XpCollectionParametreRPT"

    Protected Friend WithEvents XpCollectionParametreRPT As ObneDor.Fw.Data.XPCollectionSunDisplay
#End Region

#Region "XpCollectionUzivatel"

    Protected Friend WithEvents XpCollectionUzivatel As ObneDor.Fw.Data.XPCollectionSunDisplay
#End Region

#Region "XpCollectionParamTlacOPF"

    Protected Friend WithEvents XpCollectionParamTlacOPF As ObneDor.Fw.Data.XPCollectionSunDisplay
#End Region

#End Region


    Public Sub New()
        InitializeComponent()
        InitRep()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lUnitOfWorkEcoSun As ObneDor.Fw.Data.UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As ObneDor.Fw.Data.MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        InitializeComponent()
        InitRep()

    End Sub
    Private Sub InitRep()
        Helper = New RptHelperFenrevel(Me)

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then GroupsDict = New Dictionary(Of String, ObneDor.Fw.Win.GroupsReports)
    End Sub

    Public Helper As RptHelperFenrevel

    Private _RptParDoklad As tParTlacDokladODPFV
    Public ReadOnly Property RptParDoklad As tParTlacDokladODPFV
        Get
            If _RptParDoklad Is Nothing Then
                If XpCollectionParamTlacOPF.Count > 0 Then _RptParDoklad = CType(XpCollectionParamTlacOPF.[Object](0), tParTlacDokladODPFV)

            End If
            Return _RptParDoklad
        End Get
    End Property


    Private _RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
    Public ReadOnly Property RptNastaveniaOasisGlobal As tNastaveniaOasisGlobal
        Get

            Return CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        End Get
    End Property



    Public Function VratObrazok(nazovObraz As String, Optional subdir As String = "") As String
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function
    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub
    Public Overrides Sub PripravGroupu(lobject As Fw.Data.XPObjectObneDor, ByVal lIdcislo As String)
        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
        lobject.IdTlace = oMemoryParametreRpt.oReportParObj.idTlace
    End Sub


    Public Overrides Sub ConectSession()
        MyBase.ConectSession()

        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)

        Dim typ As eTypParamOPF
        If oMemoryParametreRpt.oReportParObj.idTlace = 161 Then
            typ = 0   ' PFV
        ElseIf oMemoryParametreRpt.oReportParObj.idTlace = 162 Then
            typ = 1   ' PFV vo valute
        End If

        XpCollectionParamTlacOPF.Criteria = CriteriaOperator.Parse($"({NameOf(tParTlacDokladODPFV.TypParametrov)} = ?) And ({NameOf(tParTlacDokladODPFV.Uzivatel)} = ?)", typ, oAplikaciaData.AktualnyUzivatel.Oid)
        XpCollectionParamTlacOPF.Session = uow

    End Sub
End Class
End Namespace

' Builds a print report for tZapocet documents on a DevExpress report base. Both constructors call
' InitRep, which creates a Fenrevel helper and, at run time only, a group dictionary. Print
' parameters are found once and cached, with a locally stored record taking priority over the
' global application setting. These parameters supply the file extension and postfix used when the
' helper resolves picture paths.
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class rptJednostrannyZapocet

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitRep()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lUnitOfWorkEcoSun As UnitOfWorkSun, lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        InitializeComponent()
        InitRep()
    End Sub
    Private Overloads Sub InitRep()
        Helper = New RptHelperFenrevel(Me)
        ' The dictionary is created only at run time, so in the designer GroupsDict keeps whatever
        ' value the base class gives it.
        If Not Systemove.IsDesignMode Then GroupsDict = New System.Collections.Generic.Dictionary(Of String, GroupsReports)()
    End Sub

    Public Helper As RptHelperFenrevel

    Private _RptParDoklad As tParTlacJednostrannyZapocet

    Public ReadOnly Property RptParDoklad As tParTlacJednostrannyZapocet
        Get
            ' Hľadám v parametroch či sa nenachádza nastavenie lokálne pre daný doklad
            If _RptParDoklad Is Nothing Then
                ' Only the first local record is used, even when the collection holds several.
                If XpCollectionParamTlacJSZAP.Count > 0 Then 'Mam nastavenie lokan (teda nie zo suboru)
                    _RptParDoklad = XpCollectionParamTlacJSZAP(0)
                Else
                    'Nemam nastavenie lokalne, beriem globalne
                    _RptParDoklad = DirectCast(OAplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacJednostrannyZapocet
                End If
            End If
            ' The value is cached after the first read, so records added to the collection later
            ' are not picked up.
            Return _RptParDoklad
        End Get
    End Property

    Public Function VratObrazok(nazovObraz As String, Optional subdir As String = "") As String
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function

    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)
    End Sub

    Public Overrides Sub PripravGroupu(lobject As XPObjectObneDor, lIdcislo As String)
        ' CType raises InvalidCastException if the object passed is not a tZapocet.
        Helper.PripravGrupu(CType(lobject, tZapocet), PomenovanieReportu, lIdcislo)
    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
        ' The local parameter collection shares the same unit of work as the collections set up by
        ' the base class and the helper.
        XpCollectionParamTlacJSZAP.Session = uow
    End Sub

End Class
End Namespace

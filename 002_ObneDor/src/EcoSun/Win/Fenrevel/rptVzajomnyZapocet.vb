' A report built on rptData that passes image-path lookup, grouping and session wiring to a
' RptHelperFenrevel created in both constructors. Print parameters are read lazily, preferring the
' first record of XpCollectionParamTlacVZZAP and otherwise the application-wide setting.
' ConectSession binds that collection to uow.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Fenrevel
Public Class rptVzajomnyZapocet
    Inherits rptData
    Public Helper As RptHelperFenrevel

    '-------------------------------------------------------------------------------------------
    Public Sub New()
        InitializeComponent()
        InitRep()
    End Sub

    '-------------------------------------------------------------------------------------------
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUnitOfWorkEcoSun As UnitOfWorkSun, ByVal lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        InitializeComponent()
        InitRep()
    End Sub

    '-------------------------------------------------------------------------------------------
    Private Sub InitRep()

        Helper = New RptHelperFenrevel(Me)
        ' At design time GroupsDict is left unset; at run time each instance starts with an empty
        ' dictionary.
        If Not Systemove.IsDesignMode() Then
            GroupsDict = New Dictionary(Of String, GroupsReports)
        End If
    End Sub


    Private _RptParDoklad As tParTlacVzajomnyZapocet
    Public ReadOnly Property RptParDoklad As tParTlacVzajomnyZapocet
        Get
            ' The first value found is cached for the report's lifetime, so later changes to the
            ' collection or settings are not picked up.
            If _RptParDoklad Is Nothing Then
                If XpCollectionParamTlacVZZAP.Count > 0 Then
                    _RptParDoklad = XpCollectionParamTlacVZZAP(0)
                Else
                    _RptParDoklad = oAplikaciaData.Nastavenia.NastFenrevelTlacParam.ParamTlacVzajomnyZapocet
                End If
            End If
            Return _RptParDoklad
        End Get
    End Property

    Public Function VratObrazok(ByVal nazovObraz As String, Optional ByVal subdir As String = "") As String
        ' The file extension and postfix come from RptParDoklad, so the first call here also
        ' triggers the parameter lookup.
        Return Helper.VratObrazokCesta(nazovObraz, subdir, RptParDoklad.KoncovkaObrazkuSuboru, RptParDoklad.PostfixObrazku)
    End Function

    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)

    End Sub


    Public Overrides Sub PripravGroupu(ByVal lobject As XPObjectObneDor, ByVal lIdcislo As String)
        ' Adds this report's PomenovanieReportu to the object and id before handing them to the
        ' helper.
        Helper.PripravGrupu(lobject, PomenovanieReportu, lIdcislo)
    End Sub




    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        Helper.ConnectSessionFenrevel(XpCollectionFirma, XpCollectionUzivatel, XpCollectionNastGlobal, XpCollectionParametreRPT)
        ' Bound after the base and helper connections, using the same uow.
        XpCollectionParamTlacVZZAP.Session = uow

    End Sub


End Class
End Namespace

' Provides report base data: the own organisation record and the report parameters, both read from
' collections that ConectSession binds to the unit of work. ConectSession must run before either
' property is read. It filters the firm and user collections to the configured own organisation
' and the current user. When the unit of work carries memory report parameters, it also loads them
' and copies their parameter object and tag onto the report. The two properties then cache their
' first result.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Cls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI

Public Class rptBase

    Private _RptVlastnaFirma As Data.tOrganizacia
    Private _RptParam As Data.tParametreReport
    Public ReadOnly Property RptVlastnaFirma As Data.tOrganizacia
        Get
            ' The cache is set only when the firm collection has a row; while it is empty the
            ' property returns Nothing and looks again on the next read.
            If _RptVlastnaFirma Is Nothing Then
                If XpCollectionFirma.Count > 0 Then
                    _RptVlastnaFirma = XpCollectionFirma(0)
                End If
            End If
            Return _RptVlastnaFirma
        End Get
    End Property
    Public ReadOnly Property RptParam As Data.tParametreReport
        Get
            If _RptParam Is Nothing Then
                If oMemoryParametreRpt IsNot Nothing Then
                    ' The cast fails with InvalidCastException if the stored parameters are a
                    ' different MemoryParametreRpt subtype.
                    _RptParam = CType(oMemoryParametreRpt, MemoryParametreRptEcoSun).otPrametreRPT
                End If
            End If
            Return _RptParam
        End Get
    End Property

    Public Sub New()
        MyBase.New

        Me.InitializeComponent()

    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lUnitOfWorkEcoSun As UnitOfWorkSun, lMemoryParametreRptEcoSun As MemoryParametreRpt)
        MyBase.New(lAplikaciaWin, lUnitOfWorkEcoSun, lMemoryParametreRptEcoSun)
        Me.InitializeComponent()
        If Systemove.IsDesignMode = False Then
        End If
    End Sub


    Public Overrides Sub SetReportParameter(param1 As String, NazovParam As String)
        MyBase.SetReportParameter(param1, NazovParam)

    End Sub

    Private Sub ReportHeader_BeforePrint(sender As Object, e As CancelEventArgs)
        Dim lRptParam As Data.tParametreReport = Nothing
        lRptParam = RptParam
        If lRptParam IsNot Nothing Then

        End If
    End Sub

    Public Overrides Sub ConectSession()
        MyBase.ConectSession()
        ' In design mode no criteria are set, so the collections bind unfiltered.
        If Systemove.IsDesignMode = False Then
            ' The ? placeholder is filled positionally by the Oid argument, so at most the one
            ' matching organisation is loaded.
            XpCollectionFirma.Criteria = CriteriaOperator.Parse("[Oid]=?", CType(Me.oAplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
            XpCollectionUzivatel.Criteria = CriteriaOperator.Parse("[Oid]=?", oAplikaciaData.AktualnyUzivatel.Oid)
        End If
        XpCollectionFirma.Session = CType(uow, UnitOfWorkSun)
        XpCollectionUzivatel.Session = CType(uow, UnitOfWorkSun)
        XpCollectionNastGlobal.Session = CType(uow, UnitOfWorkSun)
        If CType(uow, UnitOfWorkSun).oMemoryParametreRpt IsNot Nothing Then
            oMemoryParametreRpt = CType(uow, UnitOfWorkSun).oMemoryParametreRpt
            ' The parameter collection reads from the in-memory session, not from uow.
            XpCollectionParametreRPT.Session = oMemoryParametreRpt.MemoryUow
            XpCollectionParametreRPT.Load()

            If oMemoryParametreRpt.oReportParObj IsNot Nothing Then
                oReportParObj = oMemoryParametreRpt.oReportParObj
                ' Tag is replaced only when ParamTagRep is set; otherwise the existing tag is
                ' kept.
                If oMemoryParametreRpt.oReportParObj.ParamTagRep IsNot Nothing Then
                    Me.Tag = oMemoryParametreRpt.oReportParObj.ParamTagRep
                End If

            End If
        End If
    End Sub

End Class

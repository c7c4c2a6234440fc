Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pu
''' <summary>
''' s16 g012i: report helper of the PU reports (rptInventarizacia), in no part; written from its caller and from the
''' Fenrevel reports' helper (002 RptHelperFenrevel): it binds the report's collections (own company, signed-in user,
''' global settings, report parameters) to the report's units of work and keeps one mailing group per document.
''' </summary>
Public Class RptHelperPU
    Public Rpt As rptData
    Public XpCollectionFirma As XPCollectionSun
    Public XpCollectionUzivatel As XPCollectionSun
    Public XpCollectionNastGlobal As XPCollectionSun
    Public XpCollectionParametreRPT As XPCollectionSun

    Sub New(Report As rptData)
        Rpt = Report
    End Sub

    Public Sub ConnectSessionFenrevel(lXpCollectionFirma As XPCollectionSun, lXpCollectionUzivatel As XPCollectionSun, lXpCollectionNastGlobal As XPCollectionSun, lXpCollectionParametreRPT As XPCollectionSun)
        XpCollectionFirma = lXpCollectionFirma
        XpCollectionUzivatel = lXpCollectionUzivatel
        XpCollectionNastGlobal = lXpCollectionNastGlobal
        XpCollectionParametreRPT = lXpCollectionParametreRPT
        If Not Systemove.IsDesignMode Then
            If Rpt.oAplikaciaData Is Nothing Then Rpt.oAplikaciaData = New AplikaciaDataEcosun(eAplikaciaTyp.Pu, New SpolocneAppDataEcoSun())
            XpCollectionFirma.Criteria = CriteriaOperator.Parse("[Oid]=?", CType(Rpt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)
            XpCollectionUzivatel.Criteria = CriteriaOperator.Parse("[Oid]=?", Rpt.oAplikaciaData.AktualnyUzivatel.Oid)
        End If
        XpCollectionFirma.Session = CType(Rpt.uow, UnitOfWorkSun)
        XpCollectionUzivatel.Session = CType(Rpt.uow, UnitOfWorkSun)
        XpCollectionNastGlobal.Session = CType(Rpt.uow, UnitOfWorkSun)
        ' a report made from the saved parameters: its parameters come from the in-memory unit of work
        If CType(Rpt.uow, UnitOfWorkSun).oMemoryParametreRpt IsNot Nothing Then
            Rpt.oMemoryParametreRpt = CType(Rpt.uow, UnitOfWorkSun).oMemoryParametreRpt
            XpCollectionParametreRPT.Session = Rpt.oMemoryParametreRpt.MemoryUow
            XpCollectionParametreRPT.Load()
            If Rpt.oMemoryParametreRpt.oReportParObj IsNot Nothing Then
                Rpt.oReportParObj = Rpt.oMemoryParametreRpt.oReportParObj
                If Rpt.oMemoryParametreRpt.oReportParObj.ParamTagRep IsNot Nothing Then Rpt.Tag = Rpt.oMemoryParametreRpt.oReportParObj.ParamTagRep
            End If
        End If
    End Sub

    ''' <summary>
    ''' One group per document, keyed by lIdcislo; empty keys and keys already present are skipped.
    ''' </summary>
    Public Sub PripravGrupu(doklad As tDoklad, NazovReportu As String, lIdcislo As String)
        If doklad IsNot Nothing AndAlso Rpt.GroupsDict IsNot Nothing AndAlso Not String.IsNullOrEmpty(lIdcislo) AndAlso Not Rpt.GroupsDict.ContainsKey(lIdcislo) Then
            Dim popisDoklad As String = String.Concat(NazovReportu, " ", lIdcislo)
            Rpt.GroupsDict.Add(lIdcislo, New GroupsReports(0, 0, popisDoklad, doklad, doklad.Oid.ToString, doklad.GetType, "", "", "", Rpt.oMemoryParametreRpt.oReportParObj.TypDokladu, doklad.StavSchvalenia = eWfsStavZaznamu.Schválené, ""))
        End If
    End Sub

End Class
End Namespace

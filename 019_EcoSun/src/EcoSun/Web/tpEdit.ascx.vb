' Base user control for edit panels. It holds a title, icon, unit of work and menu for derived
' controls, offers the empty overridable hooks InitData and SetNewObject1, and builds
' XpoDataSource criteria from the request's Oid parameter.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Web
Public Class tpEdit
    Inherits System.Web.UI.UserControl

    Public Nadpis As String = "Detail záznamu"

    Public Overridable Sub InitData()

    End Sub

    Public uow1 As UnitOfWorkEcoSun
    Public menuPoloziek As menuDefault
    Public Overridable Sub SetNewObject1(ByVal obj As XPObjectObneDor, ByVal rodicOid As String)

    End Sub
    Public IconEdit As String = ""
    Public Sub SetCriteriaXpoDatasource(ByVal XpoDataSource1 As DevExpress.Xpo.XpoDataSource, ByVal FilterFieldName As String, ByVal FilterFieldName2 As String)
        Dim pPartnerXpoCriteriaOper As CriteriaOperator
        Dim Oid As String = Me.Request.Params("Oid")
        ' Without a field name, FilterFieldName2 alone is parsed as the whole criteria and Oid is
        ' ignored.
        If String.IsNullOrEmpty(FilterFieldName) Then
            pPartnerXpoCriteriaOper = CriteriaOperator.Parse(String.Format("{0}", FilterFieldName2))
            XpoDataSource1.Criteria = pPartnerXpoCriteriaOper.ToString
            Exit Sub
        End If
        ' With FilterFieldName Rodic and an empty FilterFieldName2, this gives Rodic = ? bound to
        ' the Oid value. Any FilterFieldName2 text follows the parameter.
        pPartnerXpoCriteriaOper = CriteriaOperator.Parse(String.Format("{0} = ? {1} ", FilterFieldName, FilterFieldName2), Oid)
        XpoDataSource1.Criteria = pPartnerXpoCriteriaOper.ToString
    End Sub
End Class
End Namespace

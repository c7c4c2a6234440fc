' Fills in the collection members the data source must implement: three plain stored properties, a
' lookup of one object within the source's own criteria, and two members that do nothing or return
' Nothing.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data

Namespace EcoSun.Web
    ' The rest of 029's collection contract (iXpoCollection = IXpoCollectionSun) that GlobalData.GetSecurityCriteria
    ' takes: a data source holds no loaded objects to recycle, as 029's XPServerCollectionSourceSun.
    Partial Public Class bXpoDataSource
        Public Property iPrehladFixCriteria As CriteriaOperator Implements iXpoCollection.iPrehladFixCriteria
        Public Property iOldFilter As CriteriaOperator Implements iXpoCollection.iOldFilter
        Public Property Recyklovane As List(Of XPObjectObneDor) Implements iXpoCollection.Recyklovane

        Public Function NajdiObjekt(Criteria As CriteriaOperator) As XPObjectObneDor Implements iXpoCollection.NajdiObjekt
            ' CriteriaOperator.And joins the source's criteria with the caller's, so only an
            ' object of the source's class in its session that meets both is found.
            Return iSession.FindObject(iObjectClassInfo, CriteriaOperator.And(iCriteria, Criteria))
        End Function

        Public Sub Recykluj(Optional Criteria As CriteriaOperator = Nothing) Implements iXpoCollection.Recykluj
        End Sub

        Public Function DajRecyklovanyAleboNovy(Optional clsinfo As XPClassInfo = Nothing) As XPObjectObneDor Implements iXpoCollection.DajRecyklovanyAleboNovy
            ' Returns Nothing whatever clsinfo is passed.
            Return Nothing
        End Function
    End Class
End Namespace

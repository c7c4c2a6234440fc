Imports ObneDor.Fw.Data

Namespace EcoSun.Web
    ' The web data source's collection contract: 029's IXpoCollectionSun (what GlobalData.GetSecurityCriteria takes)
    ' and the call that merges the security criteria into the source's own criteria.
    Public Interface iXpoCollection
        Inherits IXpoCollectionSun
        Sub GetSecuritiCriteria()
    End Interface
End Namespace

' Contract exposing a collection, an XPObjectObneDor object and a description, all read-only.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Interface iSpravy

    ReadOnly Property Spravy As XPCollectionSun

    ReadOnly Property Objekt As XPObjectObneDor

    ReadOnly Property Popis As String

End Interface

' Contract for an XPO collection with layered criteria (current, fixed, overview-fixed, old
' filter), security switches and its session. Objects can be found by criteria, recycled into the
' Recyklovane list, and taken back as recycled or new instances.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IXpoCollectionSun
    Property iCriteria() As CriteriaOperator
    Property iSecurityOn() As Boolean
    Property iFixCriteria() As CriteriaOperator
    Property iPrehladFixCriteria() As CriteriaOperator
    ReadOnly Property iSession() As Session
    Function NajdiObjekt(Criteria As CriteriaOperator) As XPObjectObneDor
    Sub Recykluj(Optional Criteria As CriteriaOperator = Nothing)
    ReadOnly Property iObjectClassInfo() As XPClassInfo
    Function DajRecyklovanyAleboNovy(Optional clsinfo As XPClassInfo = Nothing) As XPObjectObneDor
    Property iNoSecurity As Boolean
    Property iTypZobrazenejAgendy As String
    Property iOldFilter As CriteriaOperator
    Property Recyklovane As List(Of XPObjectObneDor)
End Interface

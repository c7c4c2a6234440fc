' Wraps an XPO collection with extra filtering and security handling, and exposes its state
' through IXpoCollectionSun. Constructors that take criteria call InitSecurityCriteria, which
' stores the criteria in iFixCriteria and then hands the collection to
' GlobalData.SetSecurityCriteria. Reload repeats that step and then clears iSecurityOn.
' FilterCriteria and iFixCriteria are linked: the setter can route the value through
' GlobalData.GetSecurityCriteria. NajdiObjekt narrows the client-side Filter for one lookup and
' then restores it, while the recycling calls are passed on to XPObjectObneDor.
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports System.ComponentModel

Public Class XPCollectionSun(Of T)
 Inherits XPCollection(Of T)
 Implements IXpoCollectionSun

 Public DisplayablePropertiesSun As String = String.Empty  'Novy_Zakaznik
 Public TypZobrazenejAgendy As String = String.Empty       'Novy_Zakaznik

#Region "Odmietnut Refresh"   'Novy_Zakaznik
 ''' <summary>
 ''' Returns the first object matching both the current Filter and Criteria, or Nothing if none
 ''' matches or the first item is not an XPObjectObneDor.
 ''' </summary>
 Public Function NajdiObjekt(ByVal Criteria As CriteriaOperator) As XPObjectObneDor Implements IXpoCollectionSun.NajdiObjekt
   Dim StareFilter As CriteriaOperator
   Dim vysledok As XPObjectObneDor = Nothing
   StareFilter = Me.Filter
   ' The lookup filter is combined with whatever Filter is already active, so the result also
   ' satisfies the collection's current view.
   Me.Filter = CriteriaOperator.And(StareFilter, Criteria)
   If Me.Count > 0 Then vysledok = TryCast(Me(0), XPObjectObneDor)
   ' Restoring the previous Filter leaves the collection showing the same items after the lookup
   ' as before it.
   Me.Filter = StareFilter
   Return vysledok
 End Function

 Public Sub Recykluj(Optional ByVal Criteria As CriteriaOperator = Nothing) Implements IXpoCollectionSun.Recykluj
   ' Both the collection and the optional criteria go to XPObjectObneDor, which chooses the
   ' objects to mark.
   XPObjectObneDor.OznacKolekciuNaRecyklaciu(Me, Criteria)
 End Sub

 Public Function DajRecyklovanyAleboNovy(Optional ByVal clsinfo As DevExpress.Xpo.Metadata.XPClassInfo = Nothing) As XPObjectObneDor Implements IXpoCollectionSun.DajRecyklovanyAleboNovy
   Return XPObjectObneDor.DajRecyklovanyAleboNovy(Me, clsinfo)
 End Function
 Public ReadOnly Property ObjectClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
   Get
     ' Read from the base collection's helper, so it reports the class the collection was built
     ' for.
     Return Me.Helper.ObjectClassInfo
   End Get
 End Property
#End Region

 ' Default
 '----------------------------------------------------
 Public Sub New(ByVal session As Session, ByVal theOwner As Object, ByVal refProperty As DevExpress.Xpo.Metadata.XPMemberInfo)
   MyBase.New(session, theOwner, refProperty)
   ' Passes the base class's Criteria as it stands after construction, because this overload
   ' receives no criteria argument.
   InitSecurityCriteria(Criteria)
 End Sub

 Public Sub New()
   MyBase.New()
 End Sub

 Public Sub New(ByVal theCriteria As CriteriaOperator, ByVal ParamArray sortProperties() As SortProperty)
   MyBase.New(theCriteria, sortProperties)
   InitSecurityCriteria(theCriteria)
 End Sub

 Public Sub New(ByVal session As Session)
   MyBase.New(session)
 End Sub

 Public Sub New(ByVal session As Session, ByVal theCriteria As CriteriaOperator, ByVal ParamArray sortProperties() As SortProperty)
   MyBase.New(session, theCriteria, sortProperties)
   InitSecurityCriteria(theCriteria)
 End Sub

 ''' <summary>
 ''' When useSecurityCriteria is False, iFixCriteria is left unset and GlobalData is not called
 ''' during construction.
 ''' </summary>
 Public Sub New(ByVal session As Session, ByVal theCriteria As CriteriaOperator, ByVal useSecurityCriteria As Boolean, ByVal ParamArray sortProperties() As SortProperty)
   MyBase.New(session, theCriteria, sortProperties)
   If useSecurityCriteria Then InitSecurityCriteria(theCriteria)
 End Sub

 Public Sub New(ByVal session As Session, ByVal loadingEnabled As Boolean)
   MyBase.New(session, loadingEnabled)
 End Sub

 Public Sub New(ByVal session As Session, ByVal originalCollection As System.Collections.IEnumerable, ByVal copyFilter As CriteriaOperator, ByVal caseSensitive As Boolean)
   MyBase.New(session, originalCollection, copyFilter, caseSensitive)
 End Sub

 Public Sub New(ByVal session As Session, ByVal originalCollection As System.Collections.IEnumerable, ByVal copyFilter As CriteriaOperator)
   MyBase.New(session, originalCollection, copyFilter)
 End Sub

 Public Sub New(ByVal session As Session, ByVal originalCollection As System.Collections.IEnumerable)
   MyBase.New(session, originalCollection)
 End Sub

 Public Sub New(ByVal session As Session, ByVal originalCollection As XPBaseCollection, ByVal copyFilter As CriteriaOperator, ByVal caseSensitive As Boolean)
   MyBase.New(session, originalCollection, copyFilter, caseSensitive)
 End Sub

 Public Sub New(ByVal session As Session, ByVal originalCollection As XPBaseCollection, ByVal copyFilter As CriteriaOperator)
   MyBase.New(session, originalCollection, copyFilter)
 End Sub

 Public Sub New(ByVal originalCollection As XPBaseCollection, ByVal filter As CriteriaOperator)
   MyBase.New(originalCollection, filter)
 End Sub

 Public Sub New(ByVal originalCollection As XPBaseCollection, ByVal filter As CriteriaOperator, ByVal caseSensitive As Boolean)
   MyBase.New(originalCollection, filter, caseSensitive)
 End Sub

 Public Sub New(ByVal originalCollection As XPBaseCollection)
   MyBase.New(originalCollection)
 End Sub

 Public Sub New(ByVal session As Session, ByVal originalCollection As XPBaseCollection)
   MyBase.New(session, originalCollection)
 End Sub

 Public Sub New(ByVal criteriaEvaluationBehavior As PersistentCriteriaEvaluationBehavior, ByVal session As Session, ByVal condition As CriteriaOperator, ByVal selectDeleted As Boolean)
   MyBase.New(criteriaEvaluationBehavior, session, condition, selectDeleted)
 End Sub

 Public Sub New(ByVal criteriaEvaluationBehavior As PersistentCriteriaEvaluationBehavior, ByVal session As Session, ByVal condition As CriteriaOperator)
   MyBase.New(criteriaEvaluationBehavior, session, condition)
 End Sub

 '-------------------------------------------------

 Public Property FilterCriteria As CriteriaOperator
   Get
     Return Criteria
   End Get
   Set(ByVal value As CriteriaOperator)
     ' iFixCriteria stays Nothing while Criteria is being assigned. Afterwards it holds the raw
     ' value, not the combined one.
     iFixCriteria = Nothing
     ' In design mode Criteria is left unchanged, but iFixCriteria still receives the new value
     ' below.
     If ObneDor.Fw.Base.Systemove.IsDesignMode = False Then
       If iSecurityOn = False Then
         ' Inside a transaction the value is used directly and GlobalData.GetSecurityCriteria is
         ' skipped.
         If Session.InTransaction Then
           Criteria = value
         Else
           Criteria = GlobalData.GetSecurityCriteria(Me, value)
         End If
       Else
         Criteria = value
       End If
     End If
     iFixCriteria = value
   End Set
 End Property

 Public Overrides Sub Reload()
   ' When iSecurityOn is True, the GlobalData step is skipped for this reload only.
   If iSecurityOn = False Then
     GlobalData.SetSecurityCriteria(Me)
   End If
   MyBase.Reload()
   ' The flag resets after every reload, so a caller must set iSecurityOn again before each Reload
   ' it wants without the GlobalData step.
   iSecurityOn = False
 End Sub

 ''' <summary>
 ''' Order matters here: iFixCriteria is stored before GlobalData.SetSecurityCriteria runs, so that
 ''' call can read the unmodified criteria.
 ''' </summary>
 Private Sub InitSecurityCriteria(ByVal theCriteria As CriteriaOperator)
   iFixCriteria = theCriteria
   If iSecurityOn = False Then
     GlobalData.SetSecurityCriteria(Me)
   End If
 End Sub

 ''' <summary>
 ''' Checked by Reload, InitSecurityCriteria and the FilterCriteria setter. When it is True, each of
 ''' them leaves GlobalData out.
 ''' </summary>
 Public Property iSecurityOn As Boolean = False Implements IXpoCollectionSun.iSecurityOn
 Public Property iFixCriteria As CriteriaOperator Implements IXpoCollectionSun.iFixCriteria
 Public Property PrehladFixCriteria As CriteriaOperator 'Novy_Zakaznik
 ''' <summary>
 ''' Interface alias that reads and writes the same backing PrehladFixCriteria property.
 ''' </summary>
 Public Property iPrehladFixCriteria As CriteriaOperator Implements IXpoCollectionSun.iPrehladFixCriteria
   Get
     Return PrehladFixCriteria
   End Get
   Set(ByVal value As CriteriaOperator)
     PrehladFixCriteria = value
   End Set
 End Property
 Public Property iNoSecurity As Boolean = False Implements IXpoCollectionSun.iNoSecurity
 ''' <summary>
 ''' Interface access to the base Criteria, without the security routing that FilterCriteria
 ''' applies.
 ''' </summary>
 Public Property iCriteria As CriteriaOperator Implements IXpoCollectionSun.iCriteria
   Get
     Return Criteria
   End Get
   Set(ByVal value As CriteriaOperator)
     Criteria = value
   End Set
 End Property
 Public ReadOnly Property iObjectClassInfo As DevExpress.Xpo.Metadata.XPClassInfo Implements IXpoCollectionSun.iObjectClassInfo
   Get
     Return ObjectClassInfo
   End Get
 End Property
 Public ReadOnly Property iSession As Session Implements IXpoCollectionSun.iSession
   Get
     Return Me.Session
   End Get
 End Property
 Public Property iTypZobrazenejAgendy As String Implements IXpoCollectionSun.iTypZobrazenejAgendy
   Get
     Return TypZobrazenejAgendy
   End Get
   Set(ByVal value As String)
     TypZobrazenejAgendy = value.ToString
   End Set
 End Property

 Public Property iOldFilter As CriteriaOperator Implements IXpoCollectionSun.iOldFilter
 Public Property Recyklovane As List(Of XPObjectObneDor) Implements IXpoCollectionSun.Recyklovane
 ''' <summary>
 ''' Removes the first item once for each item counted at the start. For example, with 3 items hi is
 ''' 2 and the loop runs three times. With an empty collection hi is -1 and nothing runs.
 ''' </summary>
 Public Sub RemoveAll()
   Dim poc As Int32
   ' vymaz list
   Dim hi As Int32 = Me.Count - 1
   For poc = 0 To hi
     Me.Remove(Me(0))
   Next
 End Sub

End Class

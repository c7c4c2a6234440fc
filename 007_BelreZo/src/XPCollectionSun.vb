Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering


Namespace BelreZo
Public Class XPCollectionSun
    Inherits DevExpress.Xpo.XPCollection

    ''' <summary>
    ''' Set when SetSecurityCriteria has merged a filter and cleared after each Reload, so a filter
    ''' merged in the constructor is not merged again on the first reload.
    ''' </summary>
    Dim SecurityOn As Boolean = False
    ''' <summary>
    ''' True only for association collections created for an owner object; it makes
    ''' SetSecurityCriteria return without changing Criteria.
    ''' </summary>
    Dim NoSecurity As Boolean = False
    ''' <summary>
    ''' Keeps the caller's criteria so they can be added back if Criteria is later replaced without
    ''' them.
    ''' </summary>
    Public FixCriteria As CriteriaOperator

#Region "Ctors"

    Protected Overrides Function CreateAddNewInstance() As Object
        Return MyBase.CreateAddNewInstance()

    End Function

    Protected Overrides Sub OnCollectionChanged(ByVal args As DevExpress.Xpo.XPCollectionChangedEventArgs)
        MyBase.OnCollectionChanged(args)
    End Sub

    Public Overrides Sub Load()
        MyBase.Load()
    End Sub

    ''' <summary>
    ''' Applies security before the base reload re-queries, unless the flag shows it was just
    ''' applied; resetting the flag afterwards makes every later Reload re-check the filter.
    ''' </summary>
    Public Overrides Sub Reload()
        If Not SecurityOn Then
            SetSecurityCriteria()
        End If

        MyBase.Reload()

        SecurityOn = False
    End Sub

    Public Sub New(ByVal lSession As Session, ByVal lType As System.Type)
        MyBase.New(lSession, lType)
    End Sub

    Protected Sub New(ByVal helper As XPCollectionHelper)
        MyBase.New(helper)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Used by CreateCollection in XPCustomObjectExt for association members; such collections hold
    ''' only the owner's related objects and stay unfiltered.
    ''' </summary>
    Public Sub New(ByVal session As Session, ByVal theOwner As Object, ByVal refProperty As XPMemberInfo)
        MyBase.New(session, theOwner, refProperty)
        NoSecurity = True
    End Sub

    Public Sub New(ByVal objType As Type)
        MyBase.New(objType)
    End Sub

    ''' <summary>
    ''' The base constructor has already set Criteria to theCriteria, so the Contains check in
    ''' SetSecurityCriteria finds it and only the security part is added.
    ''' </summary>
    Public Sub New(ByVal objType As System.Type, ByVal theCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal ParamArray sortProperties() As DevExpress.Xpo.SortProperty)
        MyBase.New(objType, theCriteria, sortProperties)
        InitSecurityCriteria(theCriteria)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo)
        MyBase.New(session, objType)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As System.Type, ByVal theCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal ParamArray sortProperties() As DevExpress.Xpo.SortProperty)
        MyBase.New(session, objType, theCriteria, sortProperties)
        InitSecurityCriteria(theCriteria)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo, ByVal theCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal ParamArray sortProperties() As SortProperty)
        MyBase.New(session, objType, theCriteria, sortProperties)
        InitSecurityCriteria(theCriteria)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal loadingEnabled As Boolean)
        MyBase.New(session, objType, loadingEnabled)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As System.Type, ByVal loadingEnabled As Boolean)
        MyBase.New(session, objType, loadingEnabled)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal originalCollection As System.Collections.IEnumerable, ByVal copyFilter As DevExpress.Data.Filtering.CriteriaOperator, ByVal caseSensitive As Boolean)
        MyBase.New(session, objType, originalCollection, copyFilter, caseSensitive)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal originalCollection As System.Collections.IEnumerable, ByVal copyFilter As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(session, objType, originalCollection, copyFilter)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal originalCollection As System.Collections.IEnumerable)
        MyBase.New(session, objType, originalCollection)
    End Sub

    Public Sub New(ByVal session As Session, ByVal originalCollection As XPBaseCollection, ByVal copyFilter As CriteriaOperator)
        MyBase.New(session, originalCollection, copyFilter)
    End Sub

    Public Sub New(ByVal session As Session, ByVal originalCollection As XPBaseCollection, ByVal copyFilter As CriteriaOperator, ByVal caseSensitive As Boolean)
        MyBase.New(session, originalCollection, copyFilter, caseSensitive)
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

    Public Sub New(ByVal criteriaEvaluationBehavior As PersistentCriteriaEvaluationBehavior, ByVal session As Session, ByVal objType As XPClassInfo, ByVal condition As CriteriaOperator, ByVal selectDeleted As Boolean)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition, selectDeleted)
    End Sub

    Public Sub New(ByVal criteriaEvaluationBehavior As PersistentCriteriaEvaluationBehavior, ByVal session As Session, ByVal objType As XPClassInfo, ByVal condition As CriteriaOperator)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition)
    End Sub

    Public Sub New(ByVal criteriaEvaluationBehavior As PersistentCriteriaEvaluationBehavior, ByVal session As Session, ByVal objType As Type, ByVal condition As CriteriaOperator)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition)
    End Sub

#End Region

    Private Sub InitSecurityCriteria(ByVal theCriteria As CriteriaOperator)
        FixCriteria = theCriteria
        SetSecurityCriteria()
    End Sub

    Private Sub SetSecurityCriteria()
        ' Uses non-short-circuit Or, so both sides are evaluated; either one alone disables
        ' filtering.
        If NoSecurity Or GlobalData.GlobalCollectionSecurity = GlobalData.CollectionSecurity.Off Then
            Exit Sub
        End If
        ' The direct base type must be exactly XPObjectObneDor and the type must be Organizacia,
        ' so only Organizacia collections are filtered.
        If ObjectType.BaseType Is GetType(ObneDor.XPObjectObneDor) Then
            If ObjectType Is GetType(ObneDor.VTZ.Organizacia) Then
                Dim criteria1 As CriteriaOperator
                ' Without a logged-in user no security filter is built, and only FixCriteria can
                ' be merged.
                If GlobalData.User.AktualnyUzivatel Is Nothing Then
                    criteria1 = Nothing
                Else
                    Dim _params As OperandValue()
                    ' This Parse overload returns the operands for the two question marks through
                    ' _params, and their values are filled in afterwards: the first with the
                    ' current user's Oid, the second with True.
                    criteria1 = CriteriaOperator.Parse("( Opravnenia[Uzivatel.Oid = ?] AND Opravnenia[ReadRecord = ?] )", _params)
                    _params(0).Value = GlobalData.User.AktualnyUzivatel.Oid
                    _params(1).Value = True

                    ' Combining this with OR keeps records that have no Opravnenia rows visible to
                    ' every user.
                    Dim criteria2 As CriteriaOperator = CriteriaOperator.Parse("Not Opravnenia.Exists")

                    criteria1 = GroupOperator.Combine(GroupOperatorType.Or, criteria1, criteria2)
                End If

                ' Merging by string containment stops repeated reloads from stacking the same
                ' filter: Criteria "[A] = 1" with FixCriteria "[A] = 1" stays as it is, while
                ' Criteria "[B] = 2" becomes "[B] = 2 And [A] = 1".
                If FixCriteria IsNot Nothing Then
                    If Criteria Is Nothing Then
                        Criteria = FixCriteria
                    ElseIf Not Criteria.ToString.Contains(FixCriteria.ToString) Then
                        Criteria = GroupOperator.And(Criteria, FixCriteria)

                    End If
                    SecurityOn = True
                End If
                ' The security filter is merged the same way, so a Criteria replaced by the caller
                ' gets it back on the next Reload.
                If criteria1 IsNot Nothing Then
                    If Criteria Is Nothing Then
                        Criteria = criteria1
                    ElseIf Not Criteria.ToString.Contains(criteria1.ToString) Then
                        Criteria = GroupOperator.And(Criteria, criteria1)
                    End If
                    SecurityOn = True
                End If

            End If

        End If

    End Sub

End Class
End Namespace

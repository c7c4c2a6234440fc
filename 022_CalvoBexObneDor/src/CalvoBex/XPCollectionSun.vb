Imports CalvoBex.ObneDor
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Namespace Global.CalvoBex
'-----------------
'Rozšírenie XPCollection o automatické pridanie security filtrov pre zobrazenie objektov
'        - riadi sa logickou premennou GlobalData.GlobalCollectionSecurity
Public Class XPCollectionSun
    Inherits XPCollection

    ''' <summary>
    ''' True once SetSecurityCriteria has added something to Criteria. Reload uses it to skip one
    ''' reapplication right after a constructor applied the filters, and resets it to False after
    ''' each reload.
    ''' </summary>
    Private SecurityOn As Boolean = False
    ''' <summary>
    ''' Set only by the association constructor; while True, SetSecurityCriteria leaves Criteria
    ''' untouched.
    ''' </summary>
    Private NoSecurity As Boolean = False
    ''' <summary>
    ''' Criteria given to a criteria-taking constructor. SetSecurityCriteria ANDs it back into
    ''' Criteria on later reloads, but only for types that pass its type checks.
    ''' </summary>
    Public FixCriteria As CriteriaOperator

    Protected Overrides Function CreateAddNewInstance() As Object
        Return MyBase.CreateAddNewInstance()
    End Function

    Protected Overrides Sub OnCollectionChanged(ByVal args As XPCollectionChangedEventArgs)
        MyBase.OnCollectionChanged(args)
    End Sub

    ''' <summary>
    ''' Load runs no security step; filters reach Criteria only through the criteria constructors or
    ''' through Reload.
    ''' </summary>
    Public Overrides Sub Load()
        MyBase.Load()
    End Sub

    ''' <summary>
    ''' Example: a collection built with criteria was filtered in its constructor, which set
    ''' SecurityOn, so the first Reload skips the step. Later reloads run it again, and the text
    ''' check keeps the filters from being appended twice.
    ''' </summary>
    Public Overrides Sub Reload()
        If Not SecurityOn Then SetSecurityCriteria()
        MyBase.Reload()
        SecurityOn = False
    End Sub

#Region "Constructors"
    Public Sub New(ByVal lSession As Session, ByVal lType As Type)
        MyBase.New(lSession, lType)
    End Sub

    Protected Sub New(ByVal helper As DevExpress.Xpo.Helpers.XPCollectionHelper)
        MyBase.New(helper)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session, ByVal theOwner As Object, ByVal refProperty As XPMemberInfo)
        MyBase.New(session, theOwner, refProperty)
        NoSecurity = True
    End Sub

    Public Sub New(ByVal objType As Type)
        MyBase.New(objType)
    End Sub

    Public Sub New(ByVal objType As Type, ByVal theCriteria As CriteriaOperator, ByVal ParamArray sortProperties() As SortProperty)
        MyBase.New(objType, theCriteria, sortProperties)
        ' The criteria-taking constructors apply the security filters at construction rather than
        ' waiting for the first Reload.
        InitSecurityCriteria(theCriteria)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo)
        MyBase.New(session, objType)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal theCriteria As CriteriaOperator, ByVal ParamArray sortProperties() As SortProperty)
        MyBase.New(session, objType, theCriteria, sortProperties)
        InitSecurityCriteria(theCriteria)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo, ByVal theCriteria As CriteriaOperator, ByVal ParamArray sortProperties() As SortProperty)
        MyBase.New(session, objType, theCriteria, sortProperties)
        InitSecurityCriteria(theCriteria)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo, ByVal loadingEnabled As Boolean)
        MyBase.New(session, objType, loadingEnabled)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal loadingEnabled As Boolean)
        MyBase.New(session, objType, loadingEnabled)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo, ByVal originalCollection As IEnumerable, ByVal copyFilter As CriteriaOperator, ByVal caseSensitive As Boolean)
        MyBase.New(session, objType, originalCollection, copyFilter, caseSensitive)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo, ByVal originalCollection As IEnumerable, ByVal copyFilter As CriteriaOperator)
        MyBase.New(session, objType, originalCollection, copyFilter)
    End Sub

    Public Sub New(ByVal session As Session, ByVal objType As XPClassInfo, ByVal originalCollection As IEnumerable)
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

    ''' <summary>
    ''' Stores the caller's criteria before applying it, so SetSecurityCriteria can add it again
    ''' after Criteria changes.
    ''' </summary>
    Private Sub InitSecurityCriteria(ByVal theCriteria As CriteriaOperator)
        FixCriteria = theCriteria
        SetSecurityCriteria()
    End Sub

    Private Sub SetSecurityCriteria()
        Dim opravnenieCriteria As CriteriaOperator = Nothing
        Dim doplnokCriteria As CriteriaOperator = Nothing
        Dim parametre As OperandValue() = Nothing

        ' Or evaluates both sides. Filtering is skipped entirely for association collections, or
        ' when the global switch is Off.
        If Not (NoSecurity Or GlobalData.GlobalCollectionSecurity = GlobalData.CollectionSecurity.Off) Then
            ' Only types whose immediate base is XPObjectObneDor match. A class derived through an
            ' intermediate type gets no filter.
            If ObjectType.BaseType Is GetType(XPObjectObneDor) Then
                ' UplatnitOpravnenie decides per type whether permissions apply; Schodzka passes
                ' here even when that call returns False.
                If GlobalData.UplatnitOpravnenie(ObjectType) Or ObjectType Is GetType(ObneDor.CRM.Schodzka) Then
                    ' With no logged-in user no permission filter is built, but FixCriteria below
                    ' is still applied.
                    If GlobalData.User.AktualnyUzivatel Is Nothing Then
                        opravnenieCriteria = Nothing
                    Else
                        If ObjectType Is GetType(ObneDor.CRM.Schodzka) Then
                            ' Schodzka uses an owner filter instead of permission records. Users
                            ' whose role may see only their own records see rows created under
                            ' their login; otherwise no filter is added.
                            If GlobalData.User.AktualnyUzivatel.Rola.VidietLenVlastne Then
                                doplnokCriteria = CriteriaOperator.Parse("LogVytvorilLogin = ?", GlobalData.User.AktualnyUzivatel.LoginMeno)
                            End If
                        Else
                            ' Parse fills parametre with the two ? placeholders in order, so their
                            ' values are set afterwards: index 0 gets the user's Oid and index 1
                            ' the ReadRecord flag True.
                            opravnenieCriteria = CriteriaOperator.Parse("( Opravnenia[Uzivatel.Oid = ?] AND Opravnenia[ReadRecord = ?] )", parametre)
                            parametre(0).Value = GlobalData.User.AktualnyUzivatel.Oid
                            parametre(1).Value = True
                            ' Records that have no permission entries at all stay visible to
                            ' everyone.
                            doplnokCriteria = CriteriaOperator.Parse("Not Opravnenia.Exists")
                        End If
                        ' Combine drops a Nothing operand, so for Schodzka the result is just the
                        ' owner filter, or Nothing. For other types a row passes when it has an
                        ' entry for this user with ReadRecord set, or has no entries; a row whose
                        ' entries name only other users is hidden.
                        opravnenieCriteria = GroupOperator.Combine(GroupOperatorType.Or, opravnenieCriteria, doplnokCriteria)
                    End If

                    If FixCriteria IsNot Nothing Then
                        If Me.Criteria Is Nothing Then
                            Me.Criteria = FixCriteria
                        Else
                            ' Text containment keeps conditions from stacking. If Criteria prints
                            ' as "[Stav] = 1 And X" and FixCriteria prints as X, nothing is added.
                            If Not Me.Criteria.ToString().Contains(FixCriteria.ToString()) Then
                                Me.Criteria = CriteriaOperator.[And](Me.Criteria, FixCriteria)
                            End If
                        End If
                        ' FixCriteria alone marks the collection as filtered, even when no
                        ' permission filter follows.
                        SecurityOn = True
                    End If

                    ' Applied after FixCriteria, so a fresh collection ends up as (original And
                    ' FixCriteria) And permission filter.
                    If opravnenieCriteria IsNot Nothing Then
                        If Me.Criteria Is Nothing Then
                            Me.Criteria = opravnenieCriteria
                        Else
                            If Not Me.Criteria.ToString().Contains(opravnenieCriteria.ToString()) Then
                                Me.Criteria = CriteriaOperator.[And](Me.Criteria, opravnenieCriteria)
                            End If
                        End If
                        SecurityOn = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub XPCollectionSun_ResolveSession(ByVal sender As Object, ByVal e As ResolveSessionEventArgs) Handles MyBase.ResolveSession
    End Sub

End Class
End Namespace

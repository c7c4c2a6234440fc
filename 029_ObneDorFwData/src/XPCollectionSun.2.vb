' Extends the XPO collection so that its queries can carry security criteria on top of the
' caller's own filter. The constructors that take criteria, the FilterCriteria setter and Reload
' all pass through GlobalData, which builds or applies the security part. iFixCriteria keeps the
' caller's criteria before anything is merged into them. iSecurityOn is the shared switch: True
' skips the security step, and Reload sets it back to False afterwards, so a bypass must be set
' again before each reload. Lookups narrow the current filter only for a moment, and object reuse
' is handed to XPObjectObneDor's shared methods.
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data.Definicie
Imports DevExpress.XtraTab
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base.Definicie
Imports System.Collections.Generic

#Region "XPCollectionSun"

''' <summary>
''' Triedy pre úschovu všetkých informácií potrebných k tvorbe FilterObjektov, Select-ov, atď
''' </summary>
Public Class XPCollectionSun
    Inherits DevExpress.Xpo.XPCollection
    Implements IXpoCollectionSun

#Region "Properties"
    Private _propertyName As String

    Public DisplayablePropertiesSun As String = String.Empty
    Public Property NazovKolekcie As String = String.Empty
    ''' <summary>
    ''' Backs the interface property iTypZobrazenejAgendy, which reads and writes this field
    ''' directly.
    ''' </summary>
    Public TypZobrazenejAgendy As String = String.Empty


#End Region


#Region "Baseova XPCollection dopresana o isObjectDirty"
    'Pridane 4.5.2010
    Public Function NajdiObjekt(ByVal Criteria As DevExpress.Data.Filtering.CriteriaOperator) As XPObjectObneDor Implements IXpoCollectionSun.NajdiObjekt
        ' An empty collection returns Nothing at once, without touching Filter. Otherwise the
        ' search criteria are ANDed onto the current filter, the first visible object is read, and
        ' the old filter is put back. Example: ten loaded objects under filter F, with Criteria
        ' matching two of them. The filter becomes F And Criteria, Count is 2, and the first of
        ' those two is returned. Filter is then F again, so the caller's view is unchanged.
        If MyBase.Count = 0 Then Return Nothing
        Dim filter As DevExpress.Data.Filtering.CriteriaOperator
        Dim Objekt As XPObjectObneDor = Nothing
        filter = MyBase.Filter
        MyBase.Filter = DevExpress.Data.Filtering.CriteriaOperator.And(filter, Criteria)
        If MyBase.Count > 0 Then Objekt = MyBase.[Object](0)
        MyBase.Filter = filter
        Return Objekt
    End Function

    ''' <summary>
    ''' Runs the same temporary-filter lookup as the overload above, but returns the first match as
    ''' T. An empty collection or no match gives Nothing.
    ''' </summary>
    Public Function NajdiObjekt(Of T)(ByVal Criteria As DevExpress.Data.Filtering.CriteriaOperator) As T
        If MyBase.Count = 0 Then Return Nothing
        Dim filter As DevExpress.Data.Filtering.CriteriaOperator
        Dim Objekt As T = Nothing
        filter = MyBase.Filter
        MyBase.Filter = DevExpress.Data.Filtering.CriteriaOperator.And(filter, Criteria)
        If MyBase.Count > 0 Then Objekt = MyBase.[Object](0)
        MyBase.Filter = filter
        Return Objekt
    End Function
#End Region

#Region "Recyklácia objektov"

    ''' <summary>
    ''' Marking for reuse is done entirely by XPObjectObneDor's shared method, which receives this
    ''' collection. Criteria left out is passed on as Nothing.
    ''' </summary>
    Public Sub Recykluj(Optional ByVal Criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing) Implements IXpoCollectionSun.Recykluj
        XPObjectObneDor.OznacKolekciuNaRecyklaciu(Me, Criteria)
    End Sub

    ''' <summary>
    ''' Delegates to XPObjectObneDor with this collection and the optional class info, which is
    ''' passed on as Nothing when omitted.
    ''' </summary>
    Public Function DajRecyklovanyAleboNovy(Optional ByVal clsinfo As DevExpress.Xpo.Metadata.XPClassInfo = Nothing) As XPObjectObneDor Implements IXpoCollectionSun.DajRecyklovanyAleboNovy
        Return XPObjectObneDor.DajRecyklovanyAleboNovy(Me, clsinfo)
    End Function
#End Region

#Region "Overrides"

    ''' <summary>
    ''' These three overrides call straight through to the base, so their behaviour is the base
    ''' XPCollection's.
    ''' </summary>
    Protected Overrides Function CreateAddNewInstance() As Object
        Return MyBase.CreateAddNewInstance()
    End Function

    Protected Overrides Sub OnCollectionChanged(args As DevExpress.Xpo.XPCollectionChangedEventArgs)
        MyBase.OnCollectionChanged(args)
    End Sub

    Public Overrides Sub Load()
        MyBase.Load()
    End Sub
#End Region

#Region "Nove konstruktory"

    ''' <summary>
    ''' Does not call InitSecurityCriteria, so construction sets no security criteria and leaves
    ''' iFixCriteria at Nothing. The same holds for every constructor here that does not call it.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objectType As System.Type)
        MyBase.New(session, objectType)
    End Sub
#End Region

#Region "MyBase.New"

    Protected Sub New(helper As DevExpress.Xpo.Helpers.XPCollectionHelper)
        MyBase.New(helper)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal theOwner As Object, ByVal refProperty As DevExpress.Xpo.Metadata.XPMemberInfo)
        MyBase.New(session, theOwner, refProperty)
        ' Passes the criteria the base constructor built for the owner's association, so the
        ' security step sees that association filter as the fixed criteria.
        InitSecurityCriteria(MyBase.Criteria)
    End Sub

    Public Sub New(ByVal objType As Type)
        MyBase.New(objType)
    End Sub

    Public Sub New(ByVal objType As Type, ByVal theCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal ParamArray sortProperties() As DevExpress.Xpo.SortProperty)
        MyBase.New(objType, theCriteria, sortProperties)
        ' The criteria given here become iFixCriteria, and GlobalData then applies security to
        ' this collection.
        InitSecurityCriteria(theCriteria)
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo)
        MyBase.New(session, objType)
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objectType As Type, ByVal filterCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal ParamArray sortProperties() As DevExpress.Xpo.SortProperty)
        MyBase.New(session, objectType, filterCriteria, sortProperties)
        InitSecurityCriteria(filterCriteria)
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal theCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal ParamArray sortProperties() As DevExpress.Xpo.SortProperty)
        MyBase.New(session, objType, theCriteria, sortProperties)
        InitSecurityCriteria(theCriteria)
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal loadingEnabled As Boolean)
        ' The loadingEnabled constructors skip the security step too. Their criteria come only
        ' from the base class.
        MyBase.New(session, objType, loadingEnabled)
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objType As Type, ByVal loadingEnabled As Boolean)
        MyBase.New(session, objType, loadingEnabled)
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal originalCollection As System.Collections.IEnumerable, ByVal copyFilter As DevExpress.Data.Filtering.CriteriaOperator, ByVal caseSensitive As Boolean)
        ' The copy constructors build from an existing collection and a copy filter, and do not
        ' add security criteria.
        MyBase.New(session, objType, originalCollection, copyFilter, caseSensitive)
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal originalCollection As System.Collections.IEnumerable, ByVal copyFilter As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(session, objType, originalCollection, copyFilter)
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal originalCollection As System.Collections.IEnumerable)
        MyBase.New(session, objType, originalCollection)
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal originalCollection As DevExpress.Xpo.XPBaseCollection, ByVal copyFilter As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(session, originalCollection, copyFilter)
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal originalCollection As DevExpress.Xpo.XPBaseCollection, ByVal copyFilter As DevExpress.Data.Filtering.CriteriaOperator, ByVal caseSensitive As Boolean)
        MyBase.New(session, originalCollection, copyFilter, caseSensitive)
    End Sub

    Public Sub New(ByVal originalCollection As DevExpress.Xpo.XPBaseCollection, ByVal filter As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(originalCollection, filter)
    End Sub
    Public Sub New(ByVal originalCollection As DevExpress.Xpo.XPBaseCollection, ByVal filter As DevExpress.Data.Filtering.CriteriaOperator, ByVal caseSensitive As Boolean)
        MyBase.New(originalCollection, filter, caseSensitive)
    End Sub

    Public Sub New(ByVal originalCollection As DevExpress.Xpo.XPBaseCollection)
        MyBase.New(originalCollection)
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session, ByVal originalCollection As DevExpress.Xpo.XPBaseCollection)
        MyBase.New(session, originalCollection)
    End Sub
    Public Sub New(ByVal criteriaEvaluationBehavior As DevExpress.Xpo.PersistentCriteriaEvaluationBehavior, ByVal session As DevExpress.Xpo.Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal condition As DevExpress.Data.Filtering.CriteriaOperator, ByVal selectDeleted As Boolean)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition, selectDeleted)
    End Sub
    Public Sub New(ByVal criteriaEvaluationBehavior As DevExpress.Xpo.PersistentCriteriaEvaluationBehavior, ByVal session As DevExpress.Xpo.Session, ByVal objType As DevExpress.Xpo.Metadata.XPClassInfo, ByVal condition As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition)
    End Sub
    Public Sub New(ByVal criteriaEvaluationBehavior As DevExpress.Xpo.PersistentCriteriaEvaluationBehavior, ByVal session As DevExpress.Xpo.Session, ByVal objType As Type, ByVal condition As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(criteriaEvaluationBehavior, session, objType, condition)
    End Sub

#End Region

#Region "Krytickym operacniam je nutne nastavit FilterCriteria"
    Overloads Property FilterCriteria() As DevExpress.Data.Filtering.CriteriaOperator
        Get
            ' Returns the base criteria actually in effect, which may include the security part.
            ' The caller's unmerged value is in iFixCriteria.
            Return MyBase.Criteria
        End Get
        Set(ByVal value As DevExpress.Data.Filtering.CriteriaOperator)
            ' iFixCriteria is cleared while the base criteria are rebuilt, so anything reading it
            ' during GetSecurityCriteria sees Nothing rather than the previous value.
            iFixCriteria = Nothing
            ' In design mode the base criteria are left as they were, yet the new value is still
            ' stored in iFixCriteria below.
            If (Not Systemove.IsDesignMode) Then
                If (Not iSecurityOn) Then
                    ' Inside a session transaction the value is used as given, with no security
                    ' part merged in.
                    If (MyBase.Session.InTransaction) Then
                        MyBase.Criteria = value
                    Else
                        MyBase.Criteria = GlobalData.GetSecurityCriteria(Me, value)
                    End If

                Else
                    MyBase.Criteria = value
                End If
            End If
            ' Stored last, whatever branch ran, so iFixCriteria always ends up holding the value
            ' as the caller passed it.
            iFixCriteria = value
        End Set
    End Property

    ''' <summary>
    ''' Prekryty reload do toho aby obsahoval aj security criteria
    ''' </summary>
    Overrides Sub Reload()
        ' Security criteria are reapplied before every reload unless iSecurityOn is set.
        If Not iSecurityOn Then GlobalData.SetSecurityCriteria(Me)
        MyBase.Reload()
        ' The bypass is reset after the reload, so it lasts for one reload only.
        iSecurityOn = False
    End Sub


    ''' <summary>
    ''' Called from constructors after the base constructor has run. At that point iSecurityOn still
    ''' holds its initial False, so SetSecurityCriteria always runs there.
    ''' </summary>
    Private Sub InitSecurityCriteria(ByVal theCriteria As DevExpress.Data.Filtering.CriteriaOperator)
        iFixCriteria = theCriteria
        If Not iSecurityOn Then GlobalData.SetSecurityCriteria(Me)

    End Sub
#End Region

#Region "Vylucenie Security"
    ''' <summary>
    ''' True means security is switched off. FilterCriteria, Reload and InitSecurityCriteria all
    ''' test it, and only Reload resets it.
    ''' </summary>
    Property iSecurityOn As Boolean = False Implements IXpoCollectionSun.iSecurityOn
    ''' <summary>The name callers (mass change, report data) set iSecurityOn under: True switches security off.</summary>
    Public Property NoSecurity As Boolean
        Get
            Return iSecurityOn
        End Get
        Set(value As Boolean)
            iSecurityOn = value
        End Set
    End Property

    ''' <summary>The name report designers set iSecurityOn under, the other way round: False switches security off.</summary>
    Public Property SecurityOn As Boolean
        Get
            Return Not iSecurityOn
        End Get
        Set(value As Boolean)
            iSecurityOn = Not value
        End Set
    End Property

    ''' <summary>The name report designers set iFixCriteria under.</summary>
    Public Property FixCriteria As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return iFixCriteria
        End Get
        Set(value As DevExpress.Data.Filtering.CriteriaOperator)
            iFixCriteria = value
        End Set
    End Property

    ''' <summary>The name report designers set iOldFilter under.</summary>
    Public Property OldFilter As DevExpress.Data.Filtering.CriteriaOperator
        Get
            Return iOldFilter
        End Get
        Set(value As DevExpress.Data.Filtering.CriteriaOperator)
            iOldFilter = value
        End Set
    End Property

    Dim _FixCriteria As DevExpress.Data.Filtering.CriteriaOperator
    ''' <summary>
    ''' Holds the caller's own criteria, kept apart from the merged base criteria, and is set by the
    ''' criteria constructors and the FilterCriteria setter.
    ''' </summary>
    Property iFixCriteria As DevExpress.Data.Filtering.CriteriaOperator Implements IXpoCollectionSun.iFixCriteria
        Get
            Return _FixCriteria
        End Get
        Set(ByVal value As DevExpress.Data.Filtering.CriteriaOperator)
            _FixCriteria = value
        End Set
    End Property

    Public Property PrehladFixCriteria As DevExpress.Data.Filtering.CriteriaOperator
    ''' <summary>
    ''' The interface member and the public PrehladFixCriteria share one value, so writing either
    ''' one changes both.
    ''' </summary>
    Property iPrehladFixCriteria As DevExpress.Data.Filtering.CriteriaOperator Implements IXpoCollectionSun.iPrehladFixCriteria
        Get
            Return PrehladFixCriteria
        End Get
        Set(ByVal Value As DevExpress.Data.Filtering.CriteriaOperator)
            PrehladFixCriteria = Value
        End Set
    End Property

    Property iNoSecurity As Boolean = False Implements IXpoCollectionSun.iNoSecurity

    ''' <summary>
    ''' Writes the base criteria directly. Unlike FilterCriteria, it merges no security part and
    ''' leaves iFixCriteria unchanged.
    ''' </summary>
    Property iCriteria As DevExpress.Data.Filtering.CriteriaOperator Implements IXpoCollectionSun.iCriteria
        Get
            Return MyBase.Criteria
        End Get
        Set(ByVal Value As DevExpress.Data.Filtering.CriteriaOperator)
            MyBase.Criteria = Value
        End Set
    End Property

    ReadOnly Property iObjectClassInfo As DevExpress.Xpo.Metadata.XPClassInfo Implements IXpoCollectionSun.iObjectClassInfo
        Get
            Return MyBase.ObjectClassInfo
        End Get
    End Property

    ReadOnly Property iSession As DevExpress.Xpo.Session Implements IXpoCollectionSun.iSession
        Get
            Return MyBase.Session
        End Get
    End Property

    Overloads Property iTypZobrazenejAgendy As String Implements IXpoCollectionSun.iTypZobrazenejAgendy
        Get
            Return Me.TypZobrazenejAgendy
        End Get
        Set(ByVal Value As String)
            ' Calling ToString on a Nothing value raises a NullReferenceException.
            Me.TypZobrazenejAgendy = Value.ToString
        End Set

    End Property

    Private _OldFilter As DevExpress.Data.Filtering.CriteriaOperator
    Public Property iOldFilter As DevExpress.Data.Filtering.CriteriaOperator Implements IXpoCollectionSun.iOldFilter
        Get
            Return Me._OldFilter
        End Get
        Set(ByVal value As DevExpress.Data.Filtering.CriteriaOperator)
            Me._OldFilter = value
        End Set
    End Property
#End Region

    Public Property Recyklovane As List(Of XPObjectObneDor) Implements IXpoCollectionSun.Recyklovane

    ''' <summary>
    ''' Removes objects one at a time from the front through the collection's own Remove.
    ''' </summary>
    Public Sub RemoveAll()

        ' The count is taken once, before anything is removed, and each pass removes whatever is
        ' now at index 0. Example: with 3 objects c is 2, so the loop runs three times and empties
        ' the collection. With 0 objects c is -1, so the loop does not run.
        Dim c As Integer = MyClass.Count - 1
        For I = 0 To c
            MyClass.Remove(MyClass.[Object](0))
        Next
    End Sub

End Class
#End Region

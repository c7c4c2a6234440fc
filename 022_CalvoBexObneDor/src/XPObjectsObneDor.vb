' Supports XPO-based persistence with a per-property change record for logging, the Opravnenie
' permission object, two exceptions, two marker attributes and a server-mode collection source
' that narrows its fixed filter by permissions. The collection source ties these together. Each
' time its FixedFilterCriteria is assigned through its own type, GetSecurityCriteria looks through
' a record's Opravnenia collection for the current user and ANDs the result into the filter.
' Opravnenie.Fields supplies typed operands for building such criteria in code. Global settings
' and the current user are read at assignment time, so the filter reflects the state when the
' property was last set.
Imports CalvoBex.ObneDor
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Imports CalvoBex
Imports CalvoBex.ObneDor.CRM

''' <summary>
''' Holds one property change as the member plus its old and new values. NewValueString formats the
''' new value on demand. OldValueString is only what a caller stores and is not derived from
''' OldValue.
''' </summary>
Public Class ChangedProperty
    Public PropertyMember As XPMemberInfo
    Public OldValue As Object
    Public NewValue As Object

    Public Sub New(ByVal lPropertyMember As XPMemberInfo, ByVal lOldValue As Object, ByVal lNewValue As Object)
        PropertyMember = lPropertyMember
        OldValue = lOldValue
        NewValue = lNewValue
    End Sub

    Private _newValueString As String

    ''' <summary>
    ''' Recomputed on every read, so it follows later changes to NewValue; the backing field only
    ''' holds the last result.
    ''' </summary>
    Public ReadOnly Property NewValueString() As String
        Get
            _newValueString = ""
            ' XPObjectObneDor values are shown by their LogString rather than by ToString.
            If TypeOf NewValue Is XPObjectObneDor Then
                _newValueString = CType(NewValue, XPObjectObneDor).LogString
            Else
                _newValueString = NewValue.ToString
            End If
            Return _newValueString
        End Get
    End Property

    Private _oldValueString As String

    ''' <summary>
    ''' A plain stored value with no link to OldValue, and it stays Nothing until a caller assigns
    ''' it.
    ''' </summary>
    Public Property OldValueString() As String
        Get
            Return _oldValueString
        End Get
        Set(ByVal Value As String)
            _oldValueString = Value
        End Set
    End Property
End Class
''' <summary>
''' A persistent permission row that ties one Uzivatel to a record of one of the associated CRM
''' classes, with flags for whether that user may read, write or delete it. GetSecurityCriteria
''' reaches these rows through a record's Opravnenia collection, matching Uzivatel.Oid and
''' ReadRecord.
''' </summary>
Public Class Opravnenie
    Inherits XPCustomObjectExt


    Private _Oid As Global.System.Guid
    ''' <summary>
    ''' Key(True) lets XPO generate the Guid for a new object.
    ''' </summary>
    <Key(True)> _
    Public Property Oid() As Global.System.Guid
        Get
            Return _Oid
        End Get
        Set(ByVal Value As Global.System.Guid)
            ' Like the other setters here, this goes through SetPropertyValue so XPO registers the
            ' change and raises notification; writing the field directly would bypass that.
            SetPropertyValue(Of Global.System.Guid)("Oid", _Oid, Value)
        End Set
    End Property


    ''' <summary>
    ''' NonPersistent keeps this flag out of storage, so it exists only in memory and starts True on
    ''' every instance, including ones loaded from the database.
    ''' </summary>
    <NonPersistent()> _
    Public NewObjectSelected As Boolean = True

#Region "    [Property] Uzivatel : Uzivatel"

    Private _Uzivatel As ObneDor.System.Uzivatel
    Public Property Uzivatel() As ObneDor.System.Uzivatel
        Get
            Return _Uzivatel
        End Get
        Set(ByVal Value As ObneDor.System.Uzivatel)
            SetPropertyValue(Of ObneDor.System.Uzivatel)("Uzivatel", _Uzivatel, Value)
        End Set
    End Property

#End Region

#Region "    [Property] ReadRecord : Boolean"

    Private _ReadRecord As Boolean = False
    ''' <summary>
    ''' ShowInGrid() without an argument leaves Visible at 0, and DisplayName supplies the grid
    ''' caption.
    ''' </summary>
    <ShowInGrid(), DisplayName("Čítanie")> _
    Public Property ReadRecord() As Boolean
        Get
            Return _ReadRecord
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("ReadRecord", _ReadRecord, Value)
        End Set
    End Property

#End Region

#Region "    [Property] WriteRecord : Boolean"

    Private _WriteRecord As Boolean = False
    <ShowInGrid(), DisplayName("Zápis")> _
    Public Property WriteRecord() As Boolean
        Get
            Return _WriteRecord
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("WriteRecord", _WriteRecord, Value)
        End Set
    End Property

#End Region

#Region "    [Property] DeleteRecord : Boolean"

    Private _DeleteRecord As Boolean = False
    <ShowInGrid(), DisplayName("Výmaz")> _
    Public Property DeleteRecord() As Boolean
        Get
            Return _DeleteRecord
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("DeleteRecord", _DeleteRecord, Value)
        End Set
    End Property

#End Region

#Region "    [Property] Organizacia : CRM.Organizacia"

    'Association -----> CRM.Organizacia
    'A Organizacia can have many references to Opravnenie objects
    Private _Organizacia As CRM.Organizacia
    ''' <summary>
    ''' XPO pairs association ends by name, so the collection on CRM.Organizacia must use the same
    ''' "Kontakt-Opravnenie" name, which differs from the pattern the other associations follow.
    ''' </summary>
    <Association("Kontakt-Opravnenie", GetType(CRM.Organizacia))> _
    Public Property Organizacia() As CRM.Organizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal Value As CRM.Organizacia)
            SetPropertyValue(Of CRM.Organizacia)("Organizacia", _Organizacia, Value)
        End Set
    End Property
#End Region

#Region "    [Property] Osoba : Osoba"

    'Association -----> CRM.Osoba

    Private _Osoba As CRM.Osoba
    <Association("Osoba-Opravnenie", GetType(CRM.Osoba))> _
    Public Property Osoba() As CRM.Osoba
        Get
            Return _Osoba
        End Get
        Set(ByVal Value As CRM.Osoba)
            SetPropertyValue(Of CRM.Osoba)("Osoba", _Osoba, Value)
        End Set
    End Property
#End Region

#Region "    [Property] Uloha : Uloha"

    'Association -----> CRM.Uloha

    Private _Uloha As CRM.Uloha
    <Association("Uloha-Opravnenie", GetType(CRM.Uloha))> _
    Public Property Uloha() As CRM.Uloha
        Get
            Return _Uloha
        End Get
        Set(ByVal Value As CRM.Uloha)
            SetPropertyValue(Of CRM.Uloha)("Uloha", _Uloha, Value)
        End Set
    End Property
#End Region

#Region "    [Property] Projekt : CRM.Projekt"

    'Association -----> CRM.Projekt

    Private _Projekt As CRM.Projekt
    <Association("Projekt-Opravnenie", GetType(CRM.Projekt))> _
    Public Property Projekt() As CRM.Projekt
        Get
            Return _Projekt
        End Get
        Set(ByVal Value As CRM.Projekt)
            SetPropertyValue(Of CRM.Projekt)("Projekt", _Projekt, Value)
        End Set
    End Property
#End Region

#Region "    [Property] Aktivita : CRM.Aktivita"

    'Association -----> CRM.Aktivita
    'A Aktivita can have many references to Opravnenie objects

    Private _Aktivita As CRM.Aktivita
    <Association("Aktivita-Opravnenie", GetType(CRM.Aktivita))> _
    Public Property Aktivita() As CRM.Aktivita
        Get
            Return _Aktivita
        End Get
        Set(ByVal Value As CRM.Aktivita)
            SetPropertyValue(Of CRM.Aktivita)("Aktivita", _Aktivita, Value)
        End Set
    End Property
#End Region

#Region "    [Property] Priloha : CRM.Priloha"

    'Association -----> CRM.Priloha
    'A Priloha can have many references to Opravnenie objects

    Private _Priloha As CRM.Priloha
    <Association("Priloha-Opravnenie", GetType(CRM.Priloha))> _
    Public Property Priloha() As CRM.Priloha
        Get
            Return _Priloha
        End Get
        Set(ByVal Value As CRM.Priloha)
            SetPropertyValue(Of CRM.Priloha)("Priloha", _Priloha, Value)
        End Set
    End Property

#End Region

#Region "Constructor, Dispose, destructor"

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


#End Region


#Region "    FIELDS and PROPERTIES for XPO manipulation"

    Private Shared _fields As FieldsClass
    ''' <summary>
    ''' Shadows hides the base class's Fields so that Opravnenie.Fields returns this class's typed
    ''' operands; the instance is created on first read and reused afterwards.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_fields, Nothing) Then
                _fields = New FieldsClass()
            End If
            Return _fields
        End Get
    End Property

#Region "    [Property] Uzivatel : Uzivate.FieldsClass()"

    ''' <summary>
    ''' Builds criteria operands by path, because GetNestedName prefixes each member name with the
    ''' path given to the constructor. Opravnenie.Fields.ReadRecord gives the operand "ReadRecord",
    ''' while a FieldsClass constructed with "Uzivatel" yields "Uzivatel." followed by the member
    ''' name.
    ''' </summary>
    Public Class FieldsClass
        Inherits PersistentBase.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

#Region "Opravnenie"

        Public ReadOnly Property Oid() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        ''' <summary>
        ''' Returns Uzivatel's own FieldsClass rooted at "Uzivatel", so criteria can continue into
        ''' the user's members.
        ''' </summary>
        Public ReadOnly Property Uzivatel() As ObneDor.System.Uzivatel.FieldsClass
            Get
                Return New ObneDor.System.Uzivatel.FieldsClass(GetNestedName("Uzivatel"))
            End Get
        End Property

        Public ReadOnly Property ReadRecord() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ReadRecord"))
            End Get
        End Property

        Public ReadOnly Property WriteRecord() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("WriteRecord"))
            End Get
        End Property

        Public ReadOnly Property DeleteRecord() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DeleteRecord"))
            End Get
        End Property

        Public ReadOnly Property Organizacia() As CRM.Organizacia.FieldsClass
            Get
                Return New CRM.Organizacia.FieldsClass(GetNestedName("Organizacia"))
            End Get
        End Property

        ''' <summary>
        ''' This is typed as the base XPObjectObneDor.FieldsClass, so nested criteria through
        ''' Osoba reach only the base members. The same holds for Projekt and Priloha.
        ''' </summary>
        Public ReadOnly Property Osoba() As XPObjectObneDor.FieldsClass
            Get
                Return New XPObjectObneDor.FieldsClass(GetNestedName("Osoba"))
            End Get
        End Property

        Public ReadOnly Property Uloha() As ObneDor.CRM.Uloha.FieldsClass
            Get
                Return New ObneDor.CRM.Uloha.FieldsClass(GetNestedName("Uloha"))
            End Get
        End Property

        Public ReadOnly Property Projekt() As XPObjectObneDor.FieldsClass
            Get
                Return New XPObjectObneDor.FieldsClass(GetNestedName("Projekt"))
            End Get
        End Property

        Public ReadOnly Property Aktivita() As CRM.Aktivita.FieldsClass
            Get
                Return New CRM.Aktivita.FieldsClass(GetNestedName("Aktivita"))
            End Get
        End Property

        Public ReadOnly Property Priloha() As XPObjectObneDor.FieldsClass
            Get
                Return New XPObjectObneDor.FieldsClass(GetNestedName("Priloha"))
            End Get
        End Property

#End Region

    End Class

#End Region

#End Region

End Class

Namespace Global.CalvoBex
    ''' <summary>
    ''' The message is hlaska alone; theObject is accepted but neither used in the message nor
    ''' stored.
    ''' </summary>
    Public Class ChangeForbidden
        Inherits Exception

        Public Sub New(theObject As Object, hlaska As String)
            MyBase.New(String.Format("{0}", hlaska))
        End Sub
    End Class

    Public Class RecordDeletionForbidden
        Inherits Exception

        Public Sub New(theObject As Object, propertyName As String, propertyValue As Object)
            ' Oid is read late-bound from theObject, so the object must expose an Oid member at
            ' run time, and propertyValue must not be Nothing because ToString is called on it.
            ' Placeholders {1}.{0} put the type name before the property name, followed by the
            ' value and the Oid.
            MyBase.New(String.Format("Záznam {1}.{0} = {2}  (Oid {3}) nie je možné vymazať!", propertyName, theObject.GetType.Name, propertyValue.ToString, theObject.Oid))
        End Sub
        Public Sub New(Sprava As String)
            MyBase.New(String.Format("{0}", Sprava))
        End Sub
    End Class


    ''' <summary>
    ''' CInt turns the object argument into a number, so ShowInGrid(True) stores Visible = -1,
    ''' ShowInGrid(False) stores 0 and the parameterless form also stores 0.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)> _
    Public Class ShowInGridAttribute
        Inherits Attribute
        Public Visible As Integer = 0

        Public Sub New()
            Visible = 0
        End Sub

        Public Sub New(ByVal IsVisible As Object)
            Visible = CInt(IsVisible)
        End Sub

    End Class

    ''' <summary>
    ''' Follows the same pattern with Edit defaulting to -1. EditCiselnik(False) stores 0, and
    ''' EditCiselnik(True) stores -1, the same as the default.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)> _
    Public Class EditCiselnikAttribute
        Inherits Attribute
        Public Edit As Integer = -1

        Public Sub New()
            Edit = -1
        End Sub

        Public Sub New(ByVal IsEdit As Object)
            Edit = CInt(IsEdit)
        End Sub

    End Class


    ''' <summary>
    ''' A server-mode collection source whose fixed filter passes through GetSecurityCriteria on
    ''' each assignment made through this type. The property is Overloads rather than Overrides, so
    ''' an assignment through an XPServerCollectionSource-typed reference, or one made inside the
    ''' base class, goes straight to the base and gets no added criteria.
    ''' </summary>
    Public Class XPServerCollectionSourceSun
        Inherits XPServerCollectionSource
        Private SecurityOn As Boolean = False
        Private NoSecurity As Boolean = False
        ''' <summary>
        ''' Merged into the fixed filter only when permission checks apply to the object type. It is
        ''' read only inside the setter, so it must be set before FixedFilterCriteria is assigned.
        ''' </summary>
        Public FixCriteria As CriteriaOperator
        Public Sub New()
            MyBase.New()
            Me.FixedFilterCriteria = Nothing
        End Sub

        ''' <summary>
        ''' The base constructor stores the criteria as given, and reassigning through Me then sends
        ''' them through the overloaded setter.
        ''' </summary>
        Public Sub New(session As Session, objectClassInfo As XPClassInfo, fixedFilterCriteria As CriteriaOperator)
            MyBase.New(session, objectClassInfo, fixedFilterCriteria)
            Me.FixedFilterCriteria = fixedFilterCriteria
        End Sub


        ''' <summary>
        ''' Assigning Nothing still runs the setter, so a source built without a filter still
        ''' receives the permission criteria.
        ''' </summary>
        Public Sub New(session As Session, objectClassInfo As XPClassInfo)
            MyBase.New(session, objectClassInfo)
            Me.FixedFilterCriteria = Nothing
        End Sub


        Public Sub New(session As Session, objectType As Type, fixedFilterCriteria As CriteriaOperator)
            MyBase.New(session, objectType, fixedFilterCriteria)
            Me.FixedFilterCriteria = fixedFilterCriteria
        End Sub


        Public Sub New(session As Session, objectType As Type)
            MyBase.New(session, objectType)
            Me.FixedFilterCriteria = Nothing
        End Sub

        Public Overloads Property FixedFilterCriteria() As CriteriaOperator
            Get
                Return MyBase.FixedFilterCriteria
            End Get
            Set(Value As CriteriaOperator)
                ' Each assignment starts from Value. Reading the property and setting it back
                ' therefore passes already-combined criteria in again, and the text checks in
                ' GetSecurityCriteria stop the parts from being added twice.
                MyBase.FixedFilterCriteria = GetSecurityCriteria(Value)
            End Set
        End Property


        Private Sub InitSecurityCriteria(theCriteria As CriteriaOperator)

        End Sub


        ''' <summary>
        ''' Returns the caller's criteria unchanged when security is off, when the type is not a
        ''' direct XPObjectObneDor subclass, or when GlobalData.UplatnitOpravnenie rejects the type.
        ''' Otherwise it ANDs in FixCriteria and the permission criteria, each only when it is not
        ''' Nothing.
        ''' </summary>
        Private Function GetSecurityCriteria(lFixedFilterCriteria As CriteriaOperator) As Object
            ' Nastavenie kriterii : pristupneho hladiska
            If NoSecurity Or GlobalData.GlobalCollectionSecurity = GlobalData.CollectionSecurity.Off Then Return lFixedFilterCriteria
            ' Only classes whose direct base is XPObjectObneDor get filtered. A class one level
            ' further down has a different BaseType and gets no security criteria.
            If ObjectType.BaseType Is GetType(XPObjectObneDor) Then
                If GlobalData.UplatnitOpravnenie(ObjectType) Then
                    Dim criteriaSource1 As CriteriaOperator = Nothing
                    Dim criteriaFIX As CriteriaOperator = Nothing
                    Dim sourceoperants() As OperandValue
                    ' With no current user, criteriaSource1 stays Nothing and only FixCriteria can
                    ' narrow the result.
                    If GlobalData.User.AktualnyUzivatel Is Nothing Then
                        criteriaSource1 = Nothing
                    Else
                        ' A role with VidietLenVlastne sees records whose Opravnenia match the
                        ' user's Oid and the read flag, or records created under the user's login
                        ' name.
                        If GlobalData.User.AktualnyUzivatel.Rola.VidietLenVlastne Then
                            criteriaSource1 = CriteriaOperator.Parse("( Opravnenia[Uzivatel.Oid = ?] AND Opravnenia[ReadRecord = ?] )", GlobalData.User.AktualnyUzivatel.Oid, True)
                            ' For Aktivita, a record also counts when the user created the linked
                            ' AProjekt, Uloha or Kontakt.
                            If ObjectType Is GetType(ObneDor.CRM.Aktivita) Then
                                criteriaFIX = CriteriaOperator.Parse("LogVytvorilLogin = ? or AProjekt.LogVytvorilLogin = ? or Uloha.LogVytvorilLogin = ? or Kontakt.LogVytvorilLogin = ?", GlobalData.User.AktualnyUzivatel.LoginMeno, GlobalData.User.AktualnyUzivatel.LoginMeno, GlobalData.User.AktualnyUzivatel.LoginMeno, GlobalData.User.AktualnyUzivatel.LoginMeno)
                            Else
                                criteriaFIX = CriteriaOperator.Parse("LogVytvorilLogin = ?", GlobalData.User.AktualnyUzivatel.LoginMeno)
                            End If
                        Else
                            ' This Parse overload fills sourceoperants with one OperandValue per
                            ' ?, so the values are written into those operands after parsing.
                            criteriaSource1 = CriteriaOperator.Parse("( Opravnenia[Uzivatel.Oid = ?] AND Opravnenia[ReadRecord = ?] )", sourceoperants)
                            sourceoperants(0).Value = GlobalData.User.AktualnyUzivatel.Oid
                            sourceoperants(1).Value = True
                            ' Other roles see records their permissions grant plus every record
                            ' that has no Opravnenie rows at all.
                            criteriaFIX = CriteriaOperator.Parse("Not Opravnenia.Exists")
                        End If
                        ' Joins the permission match and the fallback with OR; Combine skips an
                        ' operand that is Nothing.
                        criteriaSource1 = GroupOperator.Combine(GroupOperatorType.Or, criteriaSource1, criteriaFIX)
                    End If

                    If FixCriteria IsNot Nothing Then
                        If lFixedFilterCriteria Is Nothing Then
                            lFixedFilterCriteria = FixCriteria
                        Else
                            ' Skips the AND when the existing text already contains FixCriteria's
                            ' text. For example, "[A] = 1" with FixCriteria "[B] = 2" becomes "[A]
                            ' = 1 And [B] = 2"; setting that value again finds "[B] = 2" inside it
                            ' and leaves it unchanged.
                            If Not lFixedFilterCriteria.ToString.Contains(FixCriteria.ToString) Then
                                lFixedFilterCriteria = CriteriaOperator.And(lFixedFilterCriteria, FixCriteria)
                            End If
                        End If
                        SecurityOn = True
                    End If

                    If criteriaSource1 IsNot Nothing Then
                        If lFixedFilterCriteria Is Nothing Then
                            lFixedFilterCriteria = criteriaSource1
                        Else
                            ' Uses the same text check for the permission criteria, which render
                            ' the same text for the same user and flags, so repeated assignments
                            ' do not stack them.
                            If Not lFixedFilterCriteria.ToString.Contains(criteriaSource1.ToString) Then
                                lFixedFilterCriteria = CriteriaOperator.And(lFixedFilterCriteria, criteriaSource1)
                            End If
                        End If
                        SecurityOn = True
                    End If
                Else    ' nie je kontrolovane opravnenie k triede XPOObneDor
                End If
            End If
            ' The setter hands this result to the base FixedFilterCriteria.
            Return lFixedFilterCriteria
        End Function

    End Class

End Namespace

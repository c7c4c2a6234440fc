' Stores a message between two users, optionally tied to a case (Pripad) or a task (Uloha), with
' priority, category, an email flag, a read flag and Guid links to related messages. The
' constructor registers tSpravaValidator, which fills in defaults for new records and checks the
' text and recipient. Persistent aliases derive the displayed case, the organization and a log
' text inside XPO's criteria language, so they can also be used in queries. The class implements
' iSpravy by returning itself as the object, and FieldsClass gives typed criteria operands.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.My.Resources

<Aplikacia(eAplikaciaTyp.ecosun), TypTabulkyAttribute(0), NazovTabulky("Správa", "Správy"), ObrazokTabulky("Sprava16x16")>
Public Class tSprava
    Inherits XpoEcoSun
    Implements iSpravy

#Region " Shared "

    ''' <summary>
    ''' Held once per type and kept out of the database by NonPersistent; GridForm below is treated
    ''' the same way.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#End Region

    ''' <summary>
    ''' Accepts any XPO Session, but the CType cast requires it to be a UnitOfWorkEcoSun; any other
    ''' session type throws an InvalidCastException during construction.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        ' Registers a tSpravaValidator through ValidatorGlobal and hands the returned validator to
        ' InitValidator, so the message-text and recipient rules and the new-record defaults apply
        ' to this record.
        Dim val = ValidatorGlobal.PridajValidator(New tSpravaValidator)
        MyBase.InitValidator(val)
    End Sub

#Region " Property "

    Private _Datum As Date
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property

    Private _odosielatel As tUzivatel
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Odosielatel", "Od")>
    Public Property Odosielatel As tUzivatel
        Get
            Return _odosielatel
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Odosielatel", _odosielatel, value)
        End Set
    End Property

    Private _prijemca As tUzivatel
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Prijemca", "Komu")>
    Public Property Prijemca As tUzivatel
        Get
            Return _prijemca
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Prijemca", _prijemca, value)
        End Set
    End Property

    Private _Popis As String
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Popis", "Správa")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    Private _Pripad As tPripad
    ''' <summary>
    ''' The association name must match the one used on the collection at the tPripad end, or XPO
    ''' cannot pair the two sides; the same holds for "tUloha-Sprava" on Uloha.
    ''' </summary>
    <Association("Pripad-Sprava")>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Pripad", "Prípad")>
    <GroupField("Kategorizácia")>
    Public Property Pripad As tPripad
        Get
            Return _Pripad
        End Get
        Set(value As tPripad)
            SetPropertyValue("Pripad", _Pripad, value)
        End Set
    End Property

    Private _Uloha As tUloha
    ''' <summary>
    ''' A message can be attached to a task instead of a case; PripadZobrazenie then reaches the
    ''' case through the task.
    ''' </summary>
    <ShowInGrid(InGrid.All)>
    <Association("tUloha-Sprava")>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Uloha", "Úloha")>
    <GroupField("Kategorizácia")>
    Public Property Uloha As tUloha
        Get
            Return _Uloha
        End Get
        Set(value As tUloha)
            SetPropertyValue("Uloha", _Uloha, value)
        End Set
    End Property

    ''' <summary>
    ''' The expression is evaluated by XPO, so it can also be sorted and filtered on. If Pripad is
    ''' null, the task's case is used; otherwise Pripad itself is used. With neither set, the result
    ''' is null.
    ''' </summary>
    <PersistentAlias("iif(isnull(Pripad), Uloha.Pripad, Pripad)")>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "PripadZobrazenie", "Prípad (zobrazenie)")>
    <GroupField("Kategorizácia")>
    Public ReadOnly Property PripadZobrazenie As tPripad
        Get
            Return EvaluateAlias("PripadZobrazenie")
        End Get
    End Property

    ''' <summary>
    ''' If Pripad is set, the result is that case's organization. If neither a case nor a task's
    ''' case is found, the result is the task's organization.
    ''' </summary>
    <PersistentAlias("iif(not isnull(PripadZobrazenie), Pripad.Organizacia, Uloha.Organizacia)")>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Organizacia", "Organizácia")>
    <GroupField("Kategorizácia")>
    Public ReadOnly Property Organizacia As tOrganizacia
        Get
            Return EvaluateAlias("Organizacia")
        End Get
    End Property

    Private _Priorita As EnumPriorita
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Priorita", "Priorita")>
    <GroupField("Kategorizácia")>
    Public Property Priorita As EnumPriorita
        Get
            Return _Priorita
        End Get
        Set(value As EnumPriorita)
            SetPropertyValue("Priorita", _Priorita, value)
        End Set
    End Property

    Private _Kategoria As EnumKategoria
    <ShowInGrid(InGrid.Standard)>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Kategoria", "Kategória")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria As EnumKategoria
        Get
            Return _Kategoria
        End Get
        Set(value As EnumKategoria)
            SetPropertyValue("Kategoria", _Kategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Flags the message for email delivery; it defaults to False, so nothing is emailed unless
    ''' this is set.
    ''' </summary>
    Private _Mailom As Boolean = False
    <ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Mailom", "Pošli email")>
    <GroupField("Doplnkové polia")>
    Public Property Mailom As Boolean
        Get
            Return _Mailom
        End Get
        Set(value As Boolean)
            SetPropertyValue("Mailom", _Mailom, value)
        End Set
    End Property

    Private _Precitane As Boolean = False
    <ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "tSpravaPrecitane", "Prečítané")>
    Public Property Precitane As Boolean
        Get
            Return _Precitane
        End Get
        Set(value As Boolean)
            SetPropertyValue("Precitane", _Precitane, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain Guid value, not as an XPO association, so XPO neither loads the related
    ''' message nor checks that it exists; ParentSprava below works the same way.
    ''' </summary>
    Private _VezobnaSprava As Guid
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "VezobnaSprava", "Vezobná správa")>
    <GroupField("Doplnkové polia")>
    Public Property VezobnaSprava As Guid
        Get
            Return _VezobnaSprava
        End Get
        Set(value As Guid)
            SetPropertyValue("VezobnaSprava", _VezobnaSprava, value)
        End Set
    End Property

    Private _ParentSprava As Guid
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "Pro_tSprava_ParentSprava_RodicovskaSprava_Caption", "Rodičovská správa")>
    <GroupField("Doplnkové polia")>
    Public Property ParentSprava As Guid
        Get
            Return _ParentSprava
        End Get
        Set(value As Guid)
            SetPropertyValue("ParentSprava", _ParentSprava, value)
        End Set
    End Property

    ''' <summary>
    ''' Built in XPO's criteria language, so it is usable in queries. LogString below builds a
    ''' similar text in code with an explicit date format, so the two may render the date
    ''' differently.
    ''' </summary>
    <PersistentAlias("Concat(ToStr(Datum),' ',Popis)")>
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "LogText", "LogText")>
    <GroupField("Doplnkové polia")>
    <ShowInGrid(InGrid.Standard)>
    Public ReadOnly Property LogText As String
        Get
            Return EvaluateAlias("LogText")
        End Get
    End Property

#End Region

#Region " Kompozit "

    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Formats the date as day and month without leading zeros and a four-digit year, then
            ' a space and the message text; a null Popis gives the date followed by a trailing
            ' space.
            Return String.Format("{0:d.M.yyyy} {1}", Me.Datum, Me.Popis)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Created on first access and then reused as the shared root of all criteria paths for this
    ''' type.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Each property wraps a persistent property name through GetNestedName, so when the instance
    ''' was built with a prefix, the operand path becomes nested under it.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()

        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Datum() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Datum"))
            End Get
        End Property
        ''' <summary>
        ''' Returns tUzivatel's FieldsClass prefixed with the sender link, so criteria can reach the
        ''' sender user's own fields.
        ''' </summary>
        Public ReadOnly Property Odosielatel() As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Odosielatel"))
            End Get
        End Property
        Public ReadOnly Property Prijemca() As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Prijemca"))
            End Get
        End Property
        Public ReadOnly Property Popis() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Popis"))
            End Get
        End Property
        Public ReadOnly Property Tabulka() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Tabulka"))
            End Get
        End Property
        Public ReadOnly Property OidSpravy() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("OidSpravy"))
            End Get
        End Property
        Public ReadOnly Property Precitane() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Precitane"))
            End Get
        End Property
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class

    ''' <summary>
    ''' The English descriptions give the display text. The members take the implicit values 0 and 1
    ''' in declaration order, so reordering them would change the stored numbers.
    ''' </summary>
    Public Enum EnumKategoria
        <DescriptionEN("Simple")>
        Jednoducha
        <DescriptionEN("Bulk")>
        Hromadna
    End Enum

    Public ReadOnly Property Spravy As XPCollectionSun Implements iSpravy.Spravy
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The message is itself the object that iSpravy exposes.
    ''' </summary>
    Public ReadOnly Property Objekt As XPObjectObneDor Implements iSpravy.Objekt
        Get
            Return Me
        End Get
    End Property

    Private ReadOnly Property Popis_ As String Implements iSpravy.Popis
        Get
            Return ""
        End Get
    End Property

End Class

' Persisted settings for one grid column: the field path, caption, order number, visibility,
' permission string, helper flags, a linked Guid and a helper tStlpec reference. Rows are deleted
' immediately rather than marked for deferred deletion. The two shared form-type fields and
' FieldNameOriginal live only in memory. The two constructors differ only in that the
' UnitOfWorkSun overload turns logging off.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

''' <summary>
''' DeferredDeletion(False) makes XPO remove rows physically when deleted, instead of marking them
''' with a GCRecord value, so deleted column settings do not stay in the table.
''' </summary>
<DevExpress.Xpo.DeferredDeletion(False)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("GridStlpec", "GridStlpec")>
<Aplikacia(Base.eAplikaciaTyp.Vsetky)>
Public Class tGridStlpec
    Inherits XPObjectObneDor
    ''' <summary>
    ''' Shared fields belong to the type, not to any row, and NonPersistent keeps them out of the
    ''' mapping. Nothing in this class assigns EditForm or GridForm.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' NonPersistent excludes this public field from storage, so its value is not kept once the
    ''' object is reloaded from the database.
    ''' </summary>
    <NonPersistent>
    Public FieldNameOriginal As String

    Private _opravnenia As String
    Private _opravovany As Boolean
    Private _Enabled As Boolean
    Private _check As Boolean
    Private _nemamtSlpec As Boolean
    Private _zmenene As Boolean
    Private _iD As Integer
    Private _caption As String
    Private _odkazStlpce As Guid
    Private _pridavanyStlpec As Boolean
    Private _PomocnyStlpec As tStlpec
    Private _fieldName As String
    Private _poradoveCislo As Integer
    Private _Viditelnost As eViditelnostGridu

    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
        ' Only this overload turns WriteLog off; the Session overload further down leaves it
        ' unchanged. Which one runs is chosen from the static type of the argument, so passing a
        ' UnitOfWorkSun typed as Session keeps logging on.
        WriteLog = False
    End Sub

    ''' <summary>
    ''' Size(1) limits the stored permission value to a single character.
    ''' </summary>
    <Size(1)>
    Public Property Opravnenia As String
        Get
            Return _opravnenia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Opravnenia), _opravnenia, value)
        End Set
    End Property

    Public Property Opravovany As Boolean
        Get
            Return _opravovany
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Opravovany), _opravovany, value)
        End Set
    End Property


    Public Property Enabled As Boolean
        Get
            Return _Enabled
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Enabled), _Enabled, value)
        End Set
    End Property


    Public Property Check As Boolean
        Get
            Return _check
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Check), _check, value)
        End Set
    End Property

    Public Property NemamtSlpec As Boolean
        Get
            Return _nemamtSlpec
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NemamtSlpec), _nemamtSlpec, value)
        End Set
    End Property

    Public Property Zmenene As Boolean
        Get
            Return _zmenene
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Zmenene), _zmenene, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public ReadOnly Property IsEmpty As Boolean
        Get
            ' True only when ID is exactly -1. A new object has ID 0, so it does not count as
            ' empty until ID is set to -1.
            Return Me.ID = -1
        End Get
    End Property

    ''' <summary>
    ''' Plain integer column stored alongside the base class's own key; nothing here keeps it
    ''' unique.
    ''' </summary>
    Public Property ID As Integer
        Get
            Return _iD
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(ID), _iD, value)
        End Set
    End Property

    ''' <summary>
    ''' Captions longer than 25 characters do not fit the column.
    ''' </summary>
    <Size(25)>
    Public Property Caption As String
        Get
            Return _caption
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Caption), _caption, value)
        End Set
    End Property

    Public Property OdkazStlpce As Guid
        Get
            Return _odkazStlpce
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(OdkazStlpce), _odkazStlpce, value)
        End Set
    End Property

    Public Property PridavanyStlpec As Boolean
        Get
            Return _pridavanyStlpec
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PridavanyStlpec), _pridavanyStlpec, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds a reference to a tStlpec object, assigned through the same change-notifying setter as
    ''' the other properties.
    ''' </summary>
    Public Property PomocnyStlpec As tStlpec
        Get
            Return _PomocnyStlpec
        End Get
        Set(value As tStlpec)
            SetPropertyValue(NameOf(PomocnyStlpec), _PomocnyStlpec, value)
        End Set
    End Property

    ''' <summary>
    ''' Názov stĺpca. Napr. Firma.Kod alebo Firma.Lokal.Nazov
    ''' </summary>
    <Size(100)>
    Public Property FieldName As String
        Get
            Return _fieldName
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(FieldName), _fieldName, value)
        End Set
    End Property

    Public Property PoradoveCislo As Integer
        Get
            Return _poradoveCislo
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PoradoveCislo), _poradoveCislo, value)
        End Set
    End Property

    Public Property Viditelnost As eViditelnostGridu
        Get
            Return _Viditelnost
        End Get
        Set(value As eViditelnostGridu)
            SetPropertyValue(NameOf(Viditelnost), _Viditelnost, value)
        End Set
    End Property

End Class

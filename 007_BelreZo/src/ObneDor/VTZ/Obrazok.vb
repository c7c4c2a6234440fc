' Persistent XPO record that stores a file's bytes along with its name, description, extension,
' size, dates, original path and a hash string. It links the file to one Prehliadka and to seven
' kinds of Zariadenie owners through named associations. The nested FieldsClass supplies typed
' criteria operands for these members, building nested paths from the prefix passed to its
' constructor. The byte content sits in a delayed property, so it is read from the database only
' when Data is accessed. Size text, file type and icon are recomputed on each read from Velkost
' and Pripona, and an over-long file name is shortened before saving while its extension is kept.
Imports DevExpress.Xpo
Imports System.Diagnostics
Imports System.Drawing

Namespace BelreZo.ObneDor.VTZ
Public Class Obrazok
    Inherits XPObjectObneDor

#Region " AutoCode "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.new(session)
    End Sub

    ''' <summary>
    ''' Shared by all instances; it is created on the first read of Fields and reused afterwards.
    ''' </summary>
    Private Shared _fields As FieldsClass

    Public Shared shadows ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_fields, Nothing) Then
                _fields = New FieldsClass()
            End If
            Return _fields
        End Get
    End Property

    ''' <summary>
    ''' Each property returns a new operand whose name comes from GetNestedName, which puts the
    ''' constructor's path in front of the member name; for example New Obrazok.FieldsClass("X").Oid
    ''' yields the path X.Oid, usable in CriteriaOperator expressions, while the parameterless form
    ''' yields just Oid.
    ''' </summary>
    Public Class FieldsClass
        Inherits PersistentBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oid"))
            End Get
        End Property

        ''' <summary>
        ''' Reference members return the target type's FieldsClass, so a criteria path can continue
        ''' into that object's own members.
        ''' </summary>
        Public ReadOnly Property Prehliadka() As Prehliadka.FieldsClass
            Get
                Return New Prehliadka.FieldsClass(GetNestedName("Prehliadka"))
            End Get
        End Property
        Public ReadOnly Property ZariadenieNezaradene() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieNezaradene"))
            End Get
        End Property
        Public ReadOnly Property ZariadenieDraha() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieDraha"))
            End Get
        End Property
        Public ReadOnly Property ZariadenieElektricke() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieElektricke"))
            End Get
        End Property
        Public ReadOnly Property ZariadeniePlynove() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadeniePlynove"))
            End Get
        End Property
        Public ReadOnly Property ZariadenieTlakove() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieTlakove"))
            End Get
        End Property
        Public ReadOnly Property ZariadeniePHP() As ZariadeniePHP.FieldsClass
            Get
                Return New ZariadeniePHP.FieldsClass(GetNestedName("ZariadeniePHP"))
            End Get
        End Property
        Public ReadOnly Property ZariadenieZdvihacie() As Zariadenie.FieldsClass
            Get
                Return New Zariadenie.FieldsClass(GetNestedName("ZariadenieZdvihacie"))
            End Get
        End Property
        Public ReadOnly Property NazovSuboru() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NazovSuboru"))
            End Get
        End Property
        Public ReadOnly Property Popis() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Popis"))
            End Get
        End Property
        Public ReadOnly Property Data() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Data"))
            End Get
        End Property
        Public ReadOnly Property DatumUlozenia() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DatumUlozenia"))
            End Get
        End Property
        Public ReadOnly Property DatumPridania() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DatumPridania"))
            End Get
        End Property
        Public ReadOnly Property Velkost() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Velkost"))
            End Get
        End Property
        Public ReadOnly Property PovodnaCesta() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PovodnaCesta"))
            End Get
        End Property
        Public ReadOnly Property Pripona() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Pripona"))
            End Get
        End Property
        Public ReadOnly Property HashCode() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("HashCode"))
            End Get
        End Property
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class

#End Region

#Region " Data "
    ''' <summary>
    ''' XPO fills this Guid key automatically for new objects.
    ''' </summary>
    <Key(AutoGenerate:=True)> Public Oid As Guid

    ''' <summary>
    ''' Each reference names an association, and the matching collection on the owning class must
    ''' use the same name. Nothing here limits an object to a single owner, so several of these
    ''' references may be set at once.
    ''' </summary>
    <Association("Prehliadka-Obrazky")> Public Prehliadka As Prehliadka

    <Association("ZariadenieNezaradene-Obrazky")> Public ZariadenieNezaradene As ZariadenieNezaradene
    <Association("ZariadenieDraha-Obrazky")> Public ZariadenieDraha As ZariadenieDraha
    <Association("ZariadenieElektricke-Obrazky")> Public ZariadenieElektricke As ZariadenieElektricke
    <Association("ZariadeniePlynove-Obrazky")> Public ZariadeniePlynove As ZariadeniePlynove
    <Association("ZariadenieTlakove-Obrazky")> Public ZariadenieTlakove As ZariadenieTlakove
    <Association("ZariadeniePHP-Obrazky")> Public ZariadeniePHP As ZariadeniePHP
    <Association("ZariadenieZdvihacie-Obrazky")> Public ZariadenieZdvihacie As ZariadenieZdvihacie

    <ShowInGrid, DisplayName("Názov súboru")> Public NazovSuboru As String
    <ShowInGrid, DisplayName("Popis")> Public Popis As String
    ''' <summary>
    ''' Holds the delayed-load container for Data. The Delayed attribute on Data names this field by
    ''' string, so renaming one requires renaming the other.
    ''' </summary>
    Private _data As New DevExpress.Xpo.XPDelayedProperty
    ''' <summary>
    ''' The first read of Value loads the bytes from the database, so the content is not fetched
    ''' when the object itself is loaded.
    ''' </summary>
    <Delayed("_data")> Public Property Data As Byte()
        Get
            Return _data.Value
        End Get
        Set(ByVal value As Byte())
            _data.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Not stored; computed from Velkost through GlobalData.Retazce.VratBajty on each read, so it
    ''' always follows the current Velkost.
    ''' </summary>
    <NonPersistent, ShowInGrid, DisplayName("Veľkosť")> Public ReadOnly Property VelkostFormat() As String
        Get
            Return GlobalData.Retazce.VratBajty(Velkost)
        End Get
    End Property
    ''' <summary>
    ''' Both the type text and the icon in the next property are derived from Pripona through
    ''' GlobalData.Subory helpers and are recomputed on every read.
    ''' </summary>
    <NonPersistent, ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Typ súboru")> Public ReadOnly Property Typ As String
        Get
            Return GlobalData.Subory.SuborTyp(Pripona)
        End Get
    End Property
    <NonPersistent, ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Ikona")> Public ReadOnly Property Ikona As Bitmap
        Get
            Return GlobalData.Subory.TypSuboruIkona(Pripona)
        End Get
    End Property
    <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Dátum zmeny")> Public DatumUlozenia As Date
    <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Dátum pridania")> Public DatumPridania As Date
    ''' <summary>
    ''' Size in bytes as a Long; VelkostFormat is the display form of this value.
    ''' </summary>
    <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Veľkosť v B")> Public Velkost As Long
    <Size(255), ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Pôvodná cesta")> Public PovodnaCesta As String
    <Size(10), ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Prípona")> Public Pripona As String
    Public HashCode As String
    ''' <summary>
    ''' This field and Proces are not stored and exist only on the in-memory object.
    ''' </summary>
    <Size(255), NonPersistent, DisplayName("Editovaný")> Public Editovany As String
    <NonPersistent> Public Proces As Process
    Public Overrides ReadOnly Property LogString As String
        Get
            Return NazovSuboru
        End Get
    End Property

    ''' <summary>
    ''' NazovSuboru must be set when saving, because the FileInfo constructor rejects Nothing and
    ''' empty strings. Names of at most 100 characters pass unchanged, while longer ones are rebuilt
    ''' from f.Name, which also drops any directory part.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        Dim f As New IO.FileInfo(NazovSuboru)
        If NazovSuboru.Length > 100 Then
            ' Takes at most 99 minus the extension length characters of f.Name and appends the
            ' extension, so the result never exceeds 99 characters. For a 120-character name
            ' ending in .jpg, Extension has length 4, Left keeps the first 95 characters and .jpg
            ' is appended, giving 99.
            NazovSuboru = Left(f.Name, 99 - f.Extension.Length) + f.Extension
        End If
        f = Nothing
        ' The base save runs after the name is final, so it sees the shortened value.
        MyBase.OnSaving()
    End Sub

#End Region
End Class
End Namespace

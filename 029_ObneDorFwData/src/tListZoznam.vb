' Stores one message row with a severity type, a text, a note and a result, keyed by its own Guid.
' It derives directly from XPCustomObject, not from the framework base class. It implements
' IDXDataErrorInfo, so DevExpress editors and grids bound to these rows show Typ and Text as an
' error on the Text column.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

''' <summary>
''' Kontrola objeku pri importe pri adresa.xml.
''' Objekt obsahuje zoznam zape chyby.
''' </summary>
<Aplikacia(Base.eAplikaciaTyp.Vsetky)>
Public Class tListZoznam
    Inherits XPCustomObject
    Implements DevExpress.XtraEditors.DXErrorProvider.IDXDataErrorInfo

    Private _Oid As Guid
    Private _Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType
    Private _Text As String
    Private _Poznamka As String
    Private _Vysledok As String

    ''' <summary>
    ''' Takes a plain UnitOfWork, so no framework-specific session is needed.
    ''' </summary>
    Public Sub New(ByVal Uow As UnitOfWork)
        MyBase.New(Uow)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub

    ''' <summary>
    ''' AutoGenerate lets XPO produce the Guid key, so callers do not set Oid themselves.
    ''' </summary>
    <Key(AutoGenerate:=True)>
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(Oid), _Oid, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds the DevExpress error type that GetPropertyError reports for the Text column.
    ''' </summary>
    Public Property Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType
        Get
            Return _Typ
        End Get
        Set(value As DevExpress.XtraEditors.DXErrorProvider.ErrorType)
            SetPropertyValue(NameOf(Typ), _Typ, value)
        End Set
    End Property

    <Size(254)>
    Public Property Text As String
        Get
            Return _Text
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Text), _Text, value)
        End Set
    End Property

    <Size(254)>
    Public Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _Poznamka, value)
        End Set
    End Property

    <Size(254)>
    Public Property Vysledok As String
        Get
            Return _Vysledok
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Vysledok), _Vysledok, value)
        End Set
    End Property

    ''' <summary>
    ''' DevExpress calls this method once for each bound property. Only "Text" fills in info. For
    ''' example, Typ Critical with Text "missing street" puts a critical error icon on the Text cell
    ''' with that message. Every other property leaves info as it was passed in, so it shows no
    ''' error.
    ''' </summary>
    Protected Sub GetPropertyError(ByVal propertyName As String, ByVal info As DevExpress.XtraEditors.DXErrorProvider.ErrorInfo) Implements DevExpress.XtraEditors.DXErrorProvider.IDXDataErrorInfo.GetPropertyError
        Select Case propertyName
            Case "Text"
                info.ErrorType = Typ
                info.ErrorText = Text
        End Select


    End Sub
    ''' <summary>
    ''' The empty body leaves the row-level error unset. The method is Overridable, so a subclass
    ''' can report a whole-row error.
    ''' </summary>
    Protected Overridable Sub GetError(ByVal info As DevExpress.XtraEditors.DXErrorProvider.ErrorInfo) Implements DevExpress.XtraEditors.DXErrorProvider.IDXDataErrorInfo.GetError
    End Sub


End Class

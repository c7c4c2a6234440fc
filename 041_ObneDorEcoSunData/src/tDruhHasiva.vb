' Lookup record with a single PopisDruhHasiva text, plus the usual shared Fields entry point and
' nested FieldsClass that turn its property names into criteria operands.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(17), NazovTabulky("Druh hasiva", "Druhy hasiva"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhHasiva
    Inherits XpoEcoSun

    ''' <summary>
    ''' Unlike tDefiniciaPrehliadky, attaches no validator; it only binds the record to the given
    ''' session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Dim _popisDruhHasiva As String
    ''' <summary>
    ''' There is no Persistent attribute, but as a public read-write property it is stored by XPO
    ''' anyway; Size(50) sets the column length.
    ''' </summary>
    <Size(50), ShowInGrid(), DXDisplayName(GetType(tDruhHasiva), "EcoSunDataRes", "PopisDruhHasiva", "Druh hasiva")>
    Public Property PopisDruhHasiva As String
        Get
            Return _popisDruhHasiva
        End Get
        Set(value As String)
            SetPropertyValue("PopisDruhHasiva", _popisDruhHasiva, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built once on first read and then reused by every caller, as in the other tables.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property
    Shared _Fields As FieldsClass

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const PopisDruhHasivaFieldName = "PopisDruhHasiva"
        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PopisDruhHasiva As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisDruhHasivaFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class

' Lookup record that pairs a short code, ProstredieKod, with a longer text, ProstredieNazov; both
' are stored by XPO's default rule and shown in the grid. Fields and FieldsClass expose both
' names, plus LogString, as criteria operands, each built from a constant.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Aplikacia(17), NazovTabulky("Prostredie Vtz", "Prostredia Vtz"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tProstredieVtz
    Inherits XpoEcoSun
    ''' <summary>
    ''' Only an EditForm slot is declared; this class has no GridForm.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As System.Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Dim _prostredieKod As String
    ''' <summary>
    ''' Size(10) limits the code column. Nothing in this class enforces uniqueness, so two rows may
    ''' hold the same code.
    ''' </summary>
    <Size(10), ShowInGrid(), DXDisplayName(GetType(tProstredieVtz), "EcoSunDataRes", "ProstredieKod", "Kód prostredia")>
    Public Property ProstredieKod As String
        Get
            Return _prostredieKod
        End Get
        Set(value As String)
            SetPropertyValue("ProstredieKod", _prostredieKod, value)
        End Set
    End Property

    Dim _prostredieNazov As String
    ''' <summary>
    ''' Size(50) for the text; the caption comes from EcoSunDataRes, with the fallback given inline.
    ''' </summary>
    <Size(50), ShowInGrid(), DXDisplayName(GetType(tProstredieVtz), "EcoSunDataRes", "ProstredieNazov", "Popis prostredia")>
    Public Property ProstredieNazov As String
        Get
            Return _prostredieNazov
        End Get
        Set(value As String)
            SetPropertyValue("ProstredieNazov", _prostredieNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns String.Empty regardless of ProstredieKod or ProstredieNazov.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property
    Shared _Fields As FieldsClass

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Every operand getter below reads these constants, so a renamed property needs only its
        ''' string here changed to keep criteria matching.
        ''' </summary>
        Public Const ProstredieKodFieldName = "ProstredieKod"
        Public Const ProstredieNazovFieldName = "ProstredieNazov"
        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property ProstredieKod As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ProstredieKodFieldName))
            End Get
        End Property

        Public ReadOnly Property ProstredieNazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ProstredieNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class

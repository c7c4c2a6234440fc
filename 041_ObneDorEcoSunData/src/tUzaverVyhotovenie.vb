' Declares a persistent record with one 50-character description stored through SetPropertyValue,
' plus an empty log string. A lazily built shared FieldsClass gives OperandProperty objects for
' Popis and LogString when composing criteria.
Imports System.ComponentModel
Imports DevExpress.Export.Xl
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Vyhotovenie uzáveru", "Vyhotovenia uzáverov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Interny)>
Public Class tUzaverVyhotovenie
    Inherits XpoEcoSun
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _popis As String
    <Size(50)>
    <ShowInGrid(InGrid.Width)>
    <DXDisplayName(GetType(tUzaverVyhotovenie), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return Me._popis
        End Get
        Set(value As String)
            ' Going through SetPropertyValue lets XPO compare the old and new values and flag the
            ' object as changed only when they differ.
            SetPropertyValue(NameOf(Popis), Me._popis, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' One instance is created on first access and reused for all later reads.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' The name is a literal here, so it must be kept equal to the property name by hand.
        ''' </summary>
        Public ReadOnly Property Popis As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Popis"))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class
End Class

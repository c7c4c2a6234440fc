' Persistent link between a tZariadenie and a tPripad, belonging to the Excel import application.
' Pripad is one end of the Pripad-SuvisiaceZariadenia association, so each tPripad can list its
' linked records, while Zariadenie is a plain reference. Fields offers nested criteria paths into
' both referenced classes.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.eXlsImport)>
<NazovTabulky("Súvisiace zariadenie", "Súvisiace zariadenia")>
Public Class tSuvisiaceZariadenie
    Inherits XpoEcoSun

    ''' <summary>
    ''' These shared Type fields hold one value for all instances and are assigned from outside this
    ''' class. NonPersistent keeps them out of the mapping.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type


    ''' <summary>
    ''' Takes a UnitOfWorkEcoSun directly instead of casting a Session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _zariadenie As tZariadenie
    <DXDisplayNameAttribute(GetType(tSuvisiaceZariadenie), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(NameOf(Zariadenie), _zariadenie, value)
        End Set
    End Property

    Private _pripad As tPripad
    ''' <summary>
    ''' Setting Pripad adds this link to the matching collection on tPripad, and Nothing detaches
    ''' it.
    ''' </summary>
    <Association("Pripad-SuvisiaceZariadenia")>
    <DXDisplayNameAttribute(GetType(tSuvisiaceZariadenie), "EcoSunDataRes", "Pripad", "Prípad")>
    Public Property Pripad As tPripad
        Get
            Return _pripad
        End Get
        Set(value As tPripad)
            SetPropertyValue(NameOf(Pripad), _pripad, value)
        End Set
    End Property

    ''' <summary>
    ''' Links report an empty log string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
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

        Public ReadOnly Property Zariadenie As tZariadenie.FieldsClass
            Get
                ' Returns tZariadenie's FieldsClass rooted at "Zariadenie", so its operands form
                ' paths such as "Zariadenie.<member>".
                Return New tZariadenie.FieldsClass(GetNestedName(NameOf(tSuvisiaceZariadenie.Zariadenie)))
            End Get
        End Property
        Public ReadOnly Property Pripad As tPripad.FieldsClass
            Get
                Return New tPripad.FieldsClass(GetNestedName(NameOf(tSuvisiaceZariadenie.Pripad)))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NameOf(tSuvisiaceZariadenie.LogString)))
            End Get
        End Property
    End Class

End Class

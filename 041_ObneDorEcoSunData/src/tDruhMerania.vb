' Maps one row of the tDruhMerania code list through XPO: an EnumDruhVTZ value, an
' EnumTypCiselnika value, a name and a description. Setters go through SetPropertyValue under each
' property's own name, and the constructor needs a UnitOfWorkEcoSun session. Fields supplies a
' shared FieldsClass whose getters return OperandProperty objects for building criteria over these
' members.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Druh merania
''' </summary>
<Aplikacia(eAplikaciaTyp.ppASR_Reviznaspr), NazovTabulky("Druh merania", "Druhy meraní"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tDruhMerania
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by every instance; NonPersistent keeps them out of the table mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _druhVtz As EnumDruhVTZ
    Private _typZariadeniaElektricke As EnumTypCiselnika
    Private _Nazov As String
    Private _Popis As String
    ''' <summary>
    ''' Backing store for Fields, filled on first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Druh VTZ
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Vzdy), DXDisplayName(GetType(tDruhMerania), "EcoSunDataRes", "DruhVtz", "Druh Vtz")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(value As EnumDruhVTZ)
            ' The name string must match the property, so that XPO reports the change under the
            ' right member.
            SetPropertyValue(Of EnumDruhVTZ)("DruhVtz", _druhVtz, value)
        End Set
    End Property
    ''' <summary>
    ''' Has no display or grid attribute and no FieldName constant; FieldsClass builds its operand
    ''' from a literal string.
    ''' </summary>
    Public Property TypZariadeniaElektricke As EnumTypCiselnika
        Get
            Return _typZariadeniaElektricke
        End Get
        Set(value As EnumTypCiselnika)
            SetPropertyValue(Of EnumTypCiselnika)("TypZariadeniaElektricke", _typZariadeniaElektricke, value)
        End Set
    End Property


    ''' <summary>
    ''' Názov
    ''' </summary>
    <Size(100), ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhMerania), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            ' Size(100) caps the stored name at 100 characters.
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Popis
    ''' </summary>
    <ShowInGrid(InGrid.AutoCodeUpdate), DXDisplayName(GetType(tDruhMerania), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            ' Without a Size attribute, Popis takes XPO's default string column size.
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    Sub New(session As UnitOfWorkEcoSun)
        ' Passes the session to the base unchanged.
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string whatever the fields hold.
            Return String.Empty
        End Get
    End Property

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created lazily; every later call returns the same instance.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Provides one operand per property plus one for LogString. The constants must stay equal to
    ''' the property names, or criteria built from them point at no member.
    ''' </summary>
    Public Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass
        Public Const DruhVtzFieldName As String = "DruhVtz"
        Public Const NazovFieldName As String = "Nazov"
        Public Const PopisFieldName As String = "Popis"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhVtz As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DruhVtzFieldName))
            End Get
        End Property
        Public ReadOnly Property TypZariadeniaElektricke As DevExpress.Data.Filtering.OperandProperty
            Get
                ' A literal name with no constant; keep it in step with the property if the
                ' property is renamed.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TypZariadeniaElektricke"))
            End Get
        End Property
        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property Popis As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class

End Class

' Declares tDruhZariadeniaPlynove, a tDruhZariadenia subtype that adds no persistent properties.
' With ParentTable mapping its rows sit in the parent's table, told apart by stored object type,
' so parent queries include them.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

<Aplikacia(eAplikaciaTyp.EcoSunDB)>
<NazovTabulky("Druh plynového zariadenia", "Druhy plynových zariadení")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nevymazatelny)>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class tDruhZariadeniaPlynove
    Inherits tDruhZariadenia

    ''' <summary>
    ''' Shared form-type slots for this class only, Nothing until assigned.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub


#Region "Fields"
    ''' <summary>
    ''' Hides the parent's Fields; this FieldsClass adds nothing beyond the inherited operands.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Helper class that is used to access field names in a (compiler) safe way.
    ''' </summary>
    Public Class FieldsClass
        Inherits tDruhZariadenia.FieldsClass


        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

    End Class
#End Region
End Class

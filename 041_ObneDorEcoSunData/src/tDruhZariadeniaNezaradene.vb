' Declares tDruhZariadeniaNezaradene, a tDruhZariadenia subtype with no properties of its own,
' stored in the parent's table under ParentTable mapping. XPO marks its rows by object type, so it
' is a separate selectable kind sharing all parent columns.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

<Aplikacia(eAplikaciaTyp.EcoSunDB)>
<NazovTabulky("Druh nezaradeného zariadenia", "Druhy nezaradených zariadení")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nevymazatelny)>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class tDruhZariadeniaNezaradene
    Inherits tDruhZariadenia
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

#Region "Fields"
    ''' <summary>
    ''' Hides the parent's Fields with this class's FieldsClass, whose operands are all inherited.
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

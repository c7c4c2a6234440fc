' Persists a parameter row under XpoEcoSunPlatnyOd that holds a Rodic Guid and a TypOrganizacie
' value. The attributes tag it as a code-list table for two application types. A shadowed
' FieldsClass, created once and shared, exposes only the TypOrganizacie operand for building
' criteria. The LogString override contributes no text.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.EcoSunMjManager)>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Ciselnik)>
<ObneDor.Fw.Data.NazovTabulky("Nastavenia EcoSunGlobal Parametre", "Nastavenia EcoSunGlobal Parametre")>
<ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.EcoSunGlobal)>
Public Class tNastaveniaEcoSunGlobalParam
    Inherits XpoEcoSunPlatnyOd

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Rodic is stored as a plain Guid instead of an object reference, so XPO creates no
    ''' association for it. Indexed gives the column a database index for filtering by this value.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <Indexed()>
    Public Property Rodic As Guid

    ''' <summary>
    ''' Stored as the enum value, which FieldsClass exposes for criteria on this column.
    ''' </summary>
    Public Property TypOrganizacie As EnumTypOrganizacie

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()
        End Sub
        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Only TypOrganizacie gets an operand here; the other members come from the base
        ''' FieldsClass.
        ''' </summary>
        Public Const TypOrganizacieFieldName = "TypOrganizacie"
        Public Shadows ReadOnly Property TypOrganizacie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TypOrganizacieFieldName))
            End Get
        End Property
    End Class

    Shared _Fields As FieldsClass
    Public Shadows Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on the first access and then reused.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
End Class

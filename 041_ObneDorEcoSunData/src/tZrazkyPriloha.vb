' Defines an attachment record tied to a tPamZrazky entry. Through MapInheritance it is stored in
' the table of its parent class tPriloha rather than in a table of its own. A lazily created
' shared FieldsClass exposes the Zrazky property name both as a constant and as a nested path
' object.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
<NazovTabulkyAttribute("Príloha zrážky", "Prílohy zrážok")>
<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<DevExpress.Xpo.MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)>
Public Class tZrazkyPriloha
    Inherits tPriloha

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' The association Zrazky-Prilohy links each attachment to one tPamZrazky, and its name must
    ''' match the name used on the other end.
    ''' </summary>
    Private _Zrazky As tPamZrazky
    <Association("Zrazky-Prilohy")>
    <DXDisplayName(GetType(tZrazkyPriloha), "EcoSunDataRes", "Zrazky", "Zrazky")>
    Public Property Zrazky() As tPamZrazky
        Get
            Return _Zrazky
        End Get
        Set(ByVal value As tPamZrazky)
            SetPropertyValue("Zrazky", _Zrazky, value)
        End Set
    End Property

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' The instance is created on first read and then reused, so all callers share one
            ' FieldsClass.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property


    Public Class FieldsClass
        Inherits tKmen.FieldsClass

        ''' <summary>
        ''' NameOf keeps this constant equal to the property name if Zrazky is renamed.
        ''' </summary>
        Public Const ZrazkyFieldName As String = NameOf(Zrazky)

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each read builds a new FieldsClass named by the inherited GetNestedName applied to
        ''' ZrazkyFieldName, so paths can continue through the linked object.
        ''' </summary>
        Public ReadOnly Property Zrazky As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZrazkyFieldName))
            End Get
        End Property
    End Class

End Class

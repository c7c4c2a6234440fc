' Defines the persistent XPO record for a salutation in the EcoSun system code list, with a single
' string Oslovenie that also serves as its log text. The shared Fields accessor exposes typed
' OperandProperty objects for building criteria against that property.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Systemovy), NazovTabulky("Oslovenie", "Oslovenia")>
Public Class tOslovenie

    Inherits XpoEcoSun

    Public Sub New(ByVal session As Session)
        ' CType to UnitOfWorkEcoSun means the session passed in must be that type; any other
        ' Session throws InvalidCastException.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _oslovenie As String

    ''' <summary>
    ''' Názov osloveni, kluc
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <ComponentModel.DXDisplayName(GetType(tOslovenie), "EcoSunDataRes", NameOf(Oslovenie), "Oslovenie")>
    Public Overloads Property Oslovenie As String
        Get
            Return _oslovenie
        End Get
        Set
            ' SetPropertyValue stores the value in _oslovenie and raises XPO change notification
            ' under the name Oslovenie, which must stay equal to the property name.
            SetPropertyValue(Of String)("Oslovenie", _oslovenie, Value)
        End Set
    End Property

    <ComponentModel.DXDisplayName(GetType(tOslovenie), "EcoSunDataRes", "LogString", "LogString")>
    Overrides ReadOnly Property LogString As String
        Get
            Return Me.Oslovenie
        End Get
    End Property

#Region "FIELDS Depends on Db Structure"

    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created lazily on first access and then reused for every later caller.
            If _Fields Is Nothing Then _Fields = New FieldsClass()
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

        Public Const OslovenieFieldName As String = "Oslovenie"

        Public ReadOnly Property Oslovenie() As OperandProperty

            Get
                ' GetNestedName prefixes the field name with the path given to the FieldsClass
                ' constructor, so a nested Fields instance yields a path such as Parent.Oslovenie.
                Return New OperandProperty(GetNestedName(OslovenieFieldName))
            End Get
        End Property

    End Class
#End Region

End Class

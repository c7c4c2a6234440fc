' Persists a competitor entry: Nazov, UmiestnenieText, Obdobie, TypMedia and an assigned tUzivatel
' in Priradeny. The constructor registers a tKonkurenciaValidator through ValidatorGlobal and
' passes the result to InitValidator. That validator's NovyZaznam fills Priradeny with the current
' user. A shadowed FieldsClass exposes typed criteria operands. Among them, Priradeny returns a
' nested tUzivatel field set, so filters can reach the assigned user's members.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.NazovTabulky("Konkurencia", "Konkurencia")>
<ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.EcoSunMjManager)>
Public Class tKonkurencia
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' InitValidator receives the object that PridajValidator returns, not necessarily the
        ' freshly built instance.
        Dim val = ValidatorGlobal.PridajValidator(New tKonkurenciaValidator)
        MyBase.InitValidator(val)
    End Sub


    <Size(150), ShowInGrid()>
    <DXDisplayName(GetType(tKonkurencia), "EcoSunDataRes", "Nazov", "Firma")>
    Public Property Nazov As String = String.Empty

    ''' <summary>
    ''' Persistent with Size(200) limits the column to 200 characters.
    ''' </summary>
    <Persistent(),
    Size(200), ShowInGrid()>
    <DXDisplayName(GetType(tKonkurencia), "EcoSunDataRes", "UmiestnenieText", "Miesto")>
    Public Property UmiestnenieText As String

    ''' <summary>
    ''' Obdobie allows up to 500 characters, more than the other text fields.
    ''' </summary>
    <Persistent(),
    Size(500), ShowInGrid()>
    <DXDisplayName(GetType(tKonkurencia), "EcoSunDataRes", "Obdobie", "Kedy")>
    Public Property Obdobie As String

    ''' <summary>
    ''' Unlike the neighbouring text fields, this reference has no ShowInGrid attribute.
    ''' </summary>
    <DXDisplayName(GetType(tKonkurencia), "EcoSunDataRes", "Priradeny", "Obchodník")>
    Public Property Priradeny As tUzivatel

    <Persistent(),
    Size(200), ShowInGrid()>
    <DXDisplayName(GetType(tKonkurencia), "EcoSunDataRes", "TypMedia", "Typ média")>
    Public Property TypMedia As String

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns an empty string, so this entity adds nothing to log text.
            Return String.Empty
        End Get
    End Property

    Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()
        End Sub
        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public Const NazovFieldName = "Nazov"
        Public Shadows ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public Const UmiestnenieTextFieldName = "UmiestnenieText"
        Public Shadows ReadOnly Property UmiestnenieText As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UmiestnenieTextFieldName))
            End Get
        End Property
        Public Const PriradenyFieldName = "Priradeny"
        ''' <summary>
        ''' Returns a tUzivatel.FieldsClass rooted at Priradeny; for example, asking it for a user
        ''' member named X gives the criteria path Priradeny.X.
        ''' </summary>
        Public Shadows ReadOnly Property Priradeny As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass (GetNestedName(PriradenyFieldName))
            End Get
        End Property

        Public Const LogStringFieldName = "LogString"
        ''' <summary>
        ''' Operand for the computed LogString property, which always yields an empty string.
        ''' </summary>
        Public Shadows ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class
    Shared _Fields As FieldsClass
    Shadows Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built once on first read and reused by all callers.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

End Class

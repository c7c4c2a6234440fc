' Defines a persisted trade union record that extends the organization entity with a union code,
' payment symbols and contribution values, together with the validator that checks it. Creating an
' instance builds a tOdborovyZvazValidator, registers it through ValidatorGlobal and passes the
' returned validator to InitValidator, so each record carries the code and name rules. The nested
' FieldsClass holds the column names and criteria operands that query code and the validation
' rules share, which keeps the property strings in one place.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' MapInheritance ParentTable makes XPO store the properties added here in the parent class's table
''' rather than in a separate table for this type.
''' </summary>
<NazovTabulky("Odborový zväz", "Odborové zväzy")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.eSlovnik)>
<MapInheritance(MapInheritanceType.ParentTable)>
<Aplikacia(eAplikaciaTyp.FW_BASE)>
Public Class tOdborovyZvaz
    Inherits tOrganizacia

    ''' <summary>
    ''' These are shared, type-level slots marked NonPersistent, so XPO maps no column for them;
    ''' this class never assigns them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' A fresh validator is built for every instance, and InitValidator attaches the object
        ' returned by PridajValidator rather than the new instance itself.
        Dim validatorGeneric As ValidatorBase = ValidatorGlobal.PridajValidator(New tOdborovyZvazValidator())
        Me.InitValidator(validatorGeneric)

    End Sub

    ''' <summary>
    ''' Size(2) limits the stored column to two characters; ValidaciaKod below also requires the
    ''' value to be non-empty and unique.
    ''' </summary>
    <Size(2)>
    <ShowInGrid>
    <DXDisplayName(GetType(tOdborovyZvaz), "EcoSunDataRes", "OzKod", "Kód OZ")>
    Public Property OzKod As String

    <Size(10)>
    <ShowInGrid>
    <DXDisplayName(GetType(tOdborovyZvaz), "EcoSunDataRes", "VariabilnySymbol", "Variabilný symbol")>
    Public Property VariabilnySymbol As String

    <Size(4)>
    <ShowInGrid>
    <DXDisplayName(GetType(tOdborovyZvaz), "EcoSunDataRes", "KonstantnySymbol", "Konš. symbol")>
    Public Property KonstantnySymbol As String

    <Size(10)>
    <ShowInGrid>
    <DXDisplayName(GetType(tOdborovyZvaz), "EcoSunDataRes", "SpecifickySymbol", "Špec. symbol")>
    Public Property SpecifickySymbol As String

    ''' <summary>
    ''' These are plain decimals with no size or range check here, and an unset value stays 0.
    ''' </summary>
    <ShowInGrid>
    <DXDisplayName(GetType(tOdborovyZvaz), "EcoSunDataRes", "PercentoPrispevku", "Percento príspevku")>
    Public Property PercentoPrispevku As Decimal

    <ShowInGrid>
    <DXDisplayName(GetType(tOdborovyZvaz), "EcoSunDataRes", "UdrziavaciPrispevok", "Udržiavací príspevok")>
    Public Property UdrziavaciPrispevok As Decimal

    ''' <summary>
    ''' Log and format text is only the inherited Nazov; the union code is not part of it.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property


#Region "************* Fields pre lambda fitre *************"

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' The field set is created lazily on first access and then shared by every caller.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Because this extends the parent field set, inherited names such as Nazov are reachable from
    ''' here as well, which ValidaciaNazov relies on.
    ''' </summary>
    Public Class FieldsClass
        Inherits tOrganizacia.FieldsClass

        ''' <summary>
        ''' Callers can use these constants instead of literal column names; each one must exactly
        ''' match the name of its property.
        ''' </summary>
        Public Const OzKodFieldName As String = "OzKod"
        Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"
        Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"
        Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"
        Public Const PercentoPrispevkuFieldName As String = "PercentoPrispevku"
        Public Const UdrziavaciPrispevokFieldName As String = "UdrziavaciPrispevok"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each getter returns a new OperandProperty built from GetNestedName of the matching
        ''' constant, ready to use in XPO criteria.
        ''' </summary>
        Public ReadOnly Property OzKod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OzKodFieldName))
            End Get
        End Property

        Public ReadOnly Property VariabilnySymbol As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VariabilnySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property KonstantnySymbol As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KonstantnySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property SpecifickySymbol As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SpecifickySymbolFieldName))
            End Get
        End Property

        Public ReadOnly Property PercentoPrispevku As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PercentoPrispevkuFieldName))
            End Get
        End Property

        Public ReadOnly Property UdrziavaciPrispevok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UdrziavaciPrispevokFieldName))
            End Get
        End Property

    End Class

#End Region
End Class

''' <summary>
''' Init lets the base set itself up first, then adds the code rule and the name rule with this
''' validator as their owner.
''' </summary>
Public Class tOdborovyZvazValidator
    Inherits ValidatorBase


    Public Overrides Sub Init()
        MyBase.Init()

        Me.PridajPravidlo(New ValidaciaKod(), Me)
        Me.PridajPravidlo(New ValidaciaNazov(), Me)

    End Sub


    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            ' The rule is bound to the OzKod column by taking its name from the shared Fields
            ' operand.
            Me.PropertyName = tOdborovyZvaz.Fields.OzKod.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' This presets the empty-code message and the Critical type, so the early False below
            ' reports that message without setting it again.
            NastavDefaultChybu()

            Dim Temp As tOdborovyZvaz
            ' CType throws if the object is not a tOdborovyZvaz, so this rule works only on that
            ' type.
            Temp = CType(BussinessObjekt, tOdborovyZvaz)


            If String.IsNullOrEmpty(Temp.OzKod) Then
                Return False
            End If

            ' If ValidaciaDuplicityStlpca reports the OzKod value as not unique, for example "AB"
            ' already held by another union, the message switches to the duplicate-code text while
            ' the type stays Critical.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tOdborovyZvaz.Fields.OzKod.PropertyName, Nothing, False, Nothing) Then
                Sprava = My.Resources.Duplicitný_kód
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' A pass is signalled by True together with TypChyby set to None.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class


    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tOdborovyZvaz.Fields.Nazov.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Názov_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' This follows the same pattern as ValidaciaKod but checks the inherited Nazov: an empty
        ''' name gives the preset empty-name message, and a non-unique name gives the duplicate-name
        ''' message.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim Temp As tOdborovyZvaz
            Temp = CType(BussinessObjekt, tOdborovyZvaz)


            If String.IsNullOrEmpty(Temp.Nazov) Then
                Return False
            End If

            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tOdborovyZvaz.Fields.Nazov.PropertyName, Nothing, False, Nothing) Then
                Sprava = My.Resources.Duplicitný_názov
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class
End Class

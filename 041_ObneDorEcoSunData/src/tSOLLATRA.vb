' Extends tOrganizacia with a seven-character code, a payer number, three payment symbols and a
' 255-character attachment-storage value. It is stored in the parent's table through
' MapInheritance. Its constructor registers tSOLLATRAValidator, whose one rule checks the
' inherited Nazov for emptiness and then for duplicates, reporting a critical message in either
' case. ClearReferences adds handling for one referencing type before handing over to the base
' class. FieldsClass builds on tOrganizacia.FieldsClass, so one lazily created shared Fields
' instance gives criteria operands for the base members and the six added ones.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' ParentTable makes XPO keep these records in tOrganizacia's table instead of a separate one. Its
''' added columns therefore sit alongside the base columns.
''' </summary>
<NazovTabulkyAttribute("SOLLATRA", "SOLLATRA-ky"),
 Aplikacia(eAplikaciaTyp.XXMzdy),
 TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Docasny),
 MapInheritance(MapInheritanceType.ParentTable)>
Public Class tSOLLATRA
    Inherits tOrganizacia

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Registering through ValidatorGlobal and binding with InitValidator in the constructor
        ' means the Nazov rule is in force from the moment the object is created.
        InitValidator(ValidatorGlobal.PridajValidator(New tSOLLATRAValidator))
    End Sub

    ''' <summary>
    ''' These are shared by all instances and excluded from persistence. They hold form types, not
    ''' stored data.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Private _sollatraKod As String
    Private _sollatraCisloPlatitela As String
    Private _variabilnySymbol As String
    Private _konstantnySymbol As String
    Private _specifickySymbol As String
    Private _UlozeniePriloh As String

    ''' <summary>
    ''' Size(7) limits the stored code to seven characters.
    ''' </summary>
    <Size(7),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "SollatraKod", "Kód SOLLATRA")>
    Public Property SollatraKod As String
        Get
            Return _sollatraKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SollatraKod", _sollatraKod, value)
        End Set
    End Property

    ''' <summary>
    ''' The payer number and the variable and specific symbols are each capped at ten characters.
    ''' The constant symbol is capped at four.
    ''' </summary>
    <Size(10),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "SollatraCisloPlatitela", "Číslo platiteľa")>
    Public Property SollatraCisloPlatitela As String
        Get
            Return _sollatraCisloPlatitela
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SollatraCisloPlatitela", _sollatraCisloPlatitela, value)
        End Set
    End Property

    <Size(10),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "VariabilnySymbol", "Variabilný symbol")>
    Public Property VariabilnySymbol As String
        Get
            Return _variabilnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VariabilnySymbol", _variabilnySymbol, value)
        End Set
    End Property

    <Size(4),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "KonstantnySymbol", "Konš. symbol")>
    Public Property KonstantnySymbol As String
        Get
            Return _konstantnySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KonstantnySymbol", _konstantnySymbol, value)
        End Set
    End Property

    <Size(10),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "SpecifickySymbol", "Špec. symbol")>
    Public Property SpecifickySymbol As String
        Get
            Return _specifickySymbol
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("SpecifickySymbol", _specifickySymbol, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(255) allows up to 255 characters for the attachment-storage value.
    ''' </summary>
    <Size(255),
     ShowInGrid(InGrid.Both),
     DXDisplayName(GetType(tSOLLATRA), "EcoSunDataRes", "UlozeniePriloh", "Uloženie príloh")>
    Public Property UlozeniePriloh As String
        Get
            Return _UlozeniePriloh
        End Get
        Set(ByVal value As String)
            ' The quoted name must match UlozeniePrilohFieldName, because criteria built from
            ' Fields use that constant.
            SetPropertyValue(Of String)("UlozeniePriloh", _UlozeniePriloh, value)
        End Set
    End Property

#Region "XPO Helper Functions"
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nazov comes from tOrganizacia and is the same member the validator checks, so a
            ' record that passed validation logs a non-empty name.
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' For a tPamPracovnyPomerParametre, the given member is cleared on that object and its
    ''' KontrolovatReferencie flag is switched off before the base implementation runs. Any other
    ''' object goes straight to the base implementation.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tPamPracovnyPomerParametre Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            ' The flag is set through a cast to tPamKmenParametre, while the type test above
            ' checks for tPamPracovnyPomerParametre.
            CType(theObject, tPamKmenParametre).KontrolovatReferencie = False
        End If
        ' The base result is returned in both branches, so this override only adds the extra step
        ' and does not replace the base handling.
        Return MyBase.ClearReferences(theObject, member)
    End Function

#End Region

#Region "Fields"
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Created on the first read and then reused, so every caller shares one FieldsClass.
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Deriving from tOrganizacia.FieldsClass makes inherited paths such as Nazov available. The
    ''' validator depends on this when it reads Fields.Nazov.
    ''' </summary>
    Public Class FieldsClass
        Inherits tOrganizacia.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns a fresh OperandProperty whose path comes from GetNestedName, ready for direct
        ''' comparison in criteria.
        ''' </summary>
        Public ReadOnly Property SollatraKod() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(SollatraKodFieldName))
            End Get
        End Property
        Public Const SollatraKodFieldName As String = "SollatraKod"

        Public ReadOnly Property SollatraCisloPlatitela() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(SollatraCisloPlatitelaFieldName))
            End Get
        End Property
        Public Const SollatraCisloPlatitelaFieldName As String = "SollatraCisloPlatitela"

        Public ReadOnly Property VariabilnySymbol() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(VariabilnySymbolFieldName))
            End Get
        End Property
        Public Const VariabilnySymbolFieldName As String = "VariabilnySymbol"

        Public ReadOnly Property KonstantnySymbol() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(KonstantnySymbolFieldName))
            End Get
        End Property
        Public Const KonstantnySymbolFieldName As String = "KonstantnySymbol"

        Public ReadOnly Property SpecifickySymbol() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(SpecifickySymbolFieldName))
            End Get
        End Property
        Public Const SpecifickySymbolFieldName As String = "SpecifickySymbol"

        Public ReadOnly Property UlozeniePriloh() As Filtering.OperandProperty
            Get
                Return New Filtering.OperandProperty(GetNestedName(UlozeniePrilohFieldName))
            End Get
        End Property
        Public Const UlozeniePrilohFieldName As String = "UlozeniePriloh"

    End Class
    Private Shared _Fields As FieldsClass

#End Region

End Class

#Region "Validation Rules"
''' <summary>
''' Validation for tSOLLATRA. Its one rule requires a name that is filled and not duplicated.
''' </summary>
Public Class tSOLLATRAValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' The base Init runs first, and then the single name rule is added with this validator as its
    ''' owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            ' The rule targets the inherited Nazov property, so its messages attach to that field.
            PropertyName = tSOLLATRA.Fields.Nazov.PropertyName
        End Sub

        ''' <summary>
        ''' Sets the empty-name message with critical severity. Validacia calls this at the start of
        ''' each run to reset any message left from an earlier run.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Názov_nesmie_byť_prázdny
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Without this reset, a duplicate message from a previous call would remain even when
            ' the name is now simply empty.
            NastavDefaultChybu()
            Dim zn As tSOLLATRA = CType(BussinessObjekt, tSOLLATRA)

            ' Example: Nazov = "" or Nothing returns False here with the empty-name message still
            ' set. No duplicate check runs.
            If String.IsNullOrEmpty(zn.Nazov) Then Return False

            ' Reached only for a filled name. When ValidaciaDuplicityStlpca returns False for the
            ' Nazov column, the message switches to the duplicate-name text.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tSOLLATRA.Fields.Nazov.PropertyName, Nothing, False, Nothing) Then
                Sprava = My.Resources.Duplicitný_názov
                TypChyby = DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Severity None marks a pass, so the error provider shows no error for a name that is
            ' filled and not reported as a duplicate.
            TypChyby = DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class
End Class
#End Region

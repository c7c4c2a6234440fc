' Holds one centre record, identified by the indexed code Cislo, with a name, an external
' accounting code and optional references to tHsSkupina and tPrevadzka. Two alias properties join
' code and name for display in grids. The constructor attaches tHSValidator, whose single rule
' requires a non-empty, unique Cislo.
Imports System.ComponentModel
Imports DevExpress
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Administrativny)>
<Aplikacia(eAplikaciaTyp.lite), Aplikacia(eAplikaciaTyp.Uctovnictvo), Aplikacia(eAplikaciaTyp.Jedalen), ZachovatPriCisteniAttribute(eZachovat.nic)>
<NazovTabulkyAttribute("Hospodárske stredisko", "Hospodárske strediská")>
<KeyPropertyForImport({"Cislo"})>
Public Class tHS
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type slots on the class itself, marked non-persistent so they are not mapped as
    ''' columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tHSValidator))
    End Sub

    ''' <summary>
    ''' The import key and the column checked for duplicates by ValidaciaCislo. It is indexed and
    ''' limited to 20 characters.
    ''' </summary>
    <ShowInGridAttribute(InGrid.Allways)>
    <OracleSize(20)>
    <Indexed>
    <DXDisplayNameAttribute(GetType(tHS), "EcoSunDataRes", "Cislo")>
    Public Property Cislo As String

    <ShowInGridAttribute(InGrid.Allways)>
    <DXDisplayNameAttribute(GetType(tHS), "EcoSunDataRes", "Nazov")>
    Public Property Nazov As String

    ''' <summary>
    ''' Joins code and name with a space. A null or empty name becomes an empty string, so Cislo
    ''' "10" gives "10 ".
    ''' </summary>
    <PersistentAlias("Concat(Cislo,' ', iif(IsNullOrEmpty(Nazov),'',Nazov))")>
    <ShowInGridAttribute(InGrid.Allways)>
    <DXDisplayNameAttribute(GetType(tHS), "EcoSunDataRes", "CisloNazov")>
    Public ReadOnly Property CisloNazov As String
        Get
            Dim val = EvaluateAlias("CisloNazov")
            ' A null evaluation result becomes an empty string, so callers never receive Nothing.
            If val Is Nothing Then Return String.Empty
            Return val.ToString

        End Get
    End Property

    ''' <summary>
    ''' Same as CisloNazov but with " - " between the parts: Cislo "10" with no name gives "10 - ".
    ''' </summary>
    <ShowInGridAttribute(InGrid.Allways)>
    <PersistentAlias("Concat(Cislo,' - ', iif(IsNullOrEmpty(Nazov),'',Nazov))")>
    <DXDisplayNameAttribute(GetType(tHS), "EcoSunDataRes", "CisloNazov2")>
    Public ReadOnly Property CisloNazov2 As String
        Get
            Dim val = EvaluateAlias("CisloNazov2")
            If val Is Nothing Then Return String.Empty
            Return val.ToString
        End Get
    End Property

    <DXDisplayNameAttribute(GetType(tHS), "EcoSunDataRes", "CisloExtUcto")>
    Public Property CisloExtUcto As String

    Public Property Skupina As tHsSkupina

    <ShowInGridAttribute(InGrid.Never)>
    <DXDisplayNameAttribute(GetType(tHS), "EcoSunDataRes", "Prevadzka")>
    Public Property Prevadzka As tPrevadzka

    <DXDisplayNameAttribute(GetType(tHS), "EcoSunDataRes", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' Created on first use and shared afterwards.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then

                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass


    ''' <summary>
    ''' Unlike the other two field sets, this one derives directly from XPObjectBase.FieldsClass.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        Public ReadOnly Property Cislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Cislo"))
            End Get
        End Property


        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property


        Public ReadOnly Property CisloExtUcto() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("CisloExtUcto"))
            End Get
        End Property


        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class

End Class

Public Class tHSValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo, Me)
    End Sub

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = tHS.Fields.Cislo.PropertyName
        End Sub

        ''' <summary>
        ''' Overridden so the default message is "code must not be empty" at critical level, which
        ''' is what the early return below reports.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Kód_nesmie_byť_prázdny
            Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

            NastavDefaultChybu()
            Dim obj = DirectCast(BussinessObjekt, tHS)
            ' A missing code returns False, leaving the message set by NastavDefaultChybu in
            ' place.
            If Not DataSpolFun.MaHodnotu(obj.Cislo) Then Return False
            ' Checks the Cislo column for another record with the same value and switches the
            ' message to the duplicate-code text if one is found.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(tHS.Fields.Cislo.PropertyName, Nothing, False, Nothing) Then
                Me.Sprava = My.Resources.Duplicitný_kód
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Clears the error level explicitly, because NastavDefaultChybu set it to Critical at
            ' the start.
            Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class
End Class

' Holds one document type record with its own numbering mask and counter, plus its validator. Mask
' bounds come from the same DataSpolfunEcoSun.DajCislozMasky calls that tCiselnyRad uses.
' DajDalsieCislo reads the highest number already issued through DajMaxCislo and advances it by
' one, either directly or through the mask's sequence position. The constructor attaches
' tDruhUctDokladuValidator, which requires a Druh code and checks the mask.
Imports System.ComponentModel
Imports DevExpress
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Administrativny)>
<Aplikacia(eAplikaciaTyp.lite), Aplikacia(eAplikaciaTyp.Uctovnictvo), Aplikacia(eAplikaciaTyp.Jedalen), ZachovatPriCisteniAttribute(eZachovat.nic)>
<NazovTabulkyAttribute("Druh účtovného dokladu", "Druhy účtovných dokladov")>
<KeyPropertyForImport({"Druh"})>
Public Class tDruhUctDokladu
    Inherits XpoEcoSun
    Implements iMaskaCislo

    Public Shared EditForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDruhUctDokladuValidator))
    End Sub


    ''' <summary>
    ''' Druh is the import key and is required by ValidaciaDruh. It is limited to 8 characters for
    ''' the Oracle column.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tDruhUctDokladu), "EcoSunDataRes", "Druh")>
    <OracleSize(8)>
    Public Property Druh As String
    <DXDisplayNameAttribute(GetType(tDruhUctDokladu), "EcoSunDataRes", "Nazov")>
    Public Property Nazov As String
    <DXDisplayNameAttribute(GetType(tDokladTyp), "EcoSunDataRes", "AktCislo")>
    <FilterLookup>
    Public Property AktCislo As Long             ' stav pocitadla
    ' Maska číslovania
    Public Property Maska As String Implements iMaskaCislo.Maska


    <DXDisplayNameAttribute(GetType(tDruhUctDokladu), "EcoSunDataRes", "Neplatny")>
    Public Property Neplatny As Boolean
    'V tomto prípade ostáva záznam v KDP iba pre zobrazenie, ktoré účtovné doklady sú pre internú evidenciu

    <DXDisplayNameAttribute(GetType(tDruhUctDokladu), "EcoSunDataRes", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

#Region "iMaskaCisla"

    ''' <summary>
    ''' Fixed at 0, and assignments are discarded. With no stored range, callers depend on the
    ''' mask-based methods for real bounds.
    ''' </summary>
    Public Property MinCislo As Long Implements iMaskaCislo.MinCislo
        Get
            Return 0
        End Get
        Set(ByVal value As Long)
        End Set
    End Property

    ''' <summary>
    ''' True requests the lower bound and -1 leaves the sequence slot unset, matching the
    ''' tCiselnyRad overloads.
    ''' </summary>
    Public Function MinCisloPodlaMasky(obdobie As Integer, rok As Integer) As Long Implements iMaskaCislo.MinCisloPodlaMasky
        Return DataSpolfunEcoSun.DajCislozMasky(Maska, obdobie, rok, True, -1)
    End Function

    Public Function MinCisloPodlaMasky(datum As DateTime) As Long Implements iMaskaCislo.MinCisloPodlaMasky
        Return DataSpolfunEcoSun.DajCislozMasky(Maska, datum, True, -1)
    End Function

    Public Function MaxCisloPodlaMasky(obdobie As Integer, rok As Integer) As Long Implements iMaskaCislo.MaxCisloPodlaMasky
        Return DataSpolfunEcoSun.DajCislozMasky(Maska, obdobie, rok, False, -1)
    End Function

    Public Function MaxCisloPodlaMasky(datum As DateTime) As Long Implements iMaskaCislo.MaxCisloPodlaMasky
        Return DataSpolfunEcoSun.DajCislozMasky(Maska, datum, False, -1)
    End Function

#End Region

    ''' <summary>
    ''' obdobie defaults to -1 and is passed unchanged to DajMaxCislo together with this type and
    ''' the date.
    ''' </summary>
    Public Function DajDalsieCislo(datum As DateTime, Optional obdobie As Integer = -1) As Long
        Dim cislo As Long = DataSpolfunEcoSun.DajMaxCislo(Me, datum, obdobie)
        ' Without a mask the highest number is simply incremented: 41 becomes 42.
        If Maska.IsEmpty Then
            Return cislo + 1
        Else
            ' Extracts the sequence position from the highest existing number using the mask. That
            ' position plus one is rebuilt into a full number for the date, so the date-dependent
            ' parts of the mask are recomputed rather than copied.
            Dim poradie As Long = DataSpolfunEcoSun.DajCzMasky(cislo, Maska)
            cislo = DataSpolfunEcoSun.DajCislozMasky(Maska, datum, True, poradie + 1)
            Return cislo
        End If
    End Function

    ''' <summary>
    ''' Lazily created shared instance that is reused after the first access.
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
    ''' Derives from XpoEcoSunRoky.FieldsClass. Operands are path strings built with GetNestedName,
    ''' so they resolve only against properties with those names.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XpoEcoSunRoky.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property EditForm() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("EditForm"))
            End Get
        End Property

        Public ReadOnly Property Druh() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Druh"))
            End Get
        End Property

        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property

        Public ReadOnly Property CiselneRady() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("CiselneRady"))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property

    End Class

End Class

Public Class tDruhUctDokladuValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDruh, Me)
        PridajPravidlo(New ValidaciaMaska, Me)

    End Sub

    Public Class ValidaciaDruh
        Inherits ValidacnePravidlo

        Public Sub New()
            ' Takes the name from Fields, so the rule stays tied to the operand used in queries.
            Me.PropertyName = tDruhUctDokladu.Fields.Druh.PropertyName
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj = DirectCast(BussinessObjekt, tDruhUctDokladu)
            ' The check runs only while the object is in edit mode and has pending changes.
            If Not obj.EditMod Then Return True
            If Not obj.MaZmeny Then Return True

            ' A null or empty code fails with a critical error.
            If String.IsNullOrEmpty(obj.Druh) Then
                Me.Sprava = My.Resources.Druh_účtovného_dokladu_nesmie_
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function

    End Class

    Public Class ValidaciaMaska
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Maska"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim obj = DirectCast(BussinessObjekt, tDruhUctDokladu)
            If Not obj.MaZmeny Then Return True
            ' An empty mask is allowed and passes.
            If String.IsNullOrEmpty(obj.Maska) Then Return True

            If Not DataSpolfunEcoSun.MaskaJeValidna(obj.Maska) Then
                Me.Sprava = "Poradové čísla nesmú byť oddelené"
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' A lower bound of 0 at the current time marks the mask as unusable, as in the
            ' tCiselnyRad rule.
            If obj.MinCisloPodlaMasky(Now) = 0 Then
                Me.Sprava = "Neplatná maska číslovania"
                Me.TypChyby = XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True

        End Function

    End Class

End Class

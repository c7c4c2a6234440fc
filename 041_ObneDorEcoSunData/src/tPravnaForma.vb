' Defines a persistent XPO code-list record for EcoSun. It holds a three-character code, an
' unlimited-length name, validity start and end dates, full and En-suffixed names, and a
' 300-character note. Setters go through SetPropertyValue so XPO tracks every change, and
' LogString reports the PravnaForma text. A shared, lazily created FieldsClass provides typed
' OperandProperty accessors for the name and code, for use in criteria and sort expressions.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Právna forma", "Právne formy")>
Public Class tPravnaForma : Inherits Data.XpoEcoSun

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        ' The cast throws InvalidCastException unless the session is a UnitOfWorkEcoSun or
        ' Nothing.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _pravnaForma As String
''' <summary>
''' Unlike the other code lists here, the main name has no size cap.
''' </summary>
<Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "PravnaForma", "Právna forma")>
Public Property PravnaForma As String
    Get
        Return _pravnaForma
    End Get
    Set(ByVal value As String)
        SetPropertyValue(Of String)(NameOf(PravnaForma), _pravnaForma, value)
    End Set
End Property

    Private _pravnaFormaKod As String
''' <summary>
''' Size(3) keeps the code to three characters.
''' </summary>
<Size(3), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "PravnaFormaKod", "Kód právnej formy")>
Public Property PravnaFormaKod As String
    Get
        Return _pravnaFormaKod
    End Get
    Set(ByVal value As String)
        SetPropertyValue(Of String)(NameOf(PravnaFormaKod), _pravnaFormaKod, value)
    End Set
End Property

    ''' <summary>
    ''' Date is a value type, so an unset start or end date is Date.MinValue, not Nothing. The
    ''' setters store any value without comparing the two dates.
    ''' </summary>
    Private _pFplatiOD As date
    <DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "PFPlatiOD", "PFPlatiOD")>
    Public Property PFPlatiOD As date
        Get
            Return _pFplatiOD
        End Get
        Set(ByVal value As date)
            SetPropertyValue(Of Date)(NameOf(PFPlatiOD), _pFplatiOD, value)
        End Set
    End Property
    Private _pFplatiDO As date
    <DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "PFPlatiDO", "PFPlatiDO")>
    Public Property PFPlatiDO As date
        Get
            Return _pFplatiDO
        End Get
        Set(ByVal value As date)
            SetPropertyValue(Of Date)(NameOf(PFPlatiDO), _pFplatiDO, value)
        End Set
    End Property
    Private _pFplnyNazov As String
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "PFPlnyNazov", "PFPlnyNazov")>
    Public Property PFPlnyNazov As String
        Get
            Return _pFplnyNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(PFPlnyNazov), _pFplnyNazov, value)
        End Set
    End Property
    Private _pFplnyNazovEn As String
    ''' <summary>
    ''' The full names in both languages map to text columns with no length cap.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "PFPlnyNazovEn", "PFPlnyNazovEn")>
    Public Property PFPlnyNazovEn As String
        Get
            Return _pFplnyNazovEn
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(PFPlnyNazovEn), _pFplnyNazovEn, value)
        End Set
    End Property
    Private _pravnaFormaEn As String
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "PravnaFormaEn", "PravnaFormaEn")>
    Public Property PravnaFormaEn As String
        Get
            Return _pravnaFormaEn
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(PravnaFormaEn), _pravnaFormaEn, value)

        End Set
    End Property
    Private _pFPoznamka As String
    ''' <summary>
    ''' Size(300) caps the note at 300 characters, which is shorter than the unlimited columns
    ''' above.
    ''' </summary>
    <Size(300), DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "PFPoznamka", "Poznamka")>
    Public Property PFPoznamka As String
        Get
            Return _pFPoznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(PFPoznamka), _pFPoznamka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPravnaForma), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing while PravnaForma is unset.
            Return PravnaForma
        End Get
    End Property

    ''' <summary>
    ''' Remains Nothing until Fields is first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created once on first access; later reads reuse the same instance.
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Of this record's own columns, only the name and the code get accessors. For a nested
    ''' instance such as New FieldsClass("Forma"), the accessors yield dotted paths, for example
    ''' "Forma.PravnaFormaKod".
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' NameOf ties the constant to the property name at compile time.
        ''' </summary>
        Public Const PravnaFormaFieldName As String = NameOf(tPravnaForma.PravnaForma)

        Public Const PravnaFormaKodFieldName As String = NameOf(tPravnaForma.PravnaFormaKod)

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PravnaForma As OperandProperty
            Get
                ' Each read builds a new OperandProperty.
                Return New OperandProperty(GetNestedName(PravnaFormaFieldName))
            End Get
        End Property


        Public ReadOnly Property PravnaFormaKod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PravnaFormaKodFieldName))
            End Get
        End Property

    End Class

End Class

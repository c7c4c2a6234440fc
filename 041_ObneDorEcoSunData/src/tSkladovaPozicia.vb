' Defines a stored warehouse-position record whose location is held in text fields, along with the
' validator that checks it. Each setter goes through SetPropertyValue. The constructor creates a
' tSkladovaPoziciaValidator, registers it with ValidatorGlobal.PridajValidator and passes the
' result to InitValidator, which ties validation to every instance. When the object is saved and
' application logic is on, an empty Budova may be filled from the first letter of Nazov before the
' base save runs. The validator's Init adds one rule, which fails only when Nazov is Nothing.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<AplikaciaAttribute(eAplikaciaTyp.EcoSUN), NazovTabulkyAttribute("Pozicia v sklade", "Pozicie v sklade"), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tSkladovaPozicia
    Inherits XpoEcoSun


    ''' <summary>
    ''' These type fields are shared by all instances, and the NonPersistent attribute keeps them
    ''' out of the stored columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _Nazov As String
    Private _popis As String
    Private _budova As String
    Private _regal As String
    Private _pole As String
    Private _polica As String
    Private _sklad As String

    ''' <summary>
    ''' Stav is not persisted, so its value exists only in memory on this instance and is lost when
    ''' the object is reloaded.
    ''' </summary>
    <NonPersistent>
    Public Property Stav As Decimal
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator is created once per object, and the value returned by PridajValidator is
        ' what InitValidator receives.
        Me.InitValidator(ValidatorGlobal.PridajValidator(New tSkladovaPoziciaValidator))

    End Sub

    <Size(100), DXDisplayNameAttribute(GetType(tSkladovaPozicia), "EcoSunDataRes", "Nazov", "Názov"), ShowInGrid(InGrid.True)>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            ' Passing the property name to SetPropertyValue lets XPO record the change and raise a
            ' change notification for Nazov.
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    <Size(100), DXDisplayNameAttribute(GetType(tSkladovaPozicia), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    <Size(100), DXDisplayNameAttribute(GetType(tSkladovaPozicia), "EcoSunDataRes", "Budova", "Budova")>
    Public Property Budova As String
        Get
            Return _budova
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Budova", _budova, value)
        End Set
    End Property


    <Size(100), DXDisplayNameAttribute(GetType(tSkladovaPozicia), "EcoSunDataRes", "Regal", "Regál")>
    Public Property Regal As String
        Get
            Return _regal
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Regal", _regal, value)
        End Set
    End Property

    <Size(100), DXDisplayNameAttribute(GetType(tSkladovaPozicia), "EcoSunDataRes", "Pole", "Pole")>
    Public Property Pole As String
        Get
            Return _pole
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Pole", _pole, value)
        End Set
    End Property


    <Size(100), DXDisplayNameAttribute(GetType(tSkladovaPozicia), "EcoSunDataRes", "Polica", "Polica")>
    Public Property Polica As String
        Get
            Return _polica
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Polica", _polica, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tSkladovaPozicia), "EcoSunDataRes", "Sklad", "Sklad"), ShowInGrid(InGrid.True)>
    Public Property Sklad As String
        Get
            Return _sklad
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Sklad", _sklad, value)
        End Set
    End Property


    Protected Overrides Sub OnSaving()
        ' When application logic is switched off, the save goes straight to the base class and
        ' Budova is not derived.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If


        ' Budova is filled in only when the Pelvino flag is set. Otherwise Budova is saved as
        ' entered, even if empty.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelvino Then

            If Budova.IsEmpty() Then
                ' The check ignores case and uses the invariant culture, so Nazov "a12" gives
                ' Budova "A", while "C5" or "12" gives "B".
                Budova = If(Nazov.StartsWith("A", True, System.Globalization.CultureInfo.InvariantCulture), "A", "B")
            End If
        End If

        ' The base save runs after Budova is assigned, so a derived value is saved in the same
        ' pass.
        MyBase.OnSaving()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the raw Nazov, which may be Nothing.
            Return Nazov
        End Get
    End Property

End Class


Public Class tSkladovaPoziciaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        ' This is the only rule added here, so the name check is the sole check on top of what the
        ' base Init registers.
        Me.PridajPravidlo(New ValidaciaPopisUmiestnenia(), Me)

    End Sub


    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        ' A new record is handled exactly as the base validator handles it.
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaPopisUmiestnenia
        Inherits ValidacnePravidlo

        Public Sub New()
            ' PropertyName attaches this rule's error to the Nazov field.
            Me.PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Názov  musí byť zadaný"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The message and the Critical type are reset on every call, so a None left over from
            ' an earlier pass does not survive into a failing check.
            NastavDefaultChybu()
            Dim obj = DirectCast(BussinessObjekt, tSkladovaPozicia)

            ' Only Nothing fails this check, so an empty string passes and clears the error type
            ' to None.
            If obj.Nazov Is Nothing Then
                Return False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If


        End Function
    End Class
End Class

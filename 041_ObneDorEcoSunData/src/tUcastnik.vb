' A participant record that links one tUloha to either a tUzivatel or a tOsoba, with a free-text
' description. CeleMeno is computed server-side from whichever of the two is set. Whenever the
' task, user or person reference changes, OnChanged walks all participants of the task and
' rewrites the task's summary fields UcastniciZoznam and UcastniciUzivatel. The validator is given
' the session's AplikaciaData at construction.
Imports System
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.EcoSun)> <NazovTabulky("Účastník", "Účastníci")> <ObrazokTabulky("users1")> <TypTabulky(TypTabulkyAttribute.Ciselnik.KniznyNemazat)>
Public Class tUcastnik
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator receives the session's AplikaciaData; it is registered globally and bound
        ' to this object the same way as in tSkolenie.
        InitValidator(ValidatorGlobal.PridajValidator(New tUcastnikValidator(session.AplikaciaData)))

    End Sub

    Public Property OsobaUzivatel() As eTypUcastnika
        Get
            Return _osobaUzivatel
        End Get
        Set(ByVal value As eTypUcastnika)
            ' These setters call no AddChangeHistory, unlike those in tSkolenie, so changes to
            ' participant fields never enter change history.
            SetPropertyValue(NameOf(OsobaUzivatel), _osobaUzivatel, value)
        End Set
    End Property
    Private _osobaUzivatel As eTypUcastnika

    ''' <summary>
    ''' The user takes precedence: with Uzivatel set, the result is the trimmed LoginMeno. Otherwise
    ''' it is the trimmed Meno and Priezvisko joined by one space, or '' when there is no Osoba. For
    ''' example, Meno ' A ' and Priezvisko 'B' give 'A B', while a missing Priezvisko leaves 'A '.
    ''' </summary>
    <PersistentAlias("iif(IsNullOrEmpty(Uzivatel),iif(IsNullOrEmpty(Osoba),'',Concat('',iif(IsNullOrEmpty(Osoba.Meno),'',trim(Osoba.Meno)),' '," &
        "iif(IsNullOrEmpty(Osoba.Priezvisko),'',trim(Osoba.Priezvisko)))),Concat('',iif(IsNullOrEmpty(Uzivatel.LoginMeno),'',trim(Uzivatel.LoginMeno)))) ")>
    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tUcastnik), "EcoSunDataRes", "CeleMeno", "Celé meno")> Public ReadOnly Property CeleMeno As String
        Get
            ' EvaluateAlias applies the alias expression above to this object, so the getter and
            ' queries on CeleMeno give the same text.
            Return EvaluateAlias("CeleMeno")
        End Get
    End Property

    Public Property Uzivatel() As tUzivatel
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(NameOf(Uzivatel), _uzivatel, value)
        End Set
    End Property
    Private _uzivatel As tUzivatel

    Public Property Osoba() As tOsoba
        Get
            Return _osoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(NameOf(Osoba), _osoba, value)
        End Set
    End Property
    Private _osoba As tOsoba

    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property
    Private _popis As String

    ''' <summary>
    ''' This is the reference side of the Uloha-Ucastnici association and pairs with the task's
    ''' Ucastnici collection, which OnChanged iterates.
    ''' </summary>
    <Association("Uloha-Ucastnici")>
    Public Property Uloha() As tUloha
        Get
            Return _uloha
        End Get
        Set(ByVal value As tUloha)
            SetPropertyValue(NameOf(Uloha), _uloha, value)
        End Set
    End Property
    Private _uloha As tUloha

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' With application logic off, only the base notification runs and the task summaries are
        ' left as they are.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        If propertyName = NameOf(Uloha) OrElse propertyName = NameOf(Uzivatel) OrElse propertyName = NameOf(Osoba) Then
            ' Clearing a reference (new value Nothing) always triggers the rebuild; a non-null
            ' value triggers it only when Equals reports it differs from the old one.
            If newValue Is Nothing OrElse (newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue)) Then
                If Uloha IsNot Nothing Then
                    Dim celeMenoUcastnici As String = String.Empty
                    ' Users are listed by LoginMeno, and their Id plus ';' is appended to
                    ' UcastniciUzivatel, extending its current value. Participants with only an
                    ' Osoba contribute its CeleMeno, and those with neither are skipped.
                    For Each ucastnik As tUcastnik In Uloha.Ucastnici
                        If ucastnik.Uzivatel IsNot Nothing Then
                            Uloha.UcastniciUzivatel &= $"{ucastnik.Uzivatel.Id};"
                            celeMenoUcastnici &= $"{ucastnik.Uzivatel.LoginMeno}, "
                        ElseIf ucastnik.Osoba IsNot Nothing Then
                            celeMenoUcastnici &= $"{ucastnik.Osoba.CeleMeno}, "
                        End If
                    Next
                    ' Every name is followed by ', ', so the last two characters are cut: 'a, b, '
                    ' (length 6) becomes 'a, b'. With no names the string stays empty and
                    ' UcastniciZoznam keeps its previous value.
                    If celeMenoUcastnici.Length > 2 Then
                        Uloha.UcastniciZoznam = celeMenoUcastnici.Substring(0, celeMenoUcastnici.Length - 2)
                    End If
                End If
            End If
            ' EndEdit runs for every change to these three properties, even when the rebuild above
            ' was skipped.
            EndEdit()
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Participants contribute no text to the log string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Shadows the inherited Fields; the instance is created on first access and reused afterwards.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' This class has operands for Popis, Osoba, Uloha and LogString. Osoba and Uloha return the
    ''' referenced type's FieldsClass so a path can continue into that record.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tUcastnik.Popis)))
            End Get
        End Property
        Public ReadOnly Property Osoba As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(MyBase.GetNestedName(NameOf(tUcastnik.Osoba)))
            End Get
        End Property
        Public ReadOnly Property Uloha As tUloha.FieldsClass
            Get
                Return New tUloha.FieldsClass(MyBase.GetNestedName(NameOf(tUcastnik.Uloha)))
            End Get
        End Property
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tUcastnik.LogString)))
            End Get
        End Property
    End Class

End Class

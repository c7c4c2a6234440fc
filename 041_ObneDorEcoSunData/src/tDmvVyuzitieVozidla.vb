' Records that a tMotoroveVozidlo was used over a date range, with a free-text description, in a
' year-scoped XpoEcoSunRocna table. The constructor attaches a validator built from two rules, and
' each rule runs the same three checks on one of the dates. First, the date must be set. Second,
' it must fall in the application's current year, compared by year number when that year is
' calendar-based and by range when it is not. Third, the start must not follow the end. Each rule
' resets its message and severity before it checks.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.BC_EcoSun), Aplikacia(eAplikaciaTyp.SS_EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.Nie),
 NazovTabulky("Využitie vozidla DzMV", "Využitie vozidiel DzMV")>
Public Class tDmvVyuzitieVozidla
    Inherits XpoEcoSunRocna

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' A new validator is built on each construction and handed to
        ' ValidatorGlobal.PridajValidator. InitValidator then attaches whatever that call returns
        ' to this object.
        InitValidator(ValidatorGlobal.PridajValidator(New tDmvVyuzitieVozidlaValidator))
    End Sub

    Private _datumOd As Date
    <System.ComponentModel.DXDisplayName(GetType(tDmvVyuzitieVozidla), "EcoSunDataRes", NameOf(DatumOd), "Dátum od")>
    Public Property DatumOd() As Date
        Get
            Return _datumOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumOd), _datumOd, value)
        End Set
    End Property

    Private _datumDo As Date
    <System.ComponentModel.DXDisplayName(GetType(tDmvVyuzitieVozidla), "EcoSunDataRes", NameOf(DatumDo), "Dátum do")>
    Public Property DatumDo() As Date
        Get
            Return _datumDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumDo), _datumDo, value)
        End Set
    End Property

    Private _vozidlo As tMotoroveVozidlo
    <System.ComponentModel.DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", NameOf(Vozidlo), "Vozidlo")>
    Public Property Vozidlo() As tMotoroveVozidlo
        Get
            Return _vozidlo
        End Get
        Set(ByVal value As tMotoroveVozidlo)
            ' The property name is a string literal here, not NameOf. Renaming the property means
            ' changing this string as well.
            SetPropertyValue("Vozidlo", _vozidlo, value)
        End Set
    End Property

    Private _popis As String
    ''' <summary>
    ''' Size(255) limits the stored description to 255 characters.
    ''' </summary>
    <Size(255)>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional operator returns Nothing when no vehicle is assigned, instead
            ' of throwing.
            Return Vozidlo?.VozidloNazov
        End Get
    End Property
End Class

Public Class tDmvVyuzitieVozidlaValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' The base Init runs first, and then both rules are registered with this validator as their
    ''' owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDatumOd, Me)
        PridajPravidlo(New ValidaciaDatumDo, Me)
    End Sub

    Public Class ValidaciaDatumDo
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = NameOf(tDmvVyuzitieVozidla.DatumOd)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum od nesmie byť prázdny"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Each run resets the message and sets the severity to Critical, so every failing
            ' branch below reports Critical.
            NastavDefaultChybu()

            Dim vozidlo = CType(BussinessObjekt, tDmvVyuzitieVozidla)

            ' An unassigned Date holds DateTime.MinValue, so that value counts as empty.
            If vozidlo.DatumOd = DateTime.MinValue Then
                Sprava = "Dátum od nesmie byť prázdny"
                Return False
            End If

            ' For a calendar year only the year number is compared: with Rok N, any DatumOd in
            ' year N passes. Otherwise AppRok.ObsahujeDatum decides whether the date lies within
            ' the fiscal year.
            If vozidlo.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                If vozidlo.DatumOd.Year <> vozidlo.AplikaciaDataEcoSun.Rok Then
                    Sprava = $"Dátum od musí byť v roku {vozidlo.AplikaciaDataEcoSun.Rok}"
                    Return False
                End If
            Else
                If Not vozidlo.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(vozidlo.DatumOd) Then
                    Sprava = $"Dátum od musí byť v rozsahu účtovného roka {vozidlo.AplikaciaDataEcoSun.Rok}"
                    Return False
                End If
            End If

            ' Only a strictly later start fails, so a one-day use with DatumOd equal to DatumDo
            ' passes. A set DatumOd with an empty DatumDo (MinValue) fails here.
            If vozidlo.DatumOd > vozidlo.DatumDo Then
                Sprava = "Dátum od musí byť menší ako dátum do"
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaDatumOd
        Inherits ValidacnePravidlo

        Sub New()
            PropertyName = NameOf(tDmvVyuzitieVozidla.DatumDo)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum do nesmie byť prázdny"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim vozidlo = CType(BussinessObjekt, tDmvVyuzitieVozidla)

            ' An unset DatumDo fails immediately, before the year and order checks run.
            If vozidlo.DatumDo = DateTime.MinValue Then
                Sprava = "Dátum do nesmie byť prázdny"
                Return False
            End If

            ' This mirrors the year check on the start date: a year-number comparison for a
            ' calendar year, and ObsahujeDatum otherwise.
            If vozidlo.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                If vozidlo.DatumDo.Year <> vozidlo.AplikaciaDataEcoSun.Rok Then
                    Sprava = $"Dátum do musí byť v roku {vozidlo.AplikaciaDataEcoSun.Rok}"
                    Return False
                End If
            Else
                If Not vozidlo.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(vozidlo.DatumDo) Then
                    Sprava = $"Dátum do musí byť v rozsahu účtovného roka {vozidlo.AplikaciaDataEcoSun.Rok}"
                    Return False
                End If
            End If


            ' This rule never checks DatumOd for emptiness. A DatumOd of MinValue is never greater
            ' than DatumDo, so this comparison passes.
            If vozidlo.DatumOd > vozidlo.DatumDo Then
                Sprava = "Dátum do musí byť väčší ako dátum od"
                Return False
            End If

            Return True
        End Function
    End Class
End Class

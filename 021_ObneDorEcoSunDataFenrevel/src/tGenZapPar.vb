' Holds parameters for generation as a persisted XPO object with dates, document type, card, user
' and selection mode, together with the validator that checks it. The constructor registers a
' tGenZapozickyParametreValidator through ValidatorGlobal and hands it to InitValidator, so each
' instance is checked by the two rules added in Init. Setters go through SetPropertyValue so the
' session tracks changes. datumOd and datumDo are plain fields that are not stored and only feed
' the date rule's comparison and message.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.fenrevel),
    TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.desc),
    ZachovatPriCisteni(eZachovat.preNovyUcet),
    NazovTabulkyAttribute("GenZapozickyParametre", "GenZapozickyParametre")>
Public Class tGenZapPar
    Inherits XpoEcoSunRocna


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator receives the session's AplikaciaData; the value returned by
        ' PridajValidator is what InitValidator uses.
        InitValidator(ValidatorGlobal.PridajValidator(New tGenZapozickyParametreValidator(session.AplikaciaData)))
    End Sub

    Private _DatumGenr As Date
    <ShowInGridAttribute(InGrid.yes)>
    Public Property DatumGenr As Date
        Get
            Return _DatumGenr
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumGenr), _DatumGenr, value)
        End Set
    End Property

    Dim _DatumDP As Date
    <ShowInGridAttribute(InGrid.yes)>
    Public Property DatumDP As Date
        Get
            Return _DatumDP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumDP), _DatumDP, value)
        End Set
    End Property

    Dim _DatumV As Date
    <ShowInGridAttribute(InGrid.yes)>
    Public Property DatumV As Date
        Get
            Return _DatumV
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumV), _DatumV, value)
        End Set
    End Property

    ''' <summary>
    ''' Not persisted: they hold the period bounds only in memory, and ValidaciaDatumDoklad compares
    ''' DatumGenr with datumOd and prints both bounds in its message.
    ''' </summary>
    <NonPersistentAttribute()>
    Public datumOd As Date
    <NonPersistentAttribute()>
    Public datumDo As Date

    Dim _typVystDokl As tDokladTyp
    Public Property TypVystDokl As tDokladTyp
        Get
            Return _typVystDokl
        End Get
        Set(ByVal value As tDokladTyp)
            SetPropertyValue(NameOf(TypVystDokl), _typVystDokl, value)
        End Set
    End Property

    Dim _kartaNeskladova As tKartaNeskladova
    Public Property KartaNeskladova As tKartaNeskladova
        Get
            Return _kartaNeskladova
        End Get
        Set(ByVal value As tKartaNeskladova)
            SetPropertyValue(NameOf(KartaNeskladova), _kartaNeskladova, value)
        End Set
    End Property

    Dim _uzivatelPar As ObneDor.Fw.Data.tUzivatel
    Public Property UzivatelPar As ObneDor.Fw.Data.tUzivatel
        Get
            Return _uzivatelPar
        End Get
        Set(ByVal value As ObneDor.Fw.Data.tUzivatel)
            SetPropertyValue(NameOf(UzivatelPar), _uzivatelPar, value)
        End Set
    End Property

    Dim _TypVyberu As eAkoGenerovatZapozicky
    Public Property TypVyberu As eAkoGenerovatZapozicky
        Get
            Return _TypVyberu
        End Get
        Set(ByVal value As eAkoGenerovatZapozicky)
            SetPropertyValue(NameOf(TypVyberu), _TypVyberu, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

Public Class tGenZapozickyParametreValidator
    Inherits ValidatorBase


    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub


    ''' <summary>
    ''' Rules are added in this order, date first and document type second, each as a new instance
    ''' whenever Init runs.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatumDoklad, Me)
        PridajPravidlo(New ValidaciatypDoklad, Me)

    End Sub


    Public Class ValidaciaDatumDoklad
        Inherits ValidacnePravidlo

        Public Sub New()
            propertyName = "DatumGenr"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Generovanie musi mať vyplnený dátum dokladu"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' A Date that was never set equals Nothing, which is Date.MinValue, so an unset DatumGenr
        ''' fails the rule with the default critical message. Only that case returns False; a date
        ''' before datumOd replaces Sprava with a text naming the datumOd to datumDo period, and the
        ''' rule returns True.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets Sprava and TypChyby on every call, so text changed by an earlier call does
            ' not carry over.
            NastavDefaultChybu()

            ' CType throws InvalidCastException if the rule is run on a business object of another
            ' type.
            Dim genparam As tGenZapPar = CType(BussinessObjekt, tGenZapPar)
            If genparam.DatumGenr = Nothing Then
                Return False
            End If

            If genparam.DatumGenr < genparam.datumOd Then
                Sprava = $"Dátum dokladu nesmie byť menší ako obdobie generovania {genparam.datumOd.ToShortDateString} - {genparam.datumDo.ToShortDateString} "
            End If
            Return True
        End Function

    End Class

    Public Class ValidaciatypDoklad
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "TypVystDokl!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Sprava = "Generovanie musi mať vyplnený typ dokladu"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Fails only when no document type is set; any tDokladTyp instance passes.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim genparam As tGenZapPar = CType(BussinessObjekt, tGenZapPar)
            If genparam.TypVystDokl Is Nothing Then
                Return False
            End If
            Return True
        End Function

    End Class

End Class

' Defines the persisted request record, its status and request-type lookups, and the validator
' that checks a request's approval setup. A tZiadanka registers a tZiadankaValidator when
' constructed and copies subject and RTF template from its tZiadankaTyp whenever Typ changes. On
' save it takes the next sequential number, an optional default status and, depending on global
' settings, sends an email notification. The validator walks Typ, then its Definicia, that
' definition's Typ and its steps, and stops at the first gap with a warning. Both notification
' paths reload the configured template in the same way and hand this record to GenerujPosli.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("Žiadanka", "Žiadanky")>
Public Class tZiadanka
    Inherits XpoEcoSun
    Implements iSchvalovanie

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(session As Session)
        MyBase.New(session)
        ' The session is cast to UnitOfWorkEcoSun to reach its AplikaciaData, so constructing with
        ' any other Session type throws InvalidCastException. The validator is registered through
        ' ValidatorGlobal.PridajValidator before InitValidator binds it to this object.
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tZiadankaValidator(CType(session, UnitOfWorkEcoSun).AplikaciaData))
        InitValidator(lValidator)
    End Sub


    ''' <summary>
    ''' Indexed, and filled only on the first save by PriradNoveCislo from the highest existing
    ''' value, so a new request holds 0 until then unless set otherwise.
    ''' </summary>
    <Indexed,
    DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As Integer
        Get
            Return _cislo
        End Get
        Set
            SetPropertyValue("Cislo", _cislo, value)
        End Set
    End Property
    Dim _cislo As Integer

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "Ziadatel", "Žiadateľ")>
    Public Property Ziadatel As tOsoba
        Get
            Return _ziadatel
        End Get
        Set
            SetPropertyValue("Ziadatel", _ziadatel, value)
        End Set
    End Property
    Dim _ziadatel As tOsoba

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "ZiadatelPracPomer", "Zamestnanec")>
    Public Property ZiadatelPracPomer As tPamPracovnyPomer
        Get
            Return _ziadatelPracPomer
        End Get
        Set
            SetPropertyValue("ZiadatelPracPomer", _ziadatelPracPomer, value)
        End Set
    End Property
    Dim _ziadatelPracPomer As tPamPracovnyPomer

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property
    Dim _datum As Date

    Public Property HS As tHS
        Get
            Return _hS
        End Get
        Set
            SetPropertyValue("HS", _hS, value)
        End Set
    End Property
    Dim _hS As tHS

    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Priorita", "Priorita"), ShowInGrid(InGrid.Ano)>
    Public Property Priorita As EnumPriorita
        Get
            Return _Priorita
        End Get
        Set
            SetPropertyValue("Priorita", _Priorita, value)
        End Set
    End Property
    Dim _Priorita As EnumPriorita

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
    Public Property Mnozstvo As Decimal
        Get
            Return _mnozstvo
        End Get
        Set
            SetPropertyValue("Mnozstvo", _mnozstvo, value)
        End Set
    End Property
    Dim _mnozstvo As Decimal

    Public Property MJ As tMJ
        Get
            Return _mJ
        End Get
        Set
            SetPropertyValue("MJ", _mJ, value)
        End Set
    End Property
    Dim _mJ As tMJ

    Public Property Suma As Decimal
        Get
            Return _suma
        End Get
        Set
            SetPropertyValue("Suma", _suma, value)
        End Set
    End Property
    Dim _suma As Decimal

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "DatumOd", "Dátum od")>
    Public Property DatumOd As Date
        Get
            Return _datumOd
        End Get
        Set
            SetPropertyValue("DatumOd", _datumOd, value)
        End Set
    End Property
    Dim _datumOd As Date

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "DatumDo", "Dátum do")>
    Public Property DatumDo As Date
        Get
            Return _datumDo
        End Get
        Set
            SetPropertyValue("DatumDo", _datumDo, value)
        End Set
    End Property
    Dim _datumDo As Date

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "PocetHodin", "Počet hodín")>
    Public Property PocetHodin As Decimal
        Get
            Return _pocetHodin
        End Get
        Set
            SetPropertyValue("PocetHodin", _pocetHodin, value)
        End Set
    End Property
    Dim _pocetHodin As Decimal

    Public Property Typ As tZiadankaTyp
        Get
            Return _typ
        End Get
        Set
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property
    Dim _typ As tZiadankaTyp

    ''' <summary>
    ''' Limited to 100 characters. OnChanged overwrites it with Typ.Nazov whenever a non-empty Typ
    ''' is chosen, and LogString appends it after the applicant's name.
    ''' </summary>
    <Size(100)>
    Public Property Predmet As String
        Get
            Return _predmet
        End Get
        Set
            SetPropertyValue("Predmet", _predmet, value)
        End Set
    End Property
    Dim _predmet As String

    ''' <summary>
    ''' When the Alsario setting is on, OnSaving fills an empty Stav on a new record. On later
    ''' saves, a change of Stav is what lets the state-change notification send a mail.
    ''' </summary>
    Public Property Stav As tZiadankaStav
        Get
            Return _stav
        End Get
        Set
            SetPropertyValue("Stav", _stav, value)
        End Set
    End Property
    Dim _stav As tZiadankaStav

    ''' <summary>
    ''' Size(-1) maps to an unlimited-length column in XPO.
    ''' </summary>
    <Size(-1),
    DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "ZiadostRtf", "Žiadosť RTF"),
    RtfObsah>
    Public Property ZiadostRtf As String
        Get
            Return _ZiadostRtf
        End Get
        Set
            SetPropertyValue("ZiadostRtf", _ZiadostRtf, value)
            ' Each assignment also passes the new RTF to SetRtfText for ZiadostText, so the
            ' plain-text column follows the RTF, including when OnChanged copies a template from
            ' Typ.
            SetRtfText("ZiadostText", Value)
        End Set
    End Property
    Dim _ZiadostRtf As String

    <Size(-1),
    DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "ZiadostText", "Žiadosť text")>
    Public Property ZiadostText As String
        Get
            Return _ziadostText
        End Get
        Set
            SetPropertyValue("ZiadostText", _ziadostText, value)
        End Set
    End Property
    Dim _ziadostText As String

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "Schvalenie", "Schválenie")>
    Public Property Schvalenie As tWfs
        Get
            Return _schvalenie
        End Get
        Set
            SetPropertyValue("Schvalenie", _schvalenie, value)
        End Set
    End Property
    Dim _schvalenie As tWfs

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Without an applicant only Predmet is returned, and that may itself be Nothing.
            If Ziadatel IsNot Nothing Then
                Return Ziadatel.PriezviskoMenoTitul & ", " & Predmet
            End If
            Return Predmet
        End Get
    End Property

    ''' <summary>
    ''' StavSchvalenia and Agenda are the iSchvalovanie members. Agenda is constant, so every
    ''' request belongs to the Žiadanky approval agenda.
    ''' </summary>
    Public Property StavSchvalenia As eWfsStavZaznamu Implements iSchvalovanie.StavSchvalenia
        Get
            Return _StavSchvalenia
        End Get
        Set
            SetPropertyValue("StavSchvalenia", _StavSchvalenia, Value)
        End Set
    End Property
    Dim _StavSchvalenia As eWfsStavZaznamu

    ''' <summary>
    ''' Aggregated makes the attachments part of this request in XPO, so they are deleted together
    ''' with it. The collection is exposed as XPCollectionSun through a cast of GetCollection.
    ''' </summary>
    <Aggregated,
    Association("Ziadanka-Prilohy", GetType(tPriloha)),
    DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "Pro_tZiadanka_Prilohy_Prilohy_Caption", "Prilohy")>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tZiadanka), "EcoSunDataRes", "PrevedeneDoPam", "Prevedené do PAM"),
     ShowInGrid(InGrid.Ano)>
    Public Property PrevedeneDoPam As Boolean
        Get
            Return _prevedeneDoPam
        End Get
        Set
            SetPropertyValue("PrevedeneDoPam", _prevedeneDoPam, value)
        End Set
    End Property
    Dim _prevedeneDoPam As Boolean

    Public ReadOnly Property Agenda As eWfsAgenda Implements iSchvalovanie.Agenda
        Get
            Return eWfsAgenda.Žiadanky
        End Get
    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' When application logic is switched off, only the base notification runs, so a Typ change
        ' then copies nothing.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If

        ' Choosing a type copies its name into Predmet and its RTF template into ZiadostRtf, while
        ' clearing Typ leaves both as they were. EndEdit runs in both cases, and the base
        ' OnChanged for Typ runs only after the copied fields are set.
        If propertyName = "Typ" Then
            If Typ IsNot Nothing Then
                Predmet = Typ.Nazov
                ZiadostRtf = Typ.PredlohaRtf
            End If
            EndEdit()
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    Protected Overrides Sub OnSaving()
        'JE NOVE
        If NovyZaznam Then
            ' Numbering runs before the notification step, so the record handed to the mail
            ' template already carries its new Cislo.
            PriradNoveCislo()

            ' The default status is only assigned when the Alsario setting is on and no status
            ' was chosen. It is looked up by name, compared in lower case to "zadané". If no such
            ' status exists, Stav stays Nothing.
            If Uow.AplikaciaDataEcoSun.SpolocneAppData.Alsario = True Then
                If Stav Is Nothing Then
                    ' If several statuses share that name, FirstOrDefault takes whichever the
                    ' query returns first.
                    Stav = (From s As tZiadankaStav In Uow.Query(Of tZiadankaStav)() Where s.Nazov.ToLower = "zadané").FirstOrDefault
                End If
            End If
        End If

        'notifikacie na email
        If NovyZaznam Then
            'novy zaznam
            If Uow.AplikaciaDataEcoSun.Nastavenia.Global.ZiadankyNotifikaciaNova Then
                ' A new record mails the address list from the global settings, not the applicant.
                ZiadankaNotifikaciaNova()
            End If
        Else
            'editovany zaznam
            If Uow.AplikaciaDataEcoSun.Nastavenia.Global.ZiadankyNotifikaciaZmenaStavu Then
                ' An edited record enters the state-change path on every save. Whether a mail goes
                ' out is decided inside by comparing Stav with its previous value.
                ZiadankaNotifikaciaZmenaStavu()
            End If
        End If

        ' The base save logic runs only after numbering, default status and notification are done.
        MyBase.OnSaving()
    End Sub


#Region "Notifikacie"

    ''' <summary>
    ''' Sends the new-request mail to the semicolon-separated addresses in
    ''' ZiadankyNotifikaciaNovaMaily, keeping only those that VratLenSpravneEmaily returns.
    ''' </summary>
    Private Sub ZiadankaNotifikaciaNova()
        Dim mLstMaily() As String = {}
        Dim mSablona As tSablonaMail = Nothing
        Dim generovanie As GenerovanieMailSablona
        Dim mChyba As String = String.Empty

        If Not AplikaciaDataEcoSun.Nastavenia.Global.ZiadankyNotifikaciaNovaMaily.IsEmpty Then
            mLstMaily = Retazce.VratLenSpravneEmaily(AplikaciaDataEcoSun.Nastavenia.Global.ZiadankyNotifikaciaNovaMaily.Split(";"c))
            ' A non-empty setting that yields no usable address stops here. An empty setting skips
            ' this check and goes on with an empty recipient array.
            If mLstMaily.Count = 0 Then Exit Sub
        End If

        If AplikaciaDataEcoSun.Nastavenia.Global.ZiadankyNotifikaciaNovaSablona IsNot Nothing Then
            ' The configured template is reloaded by Oid in this unit of work, and nothing is sent
            ' if it no longer exists. With no template configured, mSablona stays Nothing and is
            ' passed on as such.
            mSablona = Uow.FindObjectByOid(Of tSablonaMail)(AplikaciaDataEcoSun.Nastavenia.Global.ZiadankyNotifikaciaNovaSablona.Oid, False)
            If mSablona Is Nothing Then Exit Sub 'sablona bola vymazana
        End If

        generovanie = New GenerovanieMailSablona(AplikaciaDataEcoSun)
        generovanie.GenerujPosli(Me, mSablona, mLstMaily.ToList, False, mChyba)
    End Sub

    ''' <summary>
    ''' Mails the applicant when Stav has changed. Recipients come from the first source that yields
    ''' a valid address: the login user's mail, then the applicant's Mail entry, then the entries in
    ''' Maily.
    ''' </summary>
    Private Sub ZiadankaNotifikaciaZmenaStavu()
        Dim mLstMaily() As String = {}
        Dim mSablona As tSablonaMail = Nothing
        Dim generovanie As GenerovanieMailSablona
        Dim mChyba As String = String.Empty

        ' The comparison is by reference, between the current Stav object and what GetOldValue
        ' returns for Stav. An unchanged status, including Nothing to Nothing, sends nothing.
        If DirectCast(GetOldValue("Stav", Nothing), tZiadankaStav) Is Stav Then Exit Sub

        '1.Kontrola, ci existuje email Ziadatela
        If Not String.IsNullOrEmpty(Ziadatel?.LoginUzivatel?.Mail) Then
            If Retazce.EmailJeSpravny(Ziadatel.LoginUzivatel.Mail) Then
                mLstMaily.Add(Ziadatel.LoginUzivatel.Mail)
            End If
        End If

        '2. Kontrola, ci existuje email v osobnom cisleku Ziadatela
        If mLstMaily.Count = 0 Then
            ' Reached only when the login address was missing or invalid.
            If Not String.IsNullOrEmpty(Ziadatel?.Mail?.Cislo) Then
                If Retazce.EmailJeSpravny(Ziadatel.Mail.Cislo) Then
                    mLstMaily.Add(Ziadatel.Mail.Cislo)
                End If
            End If
        End If

        '3. Kontrola, ci existuje aspon jeden email v mailoch
        If mLstMaily.Count = 0 Then
            If Ziadatel?.Maily IsNot Nothing Then
                For Each Mail As tKomunikacneCislo In Ziadatel.Maily
                    ' Unlike the earlier sources, every valid address in Maily is collected, so an
                    ' applicant with two valid entries gets both.
                    If Mail.Cislo.IsNotEmpty AndAlso Retazce.EmailJeSpravny(Mail.Cislo) Then
                        mLstMaily.Add(Mail.Cislo)
                    End If
                Next
            End If
        End If

        ' No applicant, or no valid address in any source, ends here without sending.
        If mLstMaily.Count = 0 Then Exit Sub

        If AplikaciaDataEcoSun.Nastavenia.Global.ZiadankyNotifikaciaZmenaStavuSablona IsNot Nothing Then
            ' Same template reload as for new requests: a deleted template stops the mail, and
            ' with none configured Nothing is passed on.
            mSablona = Uow.FindObjectByOid(Of tSablonaMail)(AplikaciaDataEcoSun.Nastavenia.Global.ZiadankyNotifikaciaZmenaStavuSablona.Oid, False)
            If mSablona Is Nothing Then Exit Sub 'sablona bola vymazana
        End If

        generovanie = New GenerovanieMailSablona(AplikaciaDataEcoSun)
        generovanie.GenerujPosli(Me, mSablona, mLstMaily.ToList, False, mChyba)
    End Sub
#End Region


    Private Sub PriradNoveCislo()
        ' Numbers run across all requests as the highest Cislo plus one. For example, existing 3,
        ' 7 and 12 give 13, and an empty table gives 1. Gaps below the maximum are never reused.
        Dim mExisutjeZiadanka As Boolean = (From z As tZiadanka In Uow.Query(Of tZiadanka)() Select z).Any
        If mExisutjeZiadanka = True Then
            Cislo = (From z As tZiadanka In Uow.Query(Of tZiadanka)() Select z).Max(Function(x) x.Cislo) + 1
        Else
            Cislo = 1
        End If
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' XPO calls AfterConstruction only for newly created objects, so Datum defaults to today's
        ' date for new requests while loaded ones keep their stored value.
        Datum = Today
    End Sub
End Class

''' <summary>
''' Status lookup for requests. OnSaving searches it by Nazov in lower case, so a status named
''' "Zadané" also matches the default-status lookup.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("Typ žiadanky", "Typy žiadanky")>
Public Class tZiadankaStav
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tZiadankaTyp), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property
    Dim _nazov As String

    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class


''' <summary>
''' Request type. Its Nazov and PredlohaRtf are copied into a request when chosen, and its Definicia
''' is what the validator inspects for an approval scheme.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("Typ žiadanky", "Typy žiadanky")>
Public Class tZiadankaTyp
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tZiadankaTyp), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property
    Dim _nazov As String

    <DXDisplayName(GetType(tZiadankaTyp), "EcoSunDataRes", "ZadavatSumu", "Zadávať sumu")>
    Public Property ZadavatSumu As Boolean
        Get
            Return _zadavatSumu
        End Get
        Set
            SetPropertyValue("ZadavatSumu", _zadavatSumu, value)
        End Set
    End Property
    Dim _zadavatSumu As Boolean

    <DXDisplayName(GetType(tZiadankaTyp), "EcoSunDataRes", "ZadavatDatumy od - do", "ZadavatDatumy od - do")>
    Public Property ZadavatDatumyOdDo As Boolean
        Get
            Return _zadavatDatumyOdDo
        End Get
        Set
            SetPropertyValue("ZadavatDatumyOdDo", _zadavatDatumyOdDo, value)
        End Set
    End Property
    Dim _zadavatDatumyOdDo As Boolean

    <DXDisplayName(GetType(tZiadankaTyp), "EcoSunDataRes", "DruhNepritomnosti", "Druh neprítomnosti")>
    Public Property DruhNepritomnosti As enumDruhNepritomnosti
        Get
            Return _druhNepritomnosti
        End Get
        Set
            SetPropertyValue("DruhNepritomnosti", _druhNepritomnosti, value)
        End Set
    End Property
    Dim _druhNepritomnosti As enumDruhNepritomnosti

    <DXDisplayName(GetType(tZiadankaTyp), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tWfsDefinicia
        Get
            Return _definicia
        End Get
        Set
            SetPropertyValue("Definicia", _definicia, value)
        End Set
    End Property
    Dim _definicia As tWfsDefinicia

    <Size(-1),
    DXDisplayName(GetType(tZiadankaTyp), "EcoSunDataRes", "PredlohaRtf", "Predloha RTF"),
    RtfObsah>
    Public Property PredlohaRtf As String
        Get
            Return _Predloha
        End Get
        Set
            SetPropertyValue("PredlohaRtf", _Predloha, value)
            ' As with ZiadostRtf on the request, setting the template also refreshes PredlohaText
            ' through SetRtfText.
            SetRtfText("PredlohaText", Value)
        End Set
    End Property
    Dim _Predloha As String

    <Size(-1),
    DXDisplayName(GetType(tZiadankaTyp), "EcoSunDataRes", "PredlohaText", "Predloha text")>
    Public Property PredlohaText As String
        Get
            Return _predlohaText
        End Get
        Set
            SetPropertyValue("PredlohaText", _predlohaText, value)
        End Set
    End Property
    Dim _predlohaText As String

    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class

''' <summary>
''' Checks that a request's type leads to a usable approval definition. tZiadanka registers an
''' instance in its constructor.
''' </summary>
Public Class tZiadankaValidator
    Inherits ValidatorBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        ' ValidaciaTyp is the only rule added on top of the base rules.
        PridajPravidlo(New ValidaciaTyp, Me)
    End Sub

    Public Class ValidaciaTyp
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Typ!"
        End Sub

        ''' <summary>
        ''' Checks Typ, Typ.Definicia, Definicia.Typ and the step count, in that order. The first
        ''' gap sets Sprava from the resources, marks it as a warning and returns False, so later
        ''' checks are skipped.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' The implicit conversion needs the object to be a tZiadanka, and any other type
            ' throws InvalidCastException.
            Dim mZiadanka As tZiadanka = BussinessObjekt

            If mZiadanka.Typ Is Nothing Then
                Sprava = My.Resources.Pro_tZiadankaValidator_KedNieJeVyplnenyTypZiadankyNebudeMozneSpustitSchvalovanie
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            If mZiadanka.Typ.Definicia Is Nothing Then
                Sprava = My.Resources.Pro_tZiadankaValidator_KedNieJeVyplnenaDefiniciaSchemaSchvalovaniaNaTypeZiadanky
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            If mZiadanka.Typ.Definicia.Typ Is Nothing Then
                Sprava = My.Resources.Pro_tZiadankaValidator_KedZiadankaNemaNaDefiniciiSchemeSchvalovaniaVyplnenyTypPozor
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            ' When Kroky is Nothing, ?. yields Nothing and so does the comparison, which If treats
            ' as False. Only an existing but empty step list fails here.
            If mZiadanka.Typ.Definicia.Kroky?.Count = 0 Then
                Sprava = My.Resources.Pro_tZiadankaValidator_KedZvolenaDefiniciaSchemaSchvalovaniaNaTypeZiadankyNemaZiadne
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            Return True
        End Function
    End Class
End Class

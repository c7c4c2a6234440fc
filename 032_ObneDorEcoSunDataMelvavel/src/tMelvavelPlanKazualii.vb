' Persists a planned event record with a start Termin, an end TerminDo, an all-day flag, a colour,
' and links to a congregation, a place, a person and a responsible user. It also holds
' tMelvavelInfoOsobaValidator, which checks tMelvavelInfoOsoba records. Setters store values
' through SetPropertyValue, which reaches OnChanged. There, edits to Termin and CelyDen keep
' TerminDo consistent: the interval moves with its start, and an all-day entry spans whole days.
' Two shared factories return collections over a given session: records whose Kalendar flag is
' set, and every tUzivatel sorted by LoginMeno. The validator registers its rules in Init, and
' each rule resets its message and severity before it checks.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports System.Drawing

<Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tMelvavelPlanKazualii

    Inherits XpoEcoSun


#Region "Variables"

    ''' <summary>
    ''' Shared, so one Type value serves every instance; NonPersistent keeps XPO from mapping it to
    ''' a column.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

#End Region

#Region "Data Struct"

    ''' <summary>
    ''' The only constructor takes a UnitOfWorkEcoSun, which is passed to the base as the object's
    ''' session.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _farba As System.Drawing.Color
    ''' <summary>
    ''' ColorValueConverter converts the Color to and from its stored form whenever XPO saves or
    ''' loads the record.
    ''' </summary>
    <ValueConverter(GetType(ColorValueConverter)), DXDisplayName(GetType(tUzivatelBase), "EcoSunDataRes", "Farba", "Farba")>
    Public Property Farba As System.Drawing.Color
        Get
            Return Me._farba
        End Get
        Set(value As System.Drawing.Color)
            SetPropertyValue("Farba", Me._farba, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns only records whose Kalendar flag is True. The value True is bound to the ?
    ''' placeholder of the parsed criterion rather than formatted into the string.
    ''' </summary>
    Shared Function GetCalendarCollection(calendarUOW As Session) As XPCollectionSun
        Return New XPCollectionSun(calendarUOW,
                                   GetType(tMelvavelPlanKazualii),
                                   CriteriaOperator.Parse("Kalendar=?", True))
    End Function

    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always returns an empty string, so this type adds no text wherever LogString is
            ' read.
            Dim r As String = ""
            Return r
        End Get
    End Property


    Private _Rok As Integer
    <ShowInGrid(InGrid.B)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer
        Get
            Return _Rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Rok", _Rok, value)
        End Set
    End Property

    Private _typKazualie As EnumTypPlanKazualie
    <ShowInGrid(InGrid.B)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "TypKazualie", "Typ kazuálie")>
    Public Property TypKazualie As EnumTypPlanKazualie
        Get
            Return _typKazualie
        End Get
        Set(value As EnumTypPlanKazualie)
            SetPropertyValue(Of EnumTypPlanKazualie)("TypKazualie", _typKazualie, value)
        End Set
    End Property

    Private _CirkZbor As tCirkevnyZbor
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "CirkZbor", "CirkZbor")>
    Public Property CirkZbor As tCirkevnyZbor
        Get
            Return _CirkZbor
        End Get
        Set(value As tCirkevnyZbor)
            SetPropertyValue(Of tCirkevnyZbor)("CirkZbor", _CirkZbor, value)
        End Set
    End Property

    Private _MiestoKazualie As tObce
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "MiestoKazualie", "Mesto kazualie")>
    Public Property MiestoKazualie As tObce
        Get
            Return _MiestoKazualie
        End Get
        Set(value As tObce)
            SetPropertyValue(Of tObce)("MiestoKazualie", _MiestoKazualie, value)
        End Set
    End Property

    Private _PopisKazualie As String
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "PopisKazualie", "Popis kazualie")>
    Public Property PopisKazualie As String
        Get
            Return _PopisKazualie
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("PopisKazualie", _PopisKazualie, value)
        End Set
    End Property

    Private _typ As Integer

    Private _Zodpovedny As tUzivatel
    <Indexed()> _
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    Public Property Zodpovedny As tUzivatel
        Get
            Return _Zodpovedny
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(Of tUzivatel)("Zodpovedny", _Zodpovedny, value)
        End Set
    End Property

    Private _Osoba As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "Osoba", "Osoba")>
    Public Property Osoba As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Osoba", _Osoba, value)
        End Set
    End Property

    Private _StavSchodzky As Integer
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "StavSchodzky", "StavSchodzky")>
    Public Property StavSchodzky As Integer
        Get
            Return _StavSchodzky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("StavSchodzky", _StavSchodzky, value)
        End Set
    End Property
    ''' <summary>
    ''' Rounds a time down to the previous full or half hour and drops seconds and milliseconds. At
    ''' or above 30, only the minutes past 30 are removed. For 10:47:23.500 the minutes become 17,
    ''' giving 10:30:00.000; for 10:12:05 the minutes stay 12, giving 10:00:00. The date part never
    ''' changes, because at most 29:59.999 is taken off within the same hour.
    ''' </summary>
    Private Shared Function ZaokruhlitCas(ByVal value As Date) As Date
        Dim minutes = value.Minute
        If value.Minute >= 30 Then
            minutes -= 30
        End If
        ' The second and millisecond subtractions use the original value's parts, which the minute
        ' step leaves unchanged.
        Dim d = value.AddMinutes(-minutes)
        d = d.AddSeconds(-value.Second)
        d = d.AddMilliseconds(-value.Millisecond)
        Return d
    End Function

    ''' <summary>
    ''' End of the interval. OnChanged rewrites it whenever Termin changes, so a value set here
    ''' before Termin can be moved afterwards.
    ''' </summary>
    Private _TerminDo As Date
    <ShowInGrid(InGrid.B)>
    <Indexed()>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "TerminDo", "Termín do")>
    Public Property TerminDo As Date
        Get
            Return _TerminDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("TerminDo", _TerminDo, value)
        End Set
    End Property

    Private _Zadanie As String
    <ShowInGrid(InGrid.B)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Zadanie", "Zadanie")>
    Public Property Zadanie As String
        Get
            Return _Zadanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Zadanie", _Zadanie, value)
        End Set
    End Property

    Private _Miesto As String
    ''' <summary>
    ''' Size -1 makes XPO map Miesto to an unlimited-length text column instead of the default
    ''' string length.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Miesto", "Miesto")>
    Public Property Miesto As String
        Get
            Return _Miesto
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Miesto", _Miesto, value)
        End Set
    End Property

    Private _Termin As Date
    <ShowInGrid(InGrid.B)>
    <Indexed()>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Termin", "Termín")>
    Public Property Termin As Date
        Get
            Return _Termin
        End Get
        Set(ByVal value As Date)
            ' Rounding applies only while Termin still holds the default Date, that is on its
            ' first assignment, and never while IsLoading is set, so stored values load unchanged.
            ' Later edits keep the exact time. For example, a first value of 14:40 is stored as
            ' 14:30.
            If Not IsLoading AndAlso _Termin = Nothing Then
                'zaokruhlenie na pol hodiny
                value = ZaokruhlitCas(value)
            End If
            SetPropertyValue(Of Date)("Termin", _Termin, value)
        End Set
    End Property

    Private _Label As Integer
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Label", "Label")>
    Public Property Label As Integer
        Get
            Return _Label
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Label", _Label, value)
        End Set
    End Property

    Private _CelyDen As Boolean
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "CelyDen", "Celý deň")>
    Public Property CelyDen As Boolean
        Get
            Return _CelyDen
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("CelyDen", _CelyDen, value)
        End Set
    End Property

    Private _TypSchodzky As Integer
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "TypSchodzky", "Typ schodzky")>
    Public Property TypSchodzky As Integer
        Get
            Return _TypSchodzky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("TypSchodzky", _TypSchodzky, value)
        End Set
    End Property

    Shared Function GetResourcesCollection(calendarUOW As Session) As XPCollectionSun
        Return New XPCollectionSun(calendarUOW,
                                   GetType(ObneDor.Fw.Data.tUzivatel),
                                   Nothing,
                                   New SortProperty("LoginMeno", Global.DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    ''' <summary>
    ''' This is the flag matched by GetCalendarCollection; only records with True appear in that
    ''' collection.
    ''' </summary>
    Private _kalendar As Boolean
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Kalendar", "Kalendar")>
    Public Property Kalendar As Boolean
        Get
            Return _kalendar
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Kalendar", _kalendar, value)
        End Set
    End Property


    ''' <summary>
    ''' Runs after each persistent property change. Unless AplikacnaLogikaVypnuta is set, it keeps
    ''' TerminDo in step with Termin and CelyDen, then always passes the change on to the base
    ''' implementation.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        If Not AplikacnaLogikaVypnuta Then
            If propertyName = "Termin" Then
                'Ak sa niekde pouziva defaultne hodnotu, tak vynulovat aj koncovy datum
                If TerminDo = Nothing Then
                    If newValue <> Date.MinValue Then TerminDo = CDate(newValue).AddMinutes(30)
                Else
                    ' The duration is measured from the previous start, or from the new start when
                    ' there was none. For example, old Termin 10:00, TerminDo 11:30 and new Termin
                    ' 14:00 give a duration of 1:30 and TerminDo 15:30. With no previous start,
                    ' the duration is TerminDo minus the new start, so TerminDo stays where it
                    ' was.
                    Dim v = IIf(CDate(oldValue) = Nothing, newValue, oldValue)
                    Dim duration = TerminDo - CDate(v)
                    TerminDo = Termin.Add(duration)
                    ' Clearing the start also clears the end, overriding the shifted value
                    ' computed just above.
                    If Termin = Nothing Then TerminDo = Nothing
                End If
                EndEdit()
            End If
            If propertyName = "CelyDen" Then
                If CelyDen Then
                    ' Switching to all-day moves both ends to midnight. Setting Termin re-enters
                    ' OnChanged for Termin, which first shifts TerminDo by the same amount before
                    ' the next line truncates it. For example, 10:00–11:00 becomes 00:00–01:00,
                    ' then 00:00–00:00.
                    Termin = Termin.Date + New TimeSpan(0, 0, 0)
                    TerminDo = TerminDo.Date + New TimeSpan(0, 0, 0)
                    ' An all-day entry must span at least one day, so equal ends after truncation
                    ' become a one-day span. Clearing CelyDen leaves both times as they are.
                    If Termin = TerminDo Then
                        TerminDo = TerminDo.AddDays(1)
                    End If
                End If
            End If
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' For tMelvavelKazualia, tMelvavelKrst and tMelvavelKonfirmacia objects, the member is cleared here and
    ''' their reference check is switched off before the base handling. Any other type goes
    ''' straight to the base.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelKazualia Or TypeOf theObject Is tMelvavelKrst Or TypeOf theObject Is tMelvavelKonfirmacia Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' Aggregated makes the linked tMelvavelKazualia records part of this one, so XPO deletes them
    ''' together with it. The association name must match the one declared on tMelvavelKazualia.
    ''' </summary>
    <Association("PlanKazualia-Kazualia", GetType(tMelvavelKazualia)), Aggregated()>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Kazualia", "Kazualia")>
    Public ReadOnly Property Kazualie As XPCollectionSun
        Get
            Return CType(GetCollection("Kazualie"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Attachments are aggregated the same way, under the association name PlanKazualia-Prilohy.
    ''' </summary>
    <Association("PlanKazualia-Prilohy", GetType(tMelvavelPriloha)), Aggregated()>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Prilohy", "Prílohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

#End Region

End Class

''' <summary>
''' Validation for tMelvavelInfoOsoba records, where every rule reports only a warning. Each rule
''' converts the validated object to tMelvavelInfoOsoba, so the object must be of that type.
''' </summary>
Public Class tMelvavelInfoOsobaValidator
    Inherits ValidatorBase
    ''' <summary>
    ''' After the base initialization, registers five rules in this order, each bound to this
    ''' validator.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaPohlavie, Me)
        PridajPravidlo(New ValidaciaMeno, Me)
        PridajPravidlo(New ValidaciaPriezvisko, Me)
        PridajPravidlo(New ValidaciaDatumNarodenia, Me)
        PridajPravidlo(New ValidaciaMestoNarodenia, Me)
    End Sub

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Fails when MiestoNarodenia is Nothing; any set reference passes.
    ''' </summary>
    Class ValidaciaMestoNarodenia
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "MiestoNarodenia!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Mesto narodenia by namlo byť prázdne"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' Each Validacia calls NastavDefaultChybu first, so Sprava and TypChyby start from
            ' this rule's defaults. The Meno and Priezvisko rules lower TypChyby to None on
            ' success; without this reset, a later failure would carry that lowered severity.
            NastavDefaultChybu()
            Dim lInfoOsoba As tMelvavelInfoOsoba = BussinessObjekt
            If lInfoOsoba.MiestoNarodenia Is Nothing Then
                Return False
            End If
            Return True
        End Function
    End Class
    ''' <summary>
    ''' Fails when CirkZbor is Nothing, reporting a warning like the other rules.
    ''' </summary>
    Class ValidaciaCirkevnyZbor
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "CirkZbor!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Cirkevný zbor nesmie byť prázdny"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lInfoOsoba As tMelvavelInfoOsoba = BussinessObjekt
            If lInfoOsoba.CirkZbor Is Nothing Then
                Return False
            End If
            Return True
        End Function
    End Class

    Class ValidaciaMeno
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Meno"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Meno alebo priezvisko nesmie byt prázdne"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lInfoOsoba As tMelvavelInfoOsoba = BussinessObjekt
            ' Fails only when both Meno and Priezvisko are null or empty, so either one alone
            ' satisfies it. On success the severity drops to None instead of staying at Warning.
            If String.IsNullOrEmpty(lInfoOsoba.Meno) And String.IsNullOrEmpty(lInfoOsoba.Priezvisko) Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            End If
            Return True
        End Function
    End Class
    Class ValidaciaDatumNarodenia
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "DatumNarodenia"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum narodenia musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lInfoOsoba As tMelvavelInfoOsoba = BussinessObjekt
            ' A DatumNarodenia equal to the default Date counts as not entered.
            If lInfoOsoba.DatumNarodenia = Nothing Then
                Return False
            End If
            Return True
        End Function
    End Class

    Class ValidaciaPriezvisko
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Priezvisko"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Meno alebo priezvisko nesmie byt prázdne"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lInfoOsoba As tMelvavelInfoOsoba = BussinessObjekt
            ' Same condition as ValidaciaMeno, reported against Priezvisko, so both fields give
            ' the same result.
            If String.IsNullOrEmpty(lInfoOsoba.Meno) And String.IsNullOrEmpty(lInfoOsoba.Priezvisko) Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            End If
            Return True

        End Function
    End Class
    Class ValidaciaPohlavie
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Pohlavie"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pohlavie osoby musi byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lInfoOsoba As tMelvavelInfoOsoba = BussinessObjekt
            ' Only the values 1 and 2 are accepted; 0 or any other number fails. The empty Then
            ' branch lets accepted values fall through to Return True.
            If lInfoOsoba.Pohlavie = 1 Or lInfoOsoba.Pohlavie = 2 Then

            Else
                Return False
            End If
            Return True
        End Function
    End Class

End Class

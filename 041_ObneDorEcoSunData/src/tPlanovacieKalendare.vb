' Defines the persistent planning calendar and its aggregated day records (tPlanovaciKalendarDni),
' plus routines that fill and clear those records for the year held in Uow.AplikaciaData.ROT.
' GenerovaniePracovnychSmienKalendara is the entry point. It first tops up the holiday table. It
' then creates shifts, either a morning shift on each weekday for a basic calendar or a copy of
' the last 28 days of the previous year. Finally it adds a free-day record for each holiday. The
' month statistics take the month from ROT.Obdobie and work by re-setting Dni.Filter, so they
' leave the shared Dni collection filtered. Some routines commit the unit of work themselves and
' others leave that to the caller.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata.Helpers
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Plánovací),
 NazovTabulky("Plán.kalendár", "Plán. kalendáre"),
 Aplikacia(eAplikaciaTyp.Kalendar)>
Public Class tPlanovacieKalendare
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Every construction creates a new tPlanovacieKalendareValidator, registers it through
    ''' ValidatorGlobal.PridajValidator and hands the returned value to InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tPlanovacieKalendareValidator))
    End Sub
    <[ShowInGrid]>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "PopisKalendara", "Popis kalendára")>
    Public Property PopisKalendara As String
    <[ShowInGrid]>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "Zakladny", "Označenie kalendára")>
    Public Property Zakladny As Boolean
    <[ShowInGrid]>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "RefSmenaOd", "Referenčná zmena Od")>
    Public Property RefSmenaOd As Date
    <Persistent>
    <[ShowInGrid]>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "RefSmenaDo", "Referenčná zmena Do")>
    Public Property RefSmenaDo As Date
    <[ShowInGrid]>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "PocetDniCyklu", "Počet dní cyklu")>
    Public Property PocetDniCyklu As Integer
    <[ShowInGrid]>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "NepretrzitaPrevadzka", "Nepretržitá prevádzka")>
    Public Property NepretrzitaPrevadzka As Boolean
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "Vygenerovane", "Vygenerované")>
    Public Property Vygenerovane As Boolean
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ImportFox", "ImportFox")>
    Public Property ImportFox As String
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ZaciatokRanna", "Začiatok ranná sm.")>
    Public Property ZaciatokRanna As Date
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ZaciatokPoobedna", "Začiatok poobedná sm.")>
    Public Property ZaciatokPoobedna As Date
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ZaciatokNocna", "Začiatok nočná sm.")>
    Public Property ZaciatokNocna As Date
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ZaciatokDenna", "Začiatok denná sm.")>
    Public Property ZaciatokDenna As Date
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ZaciatokPrestRanna", "Začiatok prestávky ranná sm.")>
    Public Property ZaciatokPrestRanna As Date
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ZaciatokPrestPoobedna", "Začiatok prestavky poobedná sm.")>
    Public Property ZaciatokPrestPoobedna As Date
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ZaciatokPrestNocna", "Začiatok prestavky nočná sm.")>
    Public Property ZaciatokPrestNocna As Date
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "ZaciatokPrestDenna", "Začiatok prestavky denná sm.")>
    Public Property ZaciatokPrestDenna As Date


    ''' <summary>
    ''' Aggregated makes the day records owned by the calendar, so XPO deletes them together with
    ''' it; the other end of the association is tPlanovaciKalendarDni.Kalendare.
    ''' </summary>
    <Association("PlanovacieKalendare-PlanovaciKalendarDni", GetType(tPlanovaciKalendarDni)), Aggregated()>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "Dni", "Dni")>
    Public Overridable ReadOnly Property Dni As XPCollectionSun
        Get
            Return GetCollection("Dni")
        End Get
    End Property

    ''' <summary>
    ''' Counts holidays of the current month that fall on a date holding a day record whose shift
    ''' type is above Volno.
    ''' </summary>
    Public ReadOnly Property SviatkyPracDni() As Integer
        Get
            ' Year and month come from ROT, so Obdobie must be 1–12 or the Date constructor
            ' throws.
            Dim fromDate As New Date(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)
            Dim toDate As Date = fromDate.AddMonths(1).AddDays(-1)

            ' Holidays are selected by their stored month and year fields, not by DatumSviatku.
            Dim sviatky As New XPCollectionSun(Of tSviatok)(Session, CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "ObdobieMesiac", "ObdobieRok"), Uow.AplikaciaData.ROT.Obdobie, CInt(Uow.AplikaciaData.ROT.AppRok.Rok)))
            Dim ret As Integer = 0
            If sviatky.Count > 0 Then
                Dim dniKalendare As tPlanovaciKalendarDni = Nothing
                For Each sviatok In sviatky
                    ' The criteria have no Kalendare condition, so a matching day record of any
                    ' calendar counts; one match per holiday adds 1.
                    dniKalendare = Session.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse(String.Format("{0}=? And {1}>?", "OdDatum", "DruhSmeny"), sviatok.DatumSviatku, enumDruhSmeny.Volno))
                    If Not dniKalendare Is Nothing Then
                        ret += 1
                    End If
                Next
            End If

            Return ret
        End Get
    End Property

    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "PocetPracDni", "Počet prac. dní")>
    <[ShowInGrid]>
    Public ReadOnly Property PocetPracDni As Integer
        Get
            ' First pass: day records of this calendar in [first of month, first of next month)
            ' whose shift is not Volno.
            Dni.Filter = CriteriaOperator.Parse(String.Format("{0}>=? And {1}<? And {2}<>?",
                                                    "OdDatum", "OdDatum", "DruhSmeny"),
                                                    New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1),
                                                    New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1),
                                                    enumDruhSmeny.Volno)
            Dim finish = Dni.Count

            ' Second pass re-filters the same collection to the month's Volno records; the filter
            ' stays set after the getter returns.
            Dni.Filter = CriteriaOperator.Parse(String.Format("{0}>=? And {1}<? And {2}=?",
                                                    "OdDatum", "OdDatum", "DruhSmeny"),
                                                    New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1),
                                                    New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1),
                                                    enumDruhSmeny.Volno)
            Dim pocet = 0
            Dim dniKalendare As tPlanovaciKalendarDni = Nothing
            If Dni.Count > 0 Then
                For Each dk As tPlanovaciKalendarDni In Dni
                    ' A free day is subtracted only if this calendar also has a non-Volno record
                    ' on exactly the same OdDatum. This happens when holiday records are added
                    ' next to generated shifts.
                    dniKalendare = Uow.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse(String.Format("{0}=? And {1}<>? And {2}=?", "OdDatum", "DruhSmeny", "Kalendare"), dk.OdDatum, enumDruhSmeny.Volno, Oid))
                    If Not dniKalendare Is Nothing Then
                        pocet += 1
                    End If
                Next
            End If
            ' Example: 22 shift records in the month, 2 holidays each sharing a date with a shift
            ' record, gives 22 − 2 = 20.
            Return finish - pocet
        End Get
    End Property

    <[ShowInGrid]>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "PocetPracHodin", "Plánovaný počet hodín")>
    Public ReadOnly Property PocetPracHodin As Decimal
        Get
            ' Daily hours are the weekly load divided by 5. For example, 40 / 5 = 8, and 20
            ' working days then give 160 hours.
            Dim hodDenne = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalPam.TyzdenPracUvazok / 5
            Return PocetPracDni * hodDenne
        End Get
    End Property

    <[ShowInGrid]>
    <DXDisplayName(GetType(tPlanovacieKalendare), "EcoSunDataRes", "PocetSviatkov", "Počet sviatkov")>
    Public ReadOnly Property PocetSviatkov As Integer
        Get
            ' Selects the month's Volno records whose TypSviatku differs from Nothing, and leaves
            ' Dni filtered this way.
            Dni.Filter = CriteriaOperator.Parse(String.Format("{0}>=? And {1}<? And {2}=? And {3}<>?", "OdDatum", "OdDatum",
                                                                "DruhSmeny", "TypSviatku"),
                                                                New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1),
                                                                New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1),
                                                                enumDruhSmeny.Volno,
                                                                Nothing)

            Dim pocet = 0
            Dim dniKalendare As tPlanovaciKalendarDni = Nothing
            If Dni.Count > 0 Then
                For Each dk As tPlanovaciKalendarDni In Dni
                    ' Unlike PocetPracDni, this lookup has no Kalendare condition, so a working
                    ' record of any calendar on that date makes the holiday count.
                    dniKalendare = Uow.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse(String.Format("{0}=? And {1}<>?", "OdDatum", "DruhSmeny"), dk.OdDatum, enumDruhSmeny.Volno))
                    If Not dniKalendare Is Nothing Then
                        pocet += 1
                    End If
                Next
            End If
            Return pocet
        End Get
    End Property


    ''' <summary>
    ''' The calendar description is what the base class gets as this object's log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return PopisKalendara
        End Get
    End Property


#Region "Fields"
    ''' <summary>
    ''' Created lazily on first access, then reused for the life of the process.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Exposes only some properties as OperandProperty values for building criteria in code instead
    ''' of string names.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Dni() As OperandProperty
            Get
                ' GetNestedName prefixes the name with the path given to the constructor, so the
                ' same class works for a property reached through a reference.
                Return New OperandProperty(GetNestedName("Dni"))
            End Get
        End Property
        Public ReadOnly Property PopisKalendara() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PopisKalendara"))
            End Get
        End Property
        Public ReadOnly Property RefSmenaOd() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("RefSmenaOd"))
            End Get
        End Property
        Public ReadOnly Property RefSmenaDo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("RefSmenaDo"))
            End Get
        End Property
        Public ReadOnly Property NepretrzitaPrevadzka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("NepretrzitaPrevadzka"))
            End Get
        End Property
        Public ReadOnly Property Vygenerovane() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Vygenerovane"))
            End Get
        End Property
        Public ReadOnly Property ImportFox() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ImportFox"))
            End Get
        End Property
    End Class

    Private Shared _Fields As FieldsClass

#End Region

    ''' <summary>
    ''' Shared and independent of any calendar: returns every tUzivatel in the given session,
    ''' ordered by LoginMeno ascending.
    ''' </summary>
    Public Overloads Shared Function GetResourcesCollection(plancalUOW As Session) As XPCollectionSun
        '--- nacitanie zoznamu uzivatelov zo systemu
        Dim collection = New XPCollectionSun(plancalUOW, GetType(tUzivatel), Nothing, New SortProperty("LoginMeno", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Return collection
    End Function

    Public Sub VygenerujSviatky()
        ' Years outside 1–9999 make these constructors throw before the guard below; the guard
        ' only stops years 1–1899.
        Dim d1 As New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), 12, 31)
        Dim d2 = New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), 1, 1)
        If d2.Year < 1900 Or d1.Year < 1900 Then
            Exit Sub
        End If
        ' between is inclusive, so both Jan 1 and Dec 31 of the year are taken.
        Dim sviatky As New XPCollectionSun(Uow, GetType(tSviatok), CriteriaOperator.Parse("DatumSviatku between (?, ?)", d2, d1))
        Dim dks2 As tPlanovaciKalendarDni
        For Each sv2 As tSviatok In sviatky
            If sv2.DatumSviatku.Year < 1900 Then
                Continue For
            End If
            ' A holiday counts as already present when a day record has the same date (time
            ' ignored by GetDate) and the same holiday type.
            Dim dk = Me.Dni.NajdiObjekt(CriteriaOperator.Parse("GetDate(OdDatum) = ? And TypSviatku = ?", sv2.DatumSviatku, sv2.TypSviatku))
            If dk Is Nothing Then
                ' Constructing the object in Uow is enough to queue it; setting Kalendare adds it
                ' to Dni. Nothing is committed here.
                dks2 = New tPlanovaciKalendarDni(Uow) With {
                    .Kalendare = Me,
                    .OdDatum = sv2.DatumSviatku,
                    .PopisSviatku = sv2.PopisSviatku,
                    .TypSviatku = sv2.TypSviatku,
                    .CelyDen = True.ToString,
                    .DruhSmeny = enumDruhSmeny.Volno,
                    .PocetHodin = 0,
                    .Label = 1
                }
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reverses VygenerujSviatky for the year and commits. Only holiday records matching an entry
    ''' still in the holiday table are removed.
    ''' </summary>
    Public Sub VymazatSviatky()
        Dim d1 As New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), 12, 31)
        Dim d2 = New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), 1, 1)
        If d2.Year < 1900 Or d1.Year < 1900 Then
            Exit Sub
        End If
        Dim sviatky As New XPCollectionSun(Uow, GetType(tSviatok), CriteriaOperator.Parse("DatumSviatku between (?, ?)", d2, d1))
        Dim dks2 As tPlanovaciKalendarDni
        For Each sv2 As tSviatok In sviatky
            If sv2.DatumSviatku.Year < 1900 Then
                Continue For
            End If
            ' Uses the same date-and-type key as VygenerujSviatky, so it deletes exactly the
            ' records that routine would create.
            dks2 = Me.Dni.NajdiObjekt(CriteriaOperator.Parse("GetDate(OdDatum) = ? And TypSviatku = ?", sv2.DatumSviatku, sv2.TypSviatku))
            If Not dks2 Is Nothing Then
                dks2.Delete()
            End If
        Next
        ' Commits the whole unit of work, including any other pending changes in Uow.
        Uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Vymaze pracovne zmeny kalendara v aktualnom roku a ulozi zmeny.
    ''' </summary>
    Public Sub VymazatPracovneZmeny()
        ' The selection has no shift-type condition, so holiday records of the year are deleted
        ' together with the shifts. The <= Dec 31 bound only reaches Dec 31 at midnight.
        Dim d1 As New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), 12, 31)
        Dim d2 = New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), 1, 1)
        If d2.Year < 1900 Or d1.Year < 1900 Then
            Exit Sub
        End If
        ''' 1. najdi vsetky
        Dim dk As New XPCollectionSun(Of tPlanovaciKalendarDni)(Uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", "Kalendare", "OdDatum", "OdDatum"), Oid, d2, d1))
        ''' 2. vymaz
        Uow.Delete(dk)
        ''' 3. uloz
        Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Pre aktualny rok vygeneruje pracovne smeny kalendara.
    ''' </summary>
    Public Sub GenerovaniePracovnychSmienKalendara()
        ''' 1. Najskor si skontrolujem cely rok ak tam ja sviatky potom ich doplni
        DatoveFunkcieEcosun.DoplnSviatky(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), Uow.AplikaciaData)

        ' The basic branch and VygenerujSviatky do not commit, so for a basic calendar the caller
        ' must commit Uow. The other branch commits itself.
        If Zakladny Then
            ''' 2. Za vyuzitia sviatkov v tabulke vytvori pracovne smeny podla smeny zadanej pri kalendary
            VygenerujPracovneSmenyZakladny()
        Else
            VygenerujPracovneSmenyOkremZakladneho()
        End If

        ''' 3. Vygeneruje sviatky zo sviatky tabulky
        VygenerujSviatky()
    End Sub


    ''' <summary>
    ''' Adds a full-day morning shift with 0 hours and Label 0 on each Monday–Friday of the year
    ''' that has no day record yet.
    ''' </summary>
    Private Sub VygenerujPracovneSmenyZakladny()
        Dim fromDate = New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), 1, 1)
        Dim toDate = New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger(), 12, 31)

        Dim pracDni As tPlanovaciKalendarDni = Nothing
        ' Day count from OLE date difference plus one, e.g. 366 for a leap year.
        Dim pocetDni As Integer = CInt(toDate.ToOADate() - fromDate.ToOADate() + 1)
        ' The bound is inclusive, so the last pass reaches Jan 1 of the next year; the year check
        ' below drops it.
        For i = 0 To pocetDni
            Dim akDatum = fromDate.AddDays(i)
            If akDatum.DayOfWeek = System.DayOfWeek.Saturday Or akDatum.DayOfWeek = System.DayOfWeek.Sunday Then
                Continue For
            End If

            ' The match is on the exact OdDatum, so a date that already has any record, holiday
            ' included, gets no shift.
            If Dni.NajdiObjekt(CriteriaOperator.Parse("OdDatum = ?", akDatum)) Is Nothing Then
                If akDatum.Year = toDate.Year Then
                    pracDni = New tPlanovaciKalendarDni(Uow) With {
                                                    .Kalendare = Me,
                                                    .OdDatum = akDatum,
                                                    .DoDatum = akDatum,
                                                    .CelyDen = True.ToString,
                                                    .DruhSmeny = enumDruhSmeny.Ranná_smena,
                                                    .PocetHodin = 0,
                                                    .Label = 0
                                                     }
                End If
            End If
        Next
        ' Only the flag is set here; saving is left to the caller.
        Vygenerovane = True
    End Sub

    ''' <summary>
    ''' Repeats the last four weeks of the previous year across the current year and then commits.
    ''' </summary>
    Private Sub VygenerujPracovneSmenyOkremZakladneho()
        Dim vrok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
        ' The template is taken from the year before the working year.
        Dim vlastnyRok = vrok - 1


        ' Returns without changes for a basic calendar.
        If Zakladny Then Exit Sub


        ' Dec 4–Dec 31 is exactly 28 days; holiday records are excluded so only shifts are copied.
        Dim dni1 = New XPCollectionSun(Of tPlanovaciKalendarDni)(Uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=? And ISNULL({3})",
                                                                                             "Kalendare", "OdDatum", "OdDatum", "TypSviatku"),
                                                                                             Oid,
                                                                                             New Date(vlastnyRok, 12, 4),
                                                                                             New Date(vlastnyRok, 12, 31)), New SortProperty("OdDatum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim fromDate = New Date(vlastnyRok, 1, 1)
        Dim toDate = New Date(vlastnyRok, 12, 31)

        ''Take a look to the filter defined here - uses of two variables
        Dim filterCriteria As CriteriaOperator = CriteriaOperator.FromLambda(Of tPlanovaciKalendarDni)(Function(x) x.Kalendare.Oid = Oid And x.OdDatum >= fromDate And x.OdDatum <= toDate And String.IsNullOrEmpty(x.TypSviatku) <> True)
        Dim nextR As Date
        ' Without a template nothing is generated and nothing is committed.
        If dni1.Count = 0 Then Exit Sub
        ' 14 × 28 = 392 days covers the whole year, and 28 being a multiple of 7 keeps each copy
        ' on the template's weekday.
        For dk = 1 To 14
            For Each dk1 In dni1
                ' Vytvori nove zaznamy
                nextR = dk1.OdDatum.AddDays(28 * dk)
                ' Example for 2025: with dk = 1, Dec 4 2024 maps to Jan 1 2025; with dk = 14, Dec
                ' 4 2024 maps to Dec 31 2025. Later template days land in 2026 and are skipped.
                If nextR.Year = vrok Then ' Okompletizuj dni1
                    ' An existing non-holiday record on that exact date blocks the copy, so reruns
                    ' do not duplicate shifts.
                    If Dni.NajdiObjekt(CriteriaOperator.Parse("OdDatum = ? And TypSviatku=?", nextR, Nothing)) Is Nothing Then
                        If nextR.Year = vrok Then
                            ' All fields are copied from the template, and DoDatum is shifted by
                            ' the same offset as OdDatum.
                            Dim pd = New tPlanovaciKalendarDni(Uow) With {
                                    .OdDatum = nextR,
                                    .DoDatum = dk1.DoDatum.AddDays(28 * dk),
                                    .Kalendare = dk1.Kalendare,
                                    .CelyDen = dk1.CelyDen,
                                    .DruhSmeny = dk1.DruhSmeny,
                                    .PocetHodin = dk1.PocetHodin,
                                    .PopisSviatku = dk1.PopisSviatku,
                                    .TypSviatku = dk1.TypSviatku,
                                    .Label = dk1.Label}
                        End If

                    End If
                End If
            Next
        Next
        Dim dni2 = New XPCollectionSun(Of tPlanovaciKalendarDni)(Uow, filterCriteria, New SortProperty("OdDatum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        If dni2.Count > 0 Then
            ' Current-year holidays are added here only when the calendar had holiday records in
            ' the previous year. The entry routine still calls VygenerujSviatky again afterwards.
            VygenerujSviatky()
        End If

        ' Saves the copied shifts and any added holidays in one commit.
        Uow.CommitChanges()

    End Sub

End Class

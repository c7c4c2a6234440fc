' Defines the persistent XPO classes for attendance: tDochadzka holds single timestamped entries
' per worker, tDochadzkaPrerusenie is the catalog each entry points to, tDochadzkaSumar holds
' per-day hour totals, and tDochadzkaMesiac holds a worker's monthly fund with derived remaining
' and extra hours. Summaries are not linked to entries by associations; they are found by criteria
' on the worker plus the date part or the month number. Each tDochadzka constructor registers a
' tDochadzkaValidator, whose rules check that Prerusenie is filled, that Druh alternates with the
' previous entry of the same worker on the same day, and that the entry's year matches the
' application's selected year. The validator reads Predchadzajuca, so the order of entries within
' a day is decided by Datum alone.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Namespace Global.ObneDor.EcoSun.Data

''' <summary>
''' One attendance entry: the full date and time sits in Datum, and Cas, DatumBezCasu and Mesiac are
''' PersistentAlias expressions over it, so they can also be used in XPO criteria and sorting.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)> <Aplikacia(eAplikaciaTyp.SelneRix)> <NazovTabulky("Dochádzka", "Dochádzka")>
Public Class tDochadzka : Inherits XpoSelneRixRocna

        ''' <summary>
        ''' NonPersistent keeps these shared Type holders out of the database schema; being Shared,
        ''' one value serves every instance of the class.
        ''' </summary>
        <NonPersistent>
        Public Shared EditForm As Type
        <NonPersistent>
        Public Shared GridForm As Type

        ''' <summary>
        ''' In-memory flag only, starting as False on every new or loaded instance because it is
        ''' NonPersistent.
        ''' </summary>
        <NonPersistent>
        Public spracovane As Boolean = False

        Private _datum As DateTime
        ''' <summary>
        ''' Indexed because Predchadzajuca and both Sumare getters filter by this value; OnSaving
        ''' strips the seconds before it is stored.
        ''' </summary>
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Datum", "Dátum")>
        <Indexed()>
        Public Property Datum() As DateTime
                Get
                        Return _datum
                End Get
                Set(ByVal Value As DateTime)
                        SetPropertyValue(Of DateTime)("Datum", _datum, Value)
                End Set
        End Property


        ''' <summary>
        ''' Required by ValidaciaTyp, which also compares this reference with the previous entry's
        ''' Prerusenie by object identity.
        ''' </summary>
        Private _prerusenie As tDochadzkaPrerusenie
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Prerusenie", "Prerušenie")>
        Public Property Prerusenie As tDochadzkaPrerusenie
                Get
                        Return _prerusenie
                End Get
                Set(value As tDochadzkaPrerusenie)
                        SetPropertyValue(Of tDochadzkaPrerusenie)("Prerusenie", _prerusenie, value)
                End Set
        End Property

        ''' <summary>
        ''' Indexed; ValidaciaTyp rejects an entry whose Druh equals the Druh of the previous entry
        ''' on the same day.
        ''' </summary>
        Private _druh As eDochadzkaDruh
        <Indexed()>
        Public Property Druh As eDochadzkaDruh
                Get
                        Return _druh
                End Get
                Set(value As eDochadzkaDruh)
                        SetPropertyValue(Of eDochadzkaDruh)("Druh", _druh, value)
                End Set
        End Property

        ''' <summary>
        ''' Zero-pads hour and minute and ignores seconds, e.g. a Datum at 7:05:30 gives "07:05".
        ''' </summary>
        <PersistentAlias("PadLeft(ToStr(GetHour(Datum)),2,'0')+':'+PadLeft(ToStr(GetMinute(Datum)),2,'0')")>
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Cas", "Čas")>
        Public ReadOnly Property Cas() As String
                Get
                        ' EvaluateAlias computes the PersistentAlias expression above against this
                        ' object in memory, so the value is current even before saving.
                        Return EvaluateAlias("Cas")
                End Get
        End Property

        ''' <summary>
        ''' Date part only, with the time set to 00:00, so entries of one day share the same value.
        ''' </summary>
        <PersistentAlias("GetDate(Datum)")>
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "DatumBezCasu", "Dátum bez času")>
        Public ReadOnly Property DatumBezCasu() As Date
                Get
                        Return EvaluateAlias("DatumBezCasu")
                End Get
        End Property


        Private _Pracovnik As tOsoba
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Pracovnik", "Pracovník")>
        Public Property Pracovnik() As tOsoba
                Get
                        Return _Pracovnik
                End Get
                Set(ByVal Value As tOsoba)
                        SetPropertyValue(Of tOsoba)("Pracovnik", _Pracovnik, Value)
                End Set
        End Property

        Private _servisnaSprava As String
        <Size(SizeAttribute.Unlimited)>
        <ShowInGrid(InGrid.Default Or InGrid.EditPriradenych)>
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "ServisnaSprava", "Servisná správa")>
        Public Property ServisnaSprava As String
                Get
                        Return _servisnaSprava
                End Get
                Set(value As String)
                        SetPropertyValue(Of String)("ServisnaSprava", _servisnaSprava, value)
                End Set
        End Property


        ''' <summary>
        ''' Month number 1–12 only, without the year, so equal values can come from different years.
        ''' </summary>
        <PersistentAlias("GetMonth(Datum)")>
        Public ReadOnly Property Mesiac As Integer
                Get
                        Return EvaluateAlias("Mesiac")
                End Get
        End Property

        ''' <summary>
        ''' With a null Pracovnik or Prerusenie the ?. yields Nothing, which concatenates as empty
        ''' text and leaves only the separating spaces.
        ''' </summary>
        Overrides ReadOnly Property LogString() As String
                Get
                        Return Pracovnik?.CeleMeno & " " & Prerusenie?.Nazov & " " & Druh.ToString.ToLower
                End Get
        End Property

        ''' <summary>
        ''' The base handler runs first; when application logic is switched off the method leaves,
        ''' and after that check it does nothing more.
        ''' </summary>
        Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
                MyBase.OnChanged(propertyName, oldValue, newValue)
                If AplikacnaLogikaVypnuta() Then Exit Sub

        End Sub


        ''' <summary>
        ''' Every construction, for a new or a loaded object, passes a new tDochadzkaValidator to
        ''' ValidatorGlobal.PridajValidator and gives the validator it returns to InitValidator.
        ''' </summary>
        Public Sub New(ByVal session As UnitOfWorkSelnerix)
                MyBase.New(session)

                Dim validator As ValidAtorBase = ValidatorGlobal.PridajValidator(New tDochadzkaValidator)
                InitValidator(validator)
        End Sub

        ''' <summary>
        ''' Latest entry of the same worker on the same calendar day that is strictly earlier than
        ''' this one: the filter keeps earlier entries, the ascending sort by Datum puts the latest
        ''' last, and LastOrDefault takes it. For entries at 07:00, 12:00 and 12:30, the 12:30 entry
        ''' gets the 12:00 one, and the 07:00 entry gets Nothing. An entry with exactly the same
        ''' Datum is not counted as previous.
        ''' </summary>
        Public ReadOnly Property Predchadzajuca As tDochadzka
                Get
                        Dim p = New XPQuery(Of tDochadzka)(Uow).Where(Function(d) d.Datum.Date = Datum.Date And d.Pracovnik Is Pracovnik And d.Datum < Datum).OrderBy(Function(d) d.Datum).LastOrDefault
                        ' Returning Nothing for Me keeps the validator from comparing an entry
                        ' with itself.
                        If p Is Nothing OrElse p Is Me Then Return Nothing
                        Return p
                End Get
        End Property

        ''' <summary>
        ''' A new collection is built on each read, matching summaries by worker and by the date
        ''' part of Datum against this entry's date.
        ''' </summary>
        Public ReadOnly Property Sumare As XPCollectionSun(Of tDochadzkaSumar)
                Get
                        Return New XPCollectionSun(Of tDochadzkaSumar)(Uow, CriteriaOperator.Parse("Pracovnik=? and GetDate(Datum)=?", Pracovnik, Datum.Date))
                End Get
        End Property


        ''' <summary>
        ''' XPO calls AfterConstruction only for newly created objects, so loaded entries keep their
        ''' stored Datum and Pracovnik. New entries start at the current local time with the person
        ''' tied to the current user of this unit of work.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
                MyBase.AfterConstruction()
                Datum = Now()
                Pracovnik = AplikaciaDataSelnerix.AktualnaOsobaFromUnit(AplikaciaDataSelneRix.AktualnyUzivatelFromUnit(Uow), Uow, Nothing)
        End Sub

        Protected Overrides Sub OnSaving()
                MyBase.OnSaving()
                If AplikacnaLogikaVypnuta() Then Exit Sub
                ' Subtracts the whole seconds, so 07:58:42 is stored as 07:58:00. Only the
                ' whole-second count is removed; any millisecond part stays.
                Datum = Datum - New TimeSpan(0, 0, Datum.Second)
        End Sub


End Class

''' <summary>
''' Monthly fund of one worker: Fond is compared with HodinyZapocitane, and Ostava and Nadcas are
''' derived from the two.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pomocny)> <Aplikacia(eAplikaciaTyp.SelneRix)> <NazovTabulky("Pracovný fond", "Pracovný fond")>
Public Class tDochadzkaMesiac : Inherits XpoSelneRixRocna

        <NonPersistent>
        Public Shared EditForm As Type
        <NonPersistent>
        Public Shared GridForm As Type


        Private _Pracovnik As tOsoba
        <DXDisplayName(GetType(tDochadzkaMesiac), "SelneRixDataRes", "Pracovnik", "Pracovník")>
        Public Property Pracovnik() As tOsoba
                Get
                        Return _Pracovnik
                End Get
                Set(ByVal Value As tOsoba)
                        SetPropertyValue(Of tOsoba)("Pracovnik", _Pracovnik, Value)
                End Set
        End Property

        ''' <summary>
        ''' Plain month number with no range check here; Sumare matches it against GetMonth of the
        ''' summaries' Datum.
        ''' </summary>
        Private _mesiac As Integer
        Public Property Mesiac As Integer
                Get
                        Return _mesiac
                End Get
                Set(value As Integer)
                        SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
                End Set
        End Property

        Private _fond As Decimal
        Public Property Fond As Decimal
                Get
                        Return _fond
                End Get
                Set(value As Decimal)
                        SetPropertyValue(Of Decimal)("Fond", _fond, value)
                End Set
        End Property

        ''' <summary>
        ''' HodinyPraca, HodinyZapocitane and HodinyNezapocitane are plain stored values; nothing in
        ''' this class computes them.
        ''' </summary>
        Private _hodinyPraca As Decimal
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "HodinyPraca", "Hodiny v práci")>
        Public Property HodinyPraca As Decimal
                Get
                        Return _hodinyPraca
                End Get
                Set(value As Decimal)
                        SetPropertyValue(Of Decimal)("HodinyPraca", _hodinyPraca, value)
                End Set
        End Property

        Private _hodinyZapocitane As Decimal
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "HodinyZapocitane", "Hodiny započítané do fondu")>
        Public Property HodinyZapocitane As Decimal
                Get
                        Return _hodinyZapocitane
                End Get
                Set(value As Decimal)
                        SetPropertyValue(Of Decimal)("HodinyZapocitane", _hodinyZapocitane, value)
                End Set
        End Property
        Private _hodinyNezapocitane As Decimal
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "HodinyNezapocitane", "Hodiny nezapočítané do fondu")>
        Public Property HodinyNezapocitane As Decimal
                Get
                        Return _hodinyNezapocitane
                End Get
                Set(value As Decimal)
                        SetPropertyValue(Of Decimal)("HodinyNezapocitane", _hodinyNezapocitane, value)
                End Set
        End Property

        ''' <summary>
        ''' Hours still missing from the fund, never negative: with Fond 160 and HodinyZapocitane
        ''' 150 it gives 10, and with HodinyZapocitane 170 it gives 0.
        ''' </summary>
        <PersistentAlias("iif(Fond>=HodinyZapocitane,Fond-HodinyZapocitane,0)")>
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Ostava", "Ostáva do fondu")>
        Public ReadOnly Property Ostava As Decimal
                Get
                        Return EvaluateAlias("Ostava")
                End Get
        End Property

        ''' <summary>
        ''' Mirror of Ostava: with Fond 160 and HodinyZapocitane 170 it gives 10. If the two values
        ''' are equal, both Ostava and Nadcas are 0; otherwise exactly one of them is above 0.
        ''' </summary>
        <PersistentAlias("iif(Fond<HodinyZapocitane,HodinyZapocitane-Fond,0)")>
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Nadcas", "Nadčas")>
        Public ReadOnly Property Nadcas As Decimal
                Get
                        Return EvaluateAlias("Nadcas")
                End Get
        End Property

        ''' <summary>
        ''' Matches summaries by worker and month number only, not through their MesacnySumar
        ''' reference, so the year is not part of this filter.
        ''' </summary>
        Public ReadOnly Property Sumare As XPCollectionSun(Of tDochadzkaSumar)
                Get
                        Return New XPCollectionSun(Of tDochadzkaSumar)(Uow, CriteriaOperator.Parse("Pracovnik=? and GetMonth(Datum)=?", Pracovnik, Mesiac))
                End Get
        End Property

        Public Overrides ReadOnly Property LogString As String
                Get
                        Return Pracovnik?.CeleMeno & " " & Mesiac.ToString
                End Get
        End Property

        Public Sub New(ByVal session As UnitOfWorkSelnerix)
                MyBase.New(session)
        End Sub

End Class

''' <summary>
''' Catalog of Prerusenie values that attendance entries and summaries point to; it derives from
''' XpoSelneRix rather than the yearly base used by the other classes.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pomocny)> <Aplikacia(eAplikaciaTyp.SelneRix)> <NazovTabulkyAttribute("Dochádzka - prerušenie", "Dochádzka - prerušenia")>
Public Class tDochadzkaPrerusenie : Inherits XpoSelneRix


        <NonPersistent>
        Public Shared EditForm As Type
        <NonPersistent>
        Public Shared GridForm As Type

        Public Sub New(ByVal session As UnitOfWorkSelnerix)
                MyBase.New(session)
        End Sub

        ''' <summary>
        ''' KodPrichod and KodOdchod are stored integers; no logic in these classes reads them.
        ''' </summary>
        Private _kodPrichod As Integer
        Public Property KodPrichod() As Integer
                Get
                        Return _kodPrichod
                End Get
                Set(ByVal value As Integer)
                        SetPropertyValue(Of Integer)("KodPrichod", _kodPrichod, value)
                End Set
        End Property

        Private _kodOdchod As Integer
        Public Property KodOdchod() As Integer
                Get
                        Return _kodOdchod
                End Get
                Set(ByVal value As Integer)
                        SetPropertyValue(Of Integer)("KodOdchod", _kodOdchod, value)
                End Set
        End Property

        Private _nazov As String
        ''' <summary>
        ''' Size(50) limits the stored column to 50 characters.
        ''' </summary>
        <Size(50)>
        Public Property Nazov() As String
                Get
                        Return _nazov
                End Get
                Set(ByVal value As String)
                        SetPropertyValue(Of String)("Nazov", _nazov, value)
                End Set
        End Property


        ''' <summary>
        ''' Indexed; ValidaciaTyp checks whether the previous entry's catalog item has Typ
        ''' PrichodOdchod.
        ''' </summary>
        Private _typ As eDochadzkaTyp
        <Indexed()>
        Public Property Typ As eDochadzkaTyp
                Get
                        Return _typ
                End Get
                Set(ByVal value As eDochadzkaTyp)
                        SetPropertyValue(Of eDochadzkaTyp)("Typ", _typ, value)
                End Set
        End Property
        Public Overrides ReadOnly Property LogString() As String
                Get
                        Return Typ.ToString
                End Get
        End Property

        ''' <summary>
        ''' Apart from the base call and the application-logic guard, no saving logic runs here.
        ''' </summary>
        Protected Overrides Sub OnSaving()
                MyBase.OnSaving()
                If AplikacnaLogikaVypnuta() Then Exit Sub

        End Sub

End Class

''' <summary>
''' Hour totals of one worker for one day and one Prerusenie, optionally tied to a monthly record
''' through MesacnySumar.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)> <Aplikacia(eAplikaciaTyp.SelneRix)> <NazovTabulky("Dochádzka sumár", "Dochádzka sumáre")>
Public Class tDochadzkaSumar : Inherits XpoSelneRixRocna

        <NonPersistent>
        Public Shared EditForm As Type
        <NonPersistent>
        Public Shared GridForm As Type

        Private _Pracovnik As tOsoba
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Pracovnik", "Pracovník")>
        Public Property Pracovnik() As tOsoba
                Get
                        Return _Pracovnik
                End Get
                Set(ByVal Value As tOsoba)
                        SetPropertyValue(Of tOsoba)("Pracovnik", _Pracovnik, Value)
                End Set
        End Property

        Private _datum As DateTime
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Datum", "Dátum")>
        <Indexed()>
        Public Property Datum() As DateTime
                Get
                        Return _datum
                End Get
                Set(ByVal Value As DateTime)
                        SetPropertyValue(Of DateTime)("Datum", _datum, Value)
                End Set
        End Property

        ''' <summary>
        ''' DatumBezCasu and Mesiac use the same expressions as in tDochadzka, so both criteria in
        ''' tDochadzka.Sumare and tDochadzkaMesiac.Sumare can match these records.
        ''' </summary>
        <PersistentAlias("GetDate(Datum)")>
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "DatumBezCasu", "Dátum bez času")>
        Public ReadOnly Property DatumBezCasu() As Date
                Get
                        Return EvaluateAlias("DatumBezCasu")
                End Get
        End Property

        <PersistentAlias("GetMonth(Datum)")>
        Public ReadOnly Property Mesiac As Integer
                Get
                        Return EvaluateAlias("Mesiac")
                End Get
        End Property

        ''' <summary>
        ''' Hodiny and the three split hour values are stored as given; this class does not sum or
        ''' check them against each other.
        ''' </summary>
        Private _hodiny As Decimal
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Hodiny", "Hodiny")>
        Public Property Hodiny As Decimal
                Get
                        Return _hodiny
                End Get
                Set(value As Decimal)
                        SetPropertyValue(Of Decimal)("Hodiny", _hodiny, value)
                End Set
        End Property

        Private _hodinyPraca As Decimal
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "HodinyPraca", "Hodiny v práci")>
        Public Property HodinyPraca As Decimal
                Get
                        Return _hodinyPraca
                End Get
                Set(value As Decimal)
                        SetPropertyValue(Of Decimal)("HodinyPraca", _hodinyPraca, value)
                End Set
        End Property

        Private _hodinyZapocitane As Decimal
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "HodinyZapocitane", "Hodiny započítané do fondu")>
        Public Property HodinyZapocitane As Decimal
                Get
                        Return _hodinyZapocitane
                End Get
                Set(value As Decimal)
                        SetPropertyValue(Of Decimal)("HodinyZapocitane", _hodinyZapocitane, value)
                End Set
        End Property
        Private _hodinyNezapocitane As Decimal
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "HodinyNezapocitane", "Hodiny nezapočítané do fondu")>
        Public Property HodinyNezapocitane As Decimal
                Get
                        Return _hodinyNezapocitane
                End Get
                Set(value As Decimal)
                        SetPropertyValue(Of Decimal)("HodinyNezapocitane", _hodinyNezapocitane, value)
                End Set
        End Property

        Private _prerusenie As tDochadzkaPrerusenie
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "Prerusenie", "Prerušenie")>
        Public Property Prerusenie As tDochadzkaPrerusenie
                Get
                        Return _prerusenie
                End Get
                Set(value As tDochadzkaPrerusenie)
                        SetPropertyValue(Of tDochadzkaPrerusenie)("Prerusenie", _prerusenie, value)
                End Set
        End Property

        ''' <summary>
        ''' Stored reference to the monthly record; tDochadzkaMesiac.Sumare does not use it and
        ''' filters by worker and month instead.
        ''' </summary>
        Private _dochadzkaMesiac As tDochadzkaMesiac
        <DXDisplayName(GetType(tDochadzka), "SelneRixDataRes", "MesacnySumar", "Mesačný sumár")>
        Public Property MesacnySumar As tDochadzkaMesiac
                Get
                        Return _dochadzkaMesiac
                End Get
                Set(value As tDochadzkaMesiac)
                        SetPropertyValue(Of tDochadzkaMesiac)("MesacnySumar", _dochadzkaMesiac, value)
                End Set
        End Property

        Public Sub New(ByVal session As UnitOfWorkSelnerix)
                MyBase.New(session)
        End Sub

        Overrides ReadOnly Property LogString() As String
                Get
                        ' If is used for each reference so a missing worker or Prerusenie becomes
                        ' empty text; the date is formatted with the current culture's short date
                        ' pattern.
                        Return $"{If(Pracovnik Is Nothing, "", Pracovnik.CeleMeno)} {Datum.ToShortDateString} {If(Prerusenie Is Nothing, "", Prerusenie.Nazov)}"
                End Get
        End Property

End Class


''' <summary>
''' Validation rules for tDochadzka; Init adds the Prerusenie rule first and the year rule second,
''' each tied to this validator.
''' </summary>
Public Class tDochadzkaValidator : Inherits ValidatorBase

        Public Overrides Sub Init()
                MyBase.Init()
                PridajPravidlo(New ValidaciaTyp, Me)
                PridajPravidlo(New ValidaciaRokuZadania, Me)

        End Sub

        ''' <summary>
        ''' Rule bound to the Prerusenie property, checking both the field and the order of arrivals
        ''' and departures within a day.
        ''' </summary>
        Public Class ValidaciaTyp : Inherits ValidacnePravidlo

                Public Sub New()
                        PropertyName = "Prerusenie"
                End Sub

                Public Overrides Sub NastavDefaultChybu()
                        Sprava = "Prerušenie musí byť vyplnené"
                        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

                End Sub

                ''' <summary>
                ''' Each failing path sets its own Sprava and returns False while TypChyby stays
                ''' Critical; only passing every check sets TypChyby to None.
                ''' </summary>
                Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
                        ' Resets message and severity first, so a None severity or a specific
                        ' message from an earlier run does not carry over.
                        NastavDefaultChybu()
                        Dim o = CType(BussinessObjekt, tDochadzka)

                        ' A missing Prerusenie fails with the default message before any query for
                        ' the previous entry runs.
                        If o.Prerusenie Is Nothing Then Return False
                        Dim p = o.Predchadzajuca
                        If p IsNot Nothing Then
                                ' Two entries with the same Druh in a row fail, e.g. a second
                                ' Prichod right after a Prichod at 07:00 on the same day.
                                If o.Druh = p.Druh Then
                                        If o.Druh = eDochadzkaDruh.Odchod Then
                                                Sprava = "Po odchode musí nasledovať príchod"
                                        Else
                                                Sprava = "Po príchode musí nasledovať odchod"
                                        End If
                                        Return False
                                End If
                                ' A previous Odchod whose catalog Typ is PrichodOdchod closes the
                                ' day, so any later entry on that day fails.
                                If p.Druh = eDochadzkaDruh.Odchod And p.Prerusenie.Typ = eDochadzkaTyp.PrichodOdchod Then
                                        Sprava = "Odchod z práce musí byť posledný záznam v dni"
                                        Return False
                                End If
                                If p.Druh = eDochadzkaDruh.Odchod Then
                                        ' After any other Odchod, the next entry must point to the
                                        ' very same catalog object, compared by reference, and the
                                        ' message names the required Prerusenie.
                                        If Object.ReferenceEquals(p.Prerusenie, o.Prerusenie) = False Then
                                                Sprava = $"Príchod musí byť {p.Prerusenie.Nazov}"
                                                Return False
                                        End If
                                End If
                        End If

                        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                        Return True
                End Function

        End Class
        ''' <summary>
        ''' Rule bound to Datum: the entry's year must equal the year selected in the application
        ''' data of the owning session.
        ''' </summary>
        Public Class ValidaciaRokuZadania : Inherits ValidacnePravidlo

                Public Sub New()
                        PropertyName = "Datum"
                End Sub

                Public Overrides Sub NastavDefaultChybu()
                        Sprava = "Rok zadania sa musí zhodovať s vybratým účtovným rokom!"
                        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

                End Sub

                Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
                        NastavDefaultChybu()
                        Dim v = CType(BussinessObjekt, tDochadzka)

                        ' DirectCast throws InvalidCastException if the session is not a
                        ' UnitOfWorkSun, and CType fails if its AplikaciaData cannot convert to
                        ' AplikaciaBase.
                        Dim session = CType(DirectCast(v.Session, UnitOfWorkSun).AplikaciaData, AplikaciaBase)
                        ' Compares only the year of Datum, e.g. an entry in the year before the
                        ' selected one fails even on the last day of that year.
                        If v.Datum.Year <> CInt(session.ROT.AppRok.Rok) Then Return False

                        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                        Return True
                End Function

        End Class

End Class

End Namespace

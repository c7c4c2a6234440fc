' Defines the journal line objects stored through XPO. tDennikSablona is a template line owned by
' a tDennikDokladSablona, and tDennik is a journal line owned by a tDennikDoklad; both read their
' document's kind and number through persistent aliases over that reference. Edits go through
' OnChanged: a template line recalculates its document after MaDat or Dal changes and calls the
' optional FuncAktualizujUI, and a journal line derives ObdobieMesiac from Datum. OnSaving fills
' in defaults and marks the parent document modified, and both hooks do only the base work while
' AplikacnaLogikaVypnuta is set. Shared methods mark documents as posted, or merge documents that
' share kind, number and period into one and commit the result.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering.Helpers

''' <summary>
''' Šablóna denníka
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik), AplikaciaAttribute(eAplikaciaTyp.EcoSun), NazovTabulkyAttribute("Šablóna denníka", "Šablóny denníka"), ZachovatPriCisteniAttribute(eZachovat.Zachovat)>
Partial Public Class tDennikSablona : Inherits tDennikBase
    Private _DennikDoklad As tDennikDokladSablona
    Private _dPH As tDphNedanova
    ''' <summary>
    ''' Optional callback set from outside; OnChanged calls it after a MaDat or Dal change, and
    ''' FormFunctionsRelease resets it to Nothing.
    ''' </summary>
    Public FuncAktualizujUI As Action = Nothing
    <Association("denniksab-dokladsab")>
    Public Property DennikDoklad As tDennikDokladSablona
        Get
            Return _DennikDoklad
        End Get
        Set(value As tDennikDokladSablona)
            SetPropertyValue("DennikDoklad", _DennikDoklad, value)
        End Set
    End Property
    ''' <summary>
    ''' Read through the DennikDoklad reference, so it is Nothing while no template document is set;
    ''' IDruhDokladu returns the same value.
    ''' </summary>
    <PersistentAlias("DennikDoklad.DruhDokladu"), ShowInGrid()>
    Public ReadOnly Property DruhDokladu() As tDruhUctDokladu
        Get
            Return EvaluateAlias("DruhDokladu")
        End Get
    End Property
    Public Property DPH() As tDphNedanova
        Get
            Return _dPH
        End Get
        Set(value As tDphNedanova)
            SetPropertyValue("DPH", _dPH, value)
        End Set
    End Property
    ''' <summary>
    ''' A template line carries no document number, so this override is 0 whatever DennikDoklad
    ''' holds.
    ''' </summary>
    Public Overrides ReadOnly Property CisloDokladu() As Long
        Get
            Return 0
        End Get
    End Property

    Public Overrides ReadOnly Property IDruhDokladu() As tDruhUctDokladu
        Get
            Return DruhDokladu
        End Get
    End Property
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.new(session)
    End Sub
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' With application logic off the method stops here, so no recalculation, callback or
        ' EndEdit follows.
        If AplikacnaLogikaVypnuta Then Exit Sub

        If propertyName = "MaDat" Or propertyName = "Dal" Then
            If DennikDoklad IsNot Nothing Then
                ' Totals are recalculated at once only when the document's OkamzityPrepocet is
                ' set; otherwise a MaDat or Dal change leaves them as they were.
                If DennikDoklad.OkamzityPrepocet Then DennikDoklad.Prepocet()


            End If
        End If
        If propertyName = "MaDat" Or propertyName = "Dal" Then
            ' EndEdit comes before the callback, so the UI is refreshed from a line whose edit has
            ' ended; the EndEdit below then runs a second time for these two properties.
            EndEdit()
            If FuncAktualizujUI IsNot Nothing Then FuncAktualizujUI.Invoke()

        End If
        ' Reached for every property change while logic is on, not only for MaDat and Dal.
        EndEdit()
    End Sub
    ''' <summary>
    ''' Kontrola správnosti vstupených dát a ak treba zmeny v ostatných polož. vyplnenie
    ''' </summary>
    ''' <remarks>Properties v tabulke Dennik by mali byt dostupne az po nastavení referencie
    ''' na Menovy predmet (cize v Dennikovej Session)</remarks>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Exit Sub
        MyBase.OnSaving()
        ' The parent template document is flagged as modified on every save of one of its lines;
        ' with no document the null-conditional call is skipped.
        DennikDoklad?.SetModified()
    End Sub
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text of a template line is its note alone.
            Return Poznamka
        End Get
    End Property
    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        FuncAktualizujUI = Nothing
    End Sub
End Class

''' <summary>
''' Denník
''' CriteriaDavkyNaZlucenie .. vid.prilohu Kriteria_v_Denniku.txt
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Tranzakcne), AplikaciaAttribute(eAplikaciaTyp.EcoSun), NazovTabulkyAttribute("Položka denníka", "Položky denníka")> _
Partial Public Class tDennik : Inherits tDennikBase
    Private _DennikDoklad As tDennikDoklad
    Private _ManualnaKontaciaPol As tManualnaKontaciaPol
    Private _zaznam As String
    Private _zaz_dph As String
    Private _dPH As tDph
    Private _agenda As eDennikAgenda
    Private _Modul As eDennikModul
    Private _Davka As Long
    Private _Generovane As Date
    Private _Generoval As tUzivatel
    Private _nazovPolozkyPreTlac As String
    Public NekontrolovatCiBolGenerovany As Boolean = False
    Public FuncAktualizujUI As Action = Nothing

    <IndexedAttribute(), NekopirovatAttribute()> _
    Public Property ManualnaKontaciaPol As tManualnaKontaciaPol
        Get
            Return _ManualnaKontaciaPol
        End Get
        Set(value As tManualnaKontaciaPol)
            SetPropertyValue("ManualnaKontaciaPol", _ManualnaKontaciaPol, value)
        End Set
    End Property

    Private _nulteObdobie As Boolean = False
    ''' <summary>
    ''' Not stored. Setting True forces ObdobieMesiac to 0 and makes OnChanged ignore later Datum
    ''' changes; setting it back to False leaves the period at 0 until Datum changes again.
    ''' </summary>
    <NonPersistent()>
    Public Property NulteObdobie As Boolean
        Get
            Return _nulteObdobie
        End Get
        Set(value As Boolean)
            _nulteObdobie = value
            If _nulteObdobie Then ObdobieMesiac = 0
        End Set
    End Property


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.new(session)
        NekontrolovatCiBolGenerovany = False

        ' The journal line's rules (the base line rules with the commit, delete and saldo ones), shared by all lines.
        InitValidator(PridajValidator(New tDennikValidator))
    End Sub
    ''' <summary>
    ''' The line's period follows its date as XpoEcoSunObdobie's does (the month in a calendar year), except on a line of
    ''' the opening period (NulteObdobie); the document takes its period from its first line, the ledger and the locks read it.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' The IsLoading check keeps a line read from the database from having its stored period
        ' rewritten, and only a change of Datum recomputes the period.
        If AplikacnaLogikaVypnuta OrElse IsLoading OrElse NulteObdobie OrElse propertyName <> NameOf(Datum) Then Return
        With Uow.AplikaciaData.ROT.AppRok
            ' Example: in a calendar year a line dated 15 March gets ObdobieMesiac 3; in any other
            ' year the number comes from ObdobieZDatumu of the current application year.
            ObdobieMesiac = If(.JeKalendarny, Datum.Month, .ObdobieZDatumu(Datum))
        End With
    End Sub
    <Association("dennik-doklad")>
    Public Property DennikDoklad As tDennikDoklad
        Get
            Return _DennikDoklad
        End Get
        Set(value As tDennikDoklad)
            SetPropertyValue("DennikDoklad", _DennikDoklad, value)
        End Set
    End Property
    <PersistentAlias("DennikDoklad.DruhDokladu"), ShowInGrid()>
    Public ReadOnly Property DruhDokladu() As tDruhUctDokladu
        Get
            Return EvaluateAlias("DruhDokladu")
        End Get
    End Property
    ''' <summary>
    ''' Alias over DennikDoklad.CisloDokladu, returned by ICisloDokladu; this differs from
    ''' tDennikSablona, whose CisloDokladu override is 0.
    ''' </summary>
    <PersistentAlias("DennikDoklad.CisloDokladu"), ShowInGrid(), Description("Číslo účtovného dokladu"), DevExpress.Utils.Filtering.FilterLookup>
    Public ReadOnly Property CisloDokladu As Long
        Get
            Return EvaluateAlias("CisloDokladu")
        End Get
    End Property
    Public Overrides ReadOnly Property ICisloDokladu As Long
        Get
            Return CisloDokladu
        End Get
    End Property
    Public Overrides ReadOnly Property IDruhDokladu() As tDruhUctDokladu
        Get
            Return DruhDokladu
        End Get
    End Property

    ''' <summary>
    ''' Indexed column limited to 8 characters by Size(8); Zaz_dph below has the same limit.
    ''' </summary>
    <Size(8), IndexedAttribute()>
    Public Property Zaznam As String
        Get
            Return _zaznam
        End Get
        Set(value As String)
            SetPropertyValue("Zaznam", _zaznam, value)
        End Set
    End Property

    <Size(8), IndexedAttribute()>
    Public Property Zaz_dph As String
        Get
            Return _zaz_dph
        End Get
        Set(value As String)
            SetPropertyValue("Zaz_dph", _zaz_dph, value)
        End Set
    End Property


    ''' <summary>
    ''' existuje iba pri zauctovani
    ''' </summary>
    <Aggregated(), ClearReference()>
    Public Property DPH() As tDph
        Get
            Return _dPH
        End Get
        Set(value As tDph)
            SetPropertyValue("DPH", _dPH, value)
        End Set
    End Property

    Public Property Agenda() As eDennikAgenda
        Get
            Return _agenda
        End Get
        Set(value As eDennikAgenda)
            SetPropertyValue("Agenda", _agenda, value)
        End Set
    End Property

    Public Property Modul() As eDennikModul
        Get
            Return _Modul
        End Get
        Set(value As eDennikModul)
            SetPropertyValue("Modul", _Modul, value)
        End Set
    End Property
    Public Property Davka() As Long
        Get
            Return _Davka
        End Get
        Set(value As Long)
            SetPropertyValue("Davka", _Davka, value)
        End Set
    End Property

    Public Property Generovane() As Date
        Get
            Return _Generovane
        End Get
        Set(value As Date)
            SetPropertyValue("Generovane", _Generovane, value)
        End Set
    End Property

    Public Property Generoval As tUzivatel
        Get
            Return _Generoval
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Generoval", _Generoval, value)
        End Set
    End Property

    Public ReadOnly Property Kontacie() As XPCollectionSun
        Get
            ' Builds a new collection on each read, selecting tKontacia objects whose Dennik is
            ' this line; nothing is cached between reads.
            Return New XPCollectionSun(Session, GetType(tKontacia), CriteriaOperator.Parse("Dennik=?", Me))
        End Get
    End Property

    ''' <summary>
    ''' Vypln ZACP pri tlaci denníka
    ''' </summary>
    <NonPersistent()>
    Public Property NazovPolozkyPreTlac() As String
        Get
            Return _nazovPolozkyPreTlac
        End Get
        Set(value As String)
            SetPropertyValue("NazovPolozkyPreTlac", _nazovPolozkyPreTlac, value)
        End Set
    End Property

    Public Sub NacitajZPrvejPolozky()
        ' Copies Datum from the document's first line, which through OnChanged also recomputes
        ' ObdobieMesiac unless the line is in the opening period; PrvaPolozka must be set whenever
        ' DennikDoklad is.
        If Me.DennikDoklad IsNot Nothing Then Datum = Me.DennikDoklad.PrvaPolozka.Datum
    End Sub

    ''' <summary>
    ''' Kontrola správnosti vstupených dát a ak treba zmeny v ostatných polož. vyplnenie
    ''' </summary>
    ''' <remarks>Properties v tabulke Dennik by mali byt dostupne az po nastavení referencie
    ''' na Menovy predmet (cize v Dennikovej Session)</remarks>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Exit Sub
        MyBase.OnSaving()

        ' A document left with no lines is deleted; when DennikDoklad is Nothing the comparison
        ' yields Nothing, which If treats as False, so Delete is not reached.
        If DennikDoklad?.Polozky.Count = 0 Then DennikDoklad.Delete()
        DennikDoklad?.SetModified()

        ' Comparing the enum to Nothing tests for its default value 0, so only an Agenda still at
        ' 0 becomes UctovnaDavka.
        If Agenda = Nothing Then Agenda = eDennikAgenda.UctovnaDavka

        If Modul = eDennikModul.Nedefinované Then Modul = eDennikModul.ZlozeneZapisy
        ' The current user is filled in only on a save that finds Generoval empty; later saves
        ' keep the first value.
        If Generoval Is Nothing Then Generoval = Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
    End Sub
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        ' The saldo is deleted only when this line created it (OidZdroj equals Oid) and no Uhrada
        ' is attached; And evaluates both sides, so Uhrada is read even when Saldo is Nothing.
        If Saldo IsNot Nothing And Uhrada Is Nothing Then
            If Saldo.OidZdroj = Me.Oid Then Saldo.Delete()
        End If
    End Sub
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Joins kind, number, "z", the date as d.M.yyyy, account and note with spaces; any
            ' Nothing along the ?. chains prints as empty text.
            Return $"{DennikDoklad?.DruhDokladu?.Druh} {DennikDoklad?.CisloDokladu} z {Datum.ToString("d.M.yyyy")} {Ucet?.Ucet} {Poznamka}"
        End Get
    End Property

    ''' <summary>
    ''' Označi ciselné rady ako zauctované
    ''' </summary>
    Public Shared Sub ZauctujDavku(uow As UnitOfWorkEcoSun, criteria As CriteriaOperator)
        ' Marks every tDennikDoklad matching criteria as posted in one BatchUpdate, taking the
        ' values from a prototype built in the lambda: Zauctovane True, the current user and the
        ' current time.
        Dim uzivatel = uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(uow)
        ' Criteria built from an empty Oid list render with this text; the method then returns
        ' before any update.
        If criteria.LegacyToString.Contains("[Oid] In ()") Then Exit Sub

        uow.BatchUpdate(Of tDennikDoklad)(Function() New tDennikDoklad(uow) With {.Zauctovane = True, .Zauctoval = uzivatel, .DatumZauctovania = Now()}, criteria, False)
    End Sub

    ''' <summary>
    ''' Označi ciselné rady ako zauctované
    ''' </summary>
    Public Shared Sub ZauctujDavku(Kolekcia As XPBaseCollection)
        ' The collection's session must be a UnitOfWorkEcoSun, or DirectCast throws, and every
        ' item must be a tDennik.
        Dim uow = DirectCast(Kolekcia.Session, UnitOfWorkEcoSun)
        Dim uzivatel = uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(uow)
        ' Works per line, so a document with several lines in the collection is set once per line,
        ' each time with a fresh Now(); this method itself commits nothing.
        For Each dennik As tDennik In Kolekcia
            dennik.DennikDoklad.Zauctovane = True
            dennik.DennikDoklad.Zauctoval = uzivatel
            dennik.DennikDoklad.DatumZauctovania = Now()
        Next
    End Sub

    ''' <summary>
    ''' Zluci rady s rovonakym menom Dennika+Denikoveho cisla Dokladu do prveho. Predpokladame, ze ciselny rad je vygenerovany. 
    ''' </summary>
    ''' <remarks>
    ''' CriteriaDavkyNaZlucenie - ktore davky maju byt zlucene (jedna kontacia vypisana v jednej polozke)
    ''' 
    ''' Otestovane v prvom kole testovania 27.02.2023
    ''' </remarks>
    Public Shared Function ZlucitDokladyPodlaDruhuCisla(CriteriaDavkyNaZlucenie As CriteriaOperator, luow As UnitOfWorkSun) As String
        ' View column names; Obdobie names the grouped ObdobieMesiac value.
        Const DennikDruhDokladu = "DruhDokladu"
        Const DennikCisloDokladu = "CisloDokladu"
        Const DennikObdobieMesiac = "Obdobie"
        Const Pocet = "Pocet"

        Dim stringResult As String = String.Empty
        'Hlavny doklad nema byt vymazany

        Dim kolekciaDokladov As XPCollection(Of tDennikDoklad) = Nothing
        ' Selects one group's documents by kind, number and period; parameter2 is bound to True
        ' below, so it matches documents already posted.
        Dim parameter1 As String = $"{DennikDruhDokladu} = ? and {DennikCisloDokladu} = ? and ObdobieMesiac = ?"
        Dim parameter2 As String = "Zauctovane = ?"

        Dim DennikView As New XPView(luow, GetType(tDennikDoklad))

        ' Groups the documents matching the batch criteria by kind, number and period (the True
        ' group flags) and counts each group into Pocet.
        DennikView.Properties.AddRange(New ViewProperty() {
                                       New ViewProperty(DennikDruhDokladu, SortDirection.None, "[DruhDokladu]", True, True),
                                       New ViewProperty(DennikCisloDokladu, SortDirection.None, "[CisloDokladu]", True, True),
                                       New ViewProperty(DennikObdobieMesiac, SortDirection.None, "[ObdobieMesiac]", True, True),
                                       New ViewProperty(Pocet, SortDirection.None, "Count()", False, True)
                                       })
        DennikView.Criteria = CriteriaDavkyNaZlucenie

        For Each row In DennikView
            ' A group without a document kind is never merged.
            If row(DennikDruhDokladu) Is Nothing Then
                Continue For
            Else
                Dim kolekciaVymazanie As XPCollection(Of tDennikDoklad) = Nothing 'Zoznam vymazania
                'VYTVORIT KOLENKCIU DOKLADOV, KDE JE ROVNAKE TI, ROVNAKE TC a ROVANAKE O
                Dim parameterNacitania As CriteriaOperator = CriteriaOperator.Parse(parameter1, {row(DennikDruhDokladu), row(DennikCisloDokladu), row(DennikObdobieMesiac)})
                Dim parameterNezauctovany As CriteriaOperator = CriteriaOperator.Parse(parameter2, {True})

                ' KONTROLA CI EXISTUJE DOKLAD, DO KTOREHO BUDEME SLUCOVAT POLOZKY TOHO ROVNAKEHO TI, TC a OBDOBIA
                ' CIZE NULTY DOKLAD
                Dim NultyDoklad = luow.FindObject(Of tDennikDoklad)(parameterNezauctovany And parameterNacitania)
                ' nacitavame davku s dokladmi vsetkymi + kde je parameter nacitania

                If NultyDoklad IsNot Nothing OrElse row(Pocet) > 1 Then
                    ' Merging goes on when a posted target exists or the batch holds more than one
                    ' document of the group; the collection is the group's documents within the
                    ' batch.
                    kolekciaDokladov = New XPCollection(Of tDennikDoklad)(luow, parameterNacitania And CriteriaDavkyNaZlucenie)
                    ' Without a posted target the first document of the group receives the rest.
                    ' Example: Pocet 3 merges the second and third documents into the first, while
                    ' Pocet 1 with no posted match was already skipped.
                    If NultyDoklad Is Nothing And kolekciaDokladov.Count > 0 Then NultyDoklad = kolekciaDokladov(0)
                Else
                    Continue For
                End If
                Dim PosledneZoSkupiny As tDennikDoklad = Nothing

                For x As Integer = 0 To kolekciaDokladov.Count - 1
                    PosledneZoSkupiny = kolekciaDokladov(x)

                    ' The target itself is skipped when it is also in the batch.
                    If Not PosledneZoSkupiny Is NultyDoklad Then
                        ' Iterates a new XPCollectionSun built from Polozky, not Polozky itself,
                        ' while each line's DennikDoklad is reassigned.
                        Using polo = New XPCollectionSun(PosledneZoSkupiny.Polozky)

                            For Each p As tDennik In polo

                                ' A line keeps the Oid of its source document in GroupOid; a line
                                ' already carrying one from an earlier merge keeps that value.
                                If p.GroupOid = Nothing OrElse p.GroupOid = Guid.Empty Then
                                    p.GroupOid = p.DennikDoklad.Oid
                                End If

                                ' Both ends of the association are set: the line's reference and
                                ' the target's Polozky.
                                p.DennikDoklad = NultyDoklad
                                NultyDoklad.Polozky.Add(p)
                            Next

                        End Using
                        ' BolZluceny sends the group through the recalculation after the loop.
                        NultyDoklad.BolZluceny = True

                        ' Created only once something is merged; with loading disabled it holds
                        ' just the documents added to it.
                        If kolekciaVymazanie Is Nothing Then kolekciaVymazanie = New XPCollection(Of tDennikDoklad)(luow, False)

                        kolekciaVymazanie.Add(PosledneZoSkupiny)
                        NultyDoklad.AktualizujZdrojoveDoklady(PosledneZoSkupiny)

                        PosledneZoSkupiny.WriteLog = False


                    End If
                Next


                If NultyDoklad IsNot Nothing AndAlso NultyDoklad.BolZluceny = True Then
                    ' A posted target is un-posted and reported in the result as kind and number,
                    ' entries separated by a comma and a space.
                    If NultyDoklad.Zauctovane Then
                        NultyDoklad.Zauctovane = False
                        Dim clarka = If(stringResult.IsEmpty, String.Empty, ", ")
                        stringResult &= $"{clarka}{NultyDoklad.DruhDokladu.Druh} {NultyDoklad.CisloDokladu}"
                    End If
                    ' After all moves the totals are recalculated, source documents updated with
                    ' the last merged document, and lines renumbered.
                    NultyDoklad.Prepocet()
                    NultyDoklad.AktualizujZdrojoveDoklady(PosledneZoSkupiny)
                    NultyDoklad.PrecislujPolozky()
                End If
                ' Deletes this group's merged-away documents; the target is never among them.
                luow.Delete(kolekciaVymazanie)
            End If
        Next
        ' One commit covers every group, so moves, un-posting and deletions are saved together at
        ' the end.
        luow.CommitChanges()
        ' Lists the documents whose posted flag was cleared; empty when there were none.
        Return stringResult
    End Function
    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        ' Resets the UI callback, as the template line does.
        FuncAktualizujUI = Nothing
    End Sub
End Class

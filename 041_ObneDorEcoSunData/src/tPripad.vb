' Implements part of a persisted case object that reacts to its own property changes according to
' which application modes are switched on. The constructor registers a validator. For Alsario
' projects it also fills two lookup lists held on Konstanty from CSV files in the application
' directory. OnLoaded records the state read from the database so later code can compare against
' it. OnChanged then cascades edits: copying organisation data from a parent case or device,
' clearing links that no longer match the organisation, stamping dates, deriving Termin and
' syncing the tasks in Ulohy through AktualizujUlohy. The base OnChanged is called on both the
' bypass path and the normal path.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports FinstatApi
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.Drawing

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Prípad", "Prípady")>
<AspEditPage("DetailProjekt")>
<ObrazokTabulky("Project-Centre1")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Oznacit)>
Partial Public Class tPripad
    Inherits XpoEcoSun
    Implements iOpravnenia, iBilancia, iSpravy
    Private Const STR_VynosyaNaklady = "Výnosy a náklady"
    Private Const STR_Pravnik = "Právnik"
#Region "Fields"
    Private _TypSchvalovania As enumTypSchvalovania
    ''' <summary>
    ''' Marked NonPersistent so XPO maps no column for it; being Shared, it holds one value for
    ''' every instance.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' Set to True by the Zaldera completion branch of OnChanged; nothing in this part resets it,
    ''' so it stays True for the rest of the instance's life.
    ''' </summary>
    Public NerobValidaciu As Boolean = False
    ''' <summary>
    ''' VB runs this initializer right after MyBase.New, before the validator is registered in the
    ''' constructor body; OnChanged calls ZmenaPriorityNadol on it when a Zaldera case is completed.
    ''' </summary>
    Public lPriorityZaldera As New PriorityZaldera(Uow, Me)
    ''' <summary>
    ''' ReadOnly auto-properties like this are written through their underscore-prefixed backing
    ''' fields, as OnLoaded does for the snapshot of Stav.
    ''' </summary>
    Public ReadOnly Property StavPred As tStavPripadu
    Private ReadOnly Property NovyZaznamPred As Boolean
    Private ReadOnly Property DokoncenePred As Boolean
    ''' <summary>
    ''' Filled only when the Obdalio mode is on; otherwise it keeps its default of False.
    ''' </summary>
    Private ReadOnly Property DokonceneAVyfakturovanePred As Boolean
    Private _pocetDni As Integer
    Private _OznacVx As String
    Private _oznacX As String

    Private _Export As enumExport
    Private _typ As eTypPripadu
    Private _sledovatAkoZakazku As Boolean
    Private _hS As tHS
    Private _CasPrichodu As Date
    Private _PravaDelete As String
    Private _PravaRead As String
    Private _PravaWrite As String

    Private _umiestnenie As tUmiestnenie
    Private _vynosyPlan As Decimal
    Private _nakladyPlan As Decimal
    Private _prijataZaloha As Decimal
    Private _Vynosy As Decimal
    Private _Vynosy2 As Decimal
    Private _Vynosy3 As Decimal
    Private _Vynosy4 As Decimal
    Private _Vynosy5 As Decimal
    Private _Naklady As Decimal
    Private _nakladyMzdove As Decimal
    Private _nakladyOasis As Decimal
    Private _nakladyOstatne As Decimal
    Private _Naklady2 As Decimal
    Private _Naklady3 As Decimal
    Private _Naklady4 As Decimal
    Private _Kategoria As tKategoriaPripadu
    Private _PodKategoria As tPodKategoriaPripadu
    Private _PodPodKategoria As tPodPodKategoriaPripadu
    Private _PodPodKategoria2 As tPodPodKategoriaPripadu2
    Private _Kategoria2 As tKategoriaPripadu2
    Private _podKategorieOid As String
    Private _podKategorie As String
    Private _Cislo As String
    Private _tag As String
    Private _Faktury As String
    Private _CisloFaktury As String
    Private _Popis As String
    Private _popis2 As String
    Private _popisZavady As String
    Private _popisPrac As String
    Private _stavPriPreberani As String
    Private _prislusenstvo As String
    Private _prijatePotvrdenie As String
    Private _datumPredaja As Date
    Private _miesto As String
    Private _datum1 As Date
    Private _datum2 As Date
    Private _datum3 As Date
    Private _Datum As Date
    Private _Termin As Date
    Private _datumOtvorenia As Date
    Private _datumUzavretia As Date
    Private _datumSplatnosti As Date
    Private _Vytvoril As tUzivatel
    Private _Ziskal As tUzivatel
    Private _ziskalOsoba As tOsoba
    Private _Zodpovedny As tUzivatel
    Private _dalsiZodpovedni As String
    Private _dalsiZodpovedniText As String
    Private _SledujuOid As String
    Private _Sleduje As String
    Private _HotovePercent As Integer
    Private _Dokoncene As Boolean
    Private _uzavrete As Boolean
    Private _renewal As Boolean
    Private _VygenerovaneOpakovanie As Boolean
    Private _Stav As tStavPripadu
    Private _stavUctovny As tStavUctovny
    Private _Priorita As EnumPriorita
    Private _StavSchvalovania As eStavSchvalovania = eStavSchvalovania.Nezadané
    Private _SchvalovanieDatum As Date
    Private _PoslednySchvalovatel As tUzivatel
    Private _AktualnySchvalovatel As tUzivatel
    Private _Partner As tOrganizacia
    Private _SuvisiacaOrganizacia As tSuvisiacaOrganizacia
    Private _Pripad As tPripad

    ''' <summary>
    ''' XPDelayedProperty holders keep a value out of the initial load; XPO fetches it from the
    ''' database only when it is first read.
    ''' </summary>
    Private PoznamkaData As New XPDelayedProperty
    Private PoznamkaDataText As New XPDelayedProperty

    Private _druhVtz As EnumDruhVTZ
    Private _druhPrehliadkyCis As tDruhPrehliadky
    Private _Zariadenie As tZariadenie
    Private _Organizacia As tOrganizacia
    Private _Prevadzka As tPrevadzka
    Private _osoba As tOsoba
    Private _ArchivneCislo As String
    Private _PostupeneSubj As tOrganizacia
    Private _PostupeneDatum As Date
    Private _Skartacia As eSkartacia
    Private _SkartovaneDatum As Date
    Private _tag1 As String
    Private _sablonaKod As String
    Private _prioritaZaldera As ePrioritaZaldera
    Private _PredpisPripad As tPredpisPripad
    Private _VycislenieSpisu As tVycisleniePravo
    Private _checklistStr As String
    Private _vetvaPripadu As String
    Private _uroven1 As String
    Private _uroven2 As String
    Private _uroven3 As String
    Private _uroven4 As String
    Private _uroven5 As String
    Private _stavTacho As Decimal
    Private _zabezpekaPrijata As Decimal
    Private _zabezpekaVratena As Decimal
    Private _zabezpekaDatumPrijatia As Date
    Private _zabezpekaDatumVratenia As Date
    Private _Opakovanie As String
    Private _archivovane As Boolean
    Private _dobaSplatnosti As Integer
    Private _generujFVZapozicky As enumSposobFakturacieZapozicky
    Private _NacitanyGenerovanaFA As Boolean
    Private _GenerovanaFA As Boolean
    Private _oTypNosica As TypNosica

    Private _PrilohyHyperLinkyPreTlac As XPCollectionSun(Of AldeRixData.tPrilohyHyperLinkyPreTlac)
    Private _aldeRixUroven As Integer
    Private _CasovaOsPreTlac As XPCollectionSun(Of AldeRixData.tCasovaOsPreTlac)
#End Region
#Region "Properties, Methods"
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' CType requires a UnitOfWorkEcoSun, so a session of any other kind makes construction fail
    ''' with InvalidCastException.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tPripadValidator(Uow.AplikaciaData))
        InitValidator(validator)
        ' When XPO loads an existing object, it sets persisted values after the constructor, so
        ' Typ here reflects only its initial value at construction time.
        If Uow.AplikaciaData.SpolocneAppData.Alsario AndAlso Me.Typ = eTypPripadu.Projekt Then
            ' Each list is loaded only while it is still Nothing. If a CSV file is absent or
            ' empty, the list stays Nothing, and the next Alsario project constructed tries again.
            If Konstanty.AlsarioPomocka Is Nothing Then
                Me.NacitajAlsarioPomockaCsv()
            End If
            If Konstanty.AlsarioUseky Is Nothing Then
                Me.NacitajAlsarioUsekyCsv()
            End If
        End If

    End Sub

    Public ReadOnly Property AktualnyUzivatelLogin As String
        Get
            Return AplikaciaDataEcoSun.AktualnyUzivatel.LoginMeno
        End Get
    End Property
    ''' <summary>
    ''' Only ever sets SledovatAkoZakazku to True, never back to False. With LenZakazky it applies
    ''' to Zákazka cases only, with Vsetky to every case, and with any other setting the flag is
    ''' left as it is.
    ''' </summary>
    Private Sub NastavParameterUctovatAkoZakazku()
        If Me.AplikaciaDataEcoSun.Nastavenia.Global.SledovatAkoZakazku = eSledovatAkoZakazku.LenZakazky Then
            If Me.Typ = eTypPripadu.Zákazka Then
                Me.SledovatAkoZakazku = True
            End If
        ElseIf Me.AplikaciaDataEcoSun.Nastavenia.Global.SledovatAkoZakazku = eSledovatAkoZakazku.Vsetky Then
            Me.SledovatAkoZakazku = True
        End If
    End Sub

    ''' <summary>
    ''' Runs after XPO has filled the persisted values, so the snapshot holds the stored state
    ''' before any edits in this session.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        _StavPred = Me.Stav
        _DokoncenePred = Me.Dokoncene
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Obdalio Then
            ' The member is read by name; a null value is first replaced by False so that the
            ' following ToString never runs on Nothing.
            If Me.GetMemberValue("DokonceneAVyfakturovane") Is Nothing Then Me.SetMemberValue("DokonceneAVyfakturovane", False)
            _DokonceneAVyfakturovanePred = Me.GetMemberValue("DokonceneAVyfakturovane").ToString.ToBoolean
        End If
    End Sub
    ''' <summary>
    ''' Each block tests propertyName, so a call runs only the blocks for that property. Assigning
    ''' other properties inside a block can start nested OnChanged passes for those properties.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' With application logic switched off, no cascade runs and only the base change
        ' notification is raised.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        If propertyName = "Kategoria" Then
            If MyBase.oAplikaciaData.SpolocneAppData.AldeRix Then Me.NastavCisloAldeRix()
        End If

        ' A change of type recomputes the tracking flag first and then the case number.
        If propertyName = "Typ" Then
            NastavParameterUctovatAkoZakazku()
            NastavCislo()
            EndEdit()
        End If
        ' In the MelreZo mode every non-null status change stamps SkartovaneDatum with the
        ' current time.
        If propertyName = "Stav" AndAlso Not Me.Stav Is Nothing Then
            If Me.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.MelreZo Then
                SkartovaneDatum = Now
                EndEdit()
            End If
            ' A status whose HotovePercent is 0 leaves the current percentage untouched, so a
            ' status cannot push 0 onto the case.
            If Me.Stav.HotovePercent <> 0 Then
                HotovePercent = Me.Stav.HotovePercent
                EndEdit()
            End If
        End If
        ' Outside Zaldera, all four links are overwritten with the parent's values, including
        ' Nothing. For example, a parent without a Zariadenie clears this case's Zariadenie. The
        ' tasks are then synced.
        If propertyName = Fields.Pripad.PropertyName AndAlso Not Pripad Is Nothing Then
            If Uow.AplikaciaData.SpolocneAppData.Zaldera Then
                ' In the Zaldera mode values already filled in are kept; only empty ones are
                ' taken from the parent case.
                If Organizacia Is Nothing Then Organizacia = Pripad.Organizacia
                If Prevadzka Is Nothing Then Prevadzka = Pripad.Prevadzka
                If Osoba Is Nothing Then Osoba = Pripad.Osoba
                If Zariadenie Is Nothing Then Zariadenie = Pripad.Zariadenie
                EndEdit()
            Else
                Organizacia = Pripad.Organizacia
                Prevadzka = Pripad.Prevadzka
                Osoba = Pripad.Osoba
                Zariadenie = Pripad.Zariadenie
                AktualizujUlohy()
                EndEdit()
            End If
        End If

        ' The organisation and establishment follow the chosen device. Assigning Organizacia here
        ' can in turn run the Organizacia block, which may clear links that belong to another
        ' organisation.
        If propertyName = Fields.Zariadenie.PropertyName AndAlso Not Zariadenie Is Nothing Then
            Organizacia = Zariadenie.Organizacia
            Prevadzka = Zariadenie.Prevadzka
            AktualizujUlohy()
            EndEdit()
        End If
        ' Unless CrmZmenaOrgPodpripadu is on, each linked parent case, establishment, person and
        ' device whose organisation differs from the new one is cleared. The comparison is by
        ' object reference. NacitajPriradeneho and the task sync run whatever the setting.
        If propertyName = Fields.Organizacia.PropertyName Then
            If Not AplikaciaDataEcoSun.Nastavenia.Global.CrmZmenaOrgPodpripadu Then
                If Not Pripad Is Nothing Then
                    If Organizacia IsNot Pripad.Organizacia Then
                        Pripad = Nothing
                        EndEdit()
                    End If
                End If
                If Not Prevadzka Is Nothing Then
                    If Organizacia IsNot Prevadzka.Organizacia Then
                        Prevadzka = Nothing
                        EndEdit()
                    End If
                End If
                If Not Osoba Is Nothing Then
                    If Organizacia IsNot Osoba.Organizacia Then
                        Osoba = Nothing
                        EndEdit()
                    End If
                End If
                If Not Zariadenie Is Nothing Then
                    If Organizacia IsNot Zariadenie.Organizacia Then
                        Zariadenie = Nothing
                        EndEdit()
                    End If
                End If
            End If
            NacitajPriradeneho()
            AktualizujUlohy()
        End If

        ' Acts only when the flag becomes True. It stamps DatumUzavretia and looks up the status
        ' whose Stav is "Dokončené"; if no such record exists, Stav is left unchanged. Unticking
        ' the flag changes nothing here.
        If propertyName = "Dokoncene" Then
            If Uow.AplikaciaData.SpolocneAppData.Elvetra Then
                If Dokoncene Then
                    DatumUzavretia = Now
                    Dim ch As tStavPripadu = CType(Uow, Session).FindObject(Of tStavPripadu)(CriteriaOperator.Parse("Stav=?", "Dokončené"))
                    If Not ch Is Nothing Then
                        Stav = ch
                    End If
                    EndEdit()
                End If
            End If
        End If
        If propertyName = "Uzavrete" Then
            If Uow.AplikaciaData.SpolocneAppData.Elvetra Then
                If Uzavrete Then
                    DatumUzavretia = Now
                    EndEdit()
                End If
            End If
        End If
        ' Termin is Datum moved by PocetDni days. For example, 14 days gives Datum plus two weeks,
        ' and 0 makes Termin equal Datum.
        If propertyName = "PocetDni" Then
            Termin = Datum.AddDays(PocetDni)
            EndEdit()
        End If

        ' In Elvetra mode, a zero PocetDni is first set to 14, which can reach Termin through the
        ' PocetDni block; a non-zero count recomputes Termin directly.
        If propertyName = "Datum" Then
            If Uow.AplikaciaData.SpolocneAppData.Elvetra Then
                If PocetDni = 0 Then
                    PocetDni = 14
                Else
                    Termin = Datum.AddDays(PocetDni)
                End If
                EndEdit()
            End If
            ' When both modes are on, this runs after the branch above, so the Alsario date
            ' replaces the day-based Termin.
            If Uow.AplikaciaData.SpolocneAppData.Alsario Then
                Termin = VypocetTerminuAlsarioDat()
                EndEdit()
            End If
        End If


        ' Changing the subcategory changes the leading number of years used for the Alsario
        ' deadline, so Termin is recomputed.
        If propertyName = "PodKategoria" Then
            If Uow.AplikaciaData.SpolocneAppData.Alsario Then
                Termin = VypocetTerminuAlsarioDat()
                EndEdit()
            End If
        End If

        ' In ElneNex mode, Vynosy3 is kept as Naklady3 minus Naklady4. For example, 500 and 120
        ' give 380, and 100 and 150 give -50.
        If Me.Uow.AplikaciaData.SpolocneAppData.ElneNex Then
            If propertyName = "Naklady3" Or propertyName = "Naklady4" Then
                Vynosy3 = Naklady3 - Naklady4
                EndEdit()
            End If
        End If

        If propertyName = "Dokoncene" Then
            If Uow.AplikaciaData.SpolocneAppData.Zaldera Then
                If Dokoncene Then
                    ' Completing a case in the Zaldera mode turns off validation for this
                    ' instance before the priority is lowered.
                    NerobValidaciu = True
                    lPriorityZaldera.ZmenaPriorityNadol()
                End If
            End If
        End If

        ' On an existing case, when the current user is the one removed as responsible, their Oid
        ' is appended to the comma-separated SledujuOid. The first entry gets no leading comma. A
        ' substring test skips an Oid already present.
        If propertyName = "Zodpovedny" Then
            If Not NovyZaznam Then
                If Not oldValue Is Nothing Then
                    Dim oid As Guid = Uow.AplikaciaData.AktualnyUzivatel.Oid
                    If oid = CType(oldValue, tUzivatel).Oid Then ' Pripad zodpedny od
                        If SledujuOid.IsEmpty Then
                            SledujuOid &= $"{oid.ToString()}"
                        ElseIf Not SledujuOid.Contains(oid.ToString) Then
                            SledujuOid &= $",{oid.ToString()}"
                        End If
                        Me.EndEdit()
                    End If
                End If
            End If
        End If

        ' For Alsario projects, the first lookup row whose text starts with Popis (trimmed,
        ' case-insensitive) sets Kategoria and PodKategoria by name. A name not found in the
        ' database makes FindObject return Nothing, which is assigned. An empty or blank Popis
        ' matches the first row, since every string starts with an empty one.
        If propertyName = "Popis" Then
            If Uow.AplikaciaData.SpolocneAppData.Alsario AndAlso Me.Typ = eTypPripadu.Projekt Then
                If Konstanty.AlsarioPomocka IsNot Nothing Then
                    For Each kovohady As AlsarioRegistraturnyDennikPomocka In Konstanty.AlsarioPomocka
                        If kovohady.obsah.ToLower.Trim.StartsWith(Me.Popis.ToLower.Trim) Then
                            Kategoria = CType(Uow, Session).FindObject(Of tKategoriaPripadu)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tKategoriaPripadu.Nazov)} = ?", kovohady.RZ))
                            PodKategoria = CType(Uow, Session).FindObject(Of tPodKategoriaPripadu)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tPodKategoriaPripadu.Nazov)} = ? AND Kategoria.Nazov = ?", kovohady.LU, kovohady.RZ))
                            EndEdit()
                            Exit For
                        End If
                    Next
                End If
            End If
        End If

        ' The base notification runs last, after every cascade above has applied its changes.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub
    ''' <summary>
    ''' Collects the leading digits of the subcategory name and adds that many years to Datum. For
    ''' example, a name starting "10" followed by a non-digit gives Datum plus 10 years. A name with
    ''' no leading digit, or with three or more leading digits, returns Date.MinValue, and callers
    ''' write that value into Termin as it is.
    ''' </summary>
    Private Function VypocetTerminuAlsarioDat() As Date
        Dim dat As Date = Date.MinValue
        If PodKategoria IsNot Nothing Then
            If PodKategoria.Nazov IsNot Nothing Then
                Dim cislice As String = ""
                For Each cic As Char In PodKategoria.Nazov.ToString.ToCharArray
                    If Char.IsDigit(cic) Then
                        cislice &= cic.ToString
                    Else
                        Exit For
                    End If
                Next
                If Not cislice.IsEmpty AndAlso cislice.Length <= 2 Then
                    dat = Datum.AddYears(CInt(cislice))
                End If
            End If
        End If
        Return dat
    End Function

    ''' <summary>
    ''' Builds the lookup from a semicolon-separated CSV file in the application directory, with the
    ''' text in column 1 and the two category names in columns 2 and 3.
    ''' </summary>
    Private Sub NacitajAlsarioPomockaCsv()
        Dim fAlsarioPomocka As New System.IO.FileInfo(IO.Path.Combine(My.Application.Info.DirectoryPath, $"PomôckaRegistratúrnehoDenníka.csv"))
        Dim hlaska As String = String.Empty
        If Not fAlsarioPomocka.Exists Then
            Exit Sub
        End If
        Dim slAlsarioPomocka As String = ObneDor.Fw.Base.Subory.FileToStr(fAlsarioPomocka.FullName)
        If slAlsarioPomocka.IsEmpty Then
            Exit Sub
        End If

        ' The list is created before any row is parsed, so it is no longer Nothing even when no
        ' row proves valid, and the file is not read again.
        Konstanty.AlsarioPomocka = New List(Of AlsarioRegistraturnyDennikPomocka)
        ' Splitting on CR and LF separately with RemoveEmptyEntries turns CRLF endings and blank
        ' lines into no rows.
        Dim riadkyAlsaRio As String() = slAlsarioPomocka.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
        For Each riadokAlsaRio As String In riadkyAlsaRio
            ' Empty columns are dropped, so an empty middle column shifts later values left. A row
            ' left with fewer than three columns throws on indexing; the exception is caught and
            ' the row is skipped.
            Dim stlpcekKH = riadokAlsaRio.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim obsah As String = String.Empty
            Dim RZ As String
            Dim LU As String
            Try
                obsah = stlpcekKH(0)
                ' With duplicate texts, the first row read wins and later ones are ignored.
                If Not Konstanty.AlsarioPomocka.Any(Function(k) k.obsah = obsah) Then
                    RZ = stlpcekKH(1)
                    LU = stlpcekKH(2)
                    If RZ.IsNotEmpty AndAlso LU.IsNotEmpty Then
                        Dim rp = New AlsarioRegistraturnyDennikPomocka
                        rp.obsah = obsah
                        rp.RZ = RZ
                        rp.LU = LU
                        Konstanty.AlsarioPomocka.Add(rp)
                    End If
                End If
            Catch ex As Exception
                hlaska = String.Format(My.Resources.Pro_tPripad_VyskytolSaErrorPriCitaniCastiSuboruPomockaRegistraturnehoDennikaCsv0, vbCrLf, vbCrLf)
            End Try
        Next

    End Sub
    ''' <summary>
    ''' Reads a semicolon-separated CSV file in which column 1 names a section and every further
    ''' non-empty column is a value listed under it. Rows with only one column are skipped.
    ''' </summary>
    Private Sub NacitajAlsarioUsekyCsv()
        Dim fAlsarioUseky As New System.IO.FileInfo(IO.Path.Combine(My.Application.Info.DirectoryPath, $"RegistratúraÚseky.csv"))

        Dim hodnotyPreVyber As New Generic.List(Of String)
        If Not fAlsarioUseky.Exists Then
            Exit Sub
        End If

        Dim slAlsarioUseky As String = ObneDor.Fw.Base.Subory.FileToStr(fAlsarioUseky.FullName)
        If slAlsarioUseky.IsEmpty Then
            Exit Sub
        End If
        Dim columnIndex As Integer = 1
        Konstanty.AlsarioUseky = New List(Of AlsarioRegistraturnyDennikPomockaUsek)
        Dim riadkyAlsaRio As String() = slAlsarioUseky.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
        For Each riadokAlsaRio As String In riadkyAlsaRio
            Dim stlpcekKH = riadokAlsaRio.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim obsah As String = String.Empty
            ' The buffer is reused across rows; AddRange copies its items into a new list for each
            ' section, so clearing it does not affect sections already stored.
            hodnotyPreVyber.Clear() ' Zmazeme položky z predchádzajúcej iterácie
            columnIndex = 1 ' Začneme od druhého stĺpca (index 1)
            Try
                obsah = stlpcekKH(0)
                ' Načítavanie hodnôt pre výber začne od druhého stĺpca (index 1)

                While stlpcekKH.Length > columnIndex
                    hodnotyPreVyber.Add(stlpcekKH(columnIndex))
                    columnIndex += 1
                End While
                If Not String.IsNullOrEmpty(obsah) AndAlso hodnotyPreVyber.Count > 0 Then
                    Dim rp As New AlsarioRegistraturnyDennikPomockaUsek
                    rp.nazov = obsah
                    rp.celeMena = New List(Of String)()
                    rp.celeMena.AddRange(hodnotyPreVyber)
                    Konstanty.AlsarioUseky.Add(rp)
                End If
            Catch ex As Exception
                ' Ošetrenie chýb pri čítaní súboru
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Returns the name of the first section whose value list contains uzivatel by exact,
    ''' case-sensitive match. It returns String.Empty when the lookup was never loaded or nothing
    ''' matches.
    ''' </summary>
    Private Function DajUsekPreAlsario(uzivatel As String) As String
        Dim ret As String
        ret = Konstanty.AlsarioUseky?.Where(Function(usek) usek.celeMena.Contains(uzivatel)).Select(Function(usek) usek.nazov).FirstOrDefault
        If Not String.IsNullOrEmpty(ret) Then
            Return ret
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Copies the case's organisation, establishment and device onto every task while tracking
    ''' whether all tasks are complete.
    ''' </summary>
    Private Sub AktualizujUlohy()
        Dim vsetkyUlohyDokoncene As Boolean = True
        For Each s As tUloha In Me.Ulohy
            If s.Organizacia IsNot Me.Organizacia Then
                s.Organizacia = Me.Organizacia
            End If
            If s.Prevadzka IsNot Me.Prevadzka Then
                s.Prevadzka = Me.Prevadzka
            End If
            If s.Zariadenie IsNot Me.Zariadenie Then
                ' Tasks flagged Vtz keep their own device.
                If Not s.Vtz Then
                    s.Zariadenie = Me.Zariadenie
                End If
            End If
            If s.Dokoncene = False Then
                vsetkyUlohyDokoncene = False
            End If
        Next
        ' In the Nortaria mode the case is complete exactly when every task is complete. A case
        ' with no tasks counts as complete.
        If Me.oAplikaciaData.SpolocneAppData.Nortaria Then
            Me.Dokoncene = vsetkyUlohyDokoncene
        End If
    End Sub
    ''' <summary>
    ''' When the case is complete, marks every task complete. It does nothing for an unfinished case
    ''' and never reopens a task.
    ''' </summary>
    Private Sub DokoncitVsetkyUlohy()
        If Me.Dokoncene Then
            For Each u As tUloha In Me.Ulohy
                u.Dokoncene = True
            Next
        End If
    End Sub
#End Region
End Class

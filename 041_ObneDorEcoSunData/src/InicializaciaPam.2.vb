' Seeds and repairs payroll (PAM) configuration data: it resolves the global payroll settings for
' a month and year, backfills empty Mesiac/Rok fields from validity dates, looks up the payroll
' item definition valid on a date, and loads social insurance rates and employment termination
' reasons from XML files in the config directory. The backfill, settings and insurance methods
' work on the class-level uow and commit per record, while the lookup-table seeding methods each
' open their own UnitOfWorkEcoSun and commit once at the end. Most seeding steps add a record only
' when a lookup finds none, so running them again leaves existing records unchanged.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Xml


Partial Public Class InicializaciaPam

#Region "Query"

#End Region
#Region "Premenne"

#End Region


    ''' <summary>
    ''' Returns the settings for the requested period in this order: an exact match that has data,
    ''' otherwise the exact match re-read after cleanup, otherwise a copy of the earliest record up
    ''' to that year, otherwise a new blank record. The first lookup runs with the arguments as
    ''' passed, before any zero is replaced by the current period.
    ''' </summary>
    Private Function DajGlobalPamNastavenia(ByVal in_Mesiac As Integer, ByVal in_Rok As Integer) As tNastaveniaPamGlobal

        'ak este existuje vymaz nastavenia uoplne
        Dim lNAstaveniaMzdObdobie As tNastaveniaPamGlobal = uow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tNastaveniaPamGlobal.Mesiac), NameOf(tNastaveniaPamGlobal.Rok)), in_Mesiac, in_Rok))

        ' Zero means the application's current period, taken from ROT.Obdobie and AppRok.Rok.
        If in_Mesiac = 0 Then
            in_Mesiac = uow.AplikaciaData.ROT.Obdobie
        End If
        If in_Rok = 0 Then
            in_Rok = uow.AplikaciaData.ROT.AppRok.Rok
        End If

        If Not (IsNothing(lNAstaveniaMzdObdobie)) Then
            If lNAstaveniaMzdObdobie.Mesiac = in_Mesiac AndAlso lNAstaveniaMzdObdobie.Rok = in_Rok Then
                ' A record whose three amounts are all zero counts as empty, so it is deleted and
                ' committed and the code below builds the period again from earlier data.
                If lNAstaveniaMzdObdobie.OdpocitatelneMinimum = 0 AndAlso lNAstaveniaMzdObdobie.MinimalnaMzda = 0 AndAlso lNAstaveniaMzdObdobie.MinHodinovaTarifa = 0 Then
                    uow.Delete(lNAstaveniaMzdObdobie)
                    uow.CommitChanges()
                Else
                    Return lNAstaveniaMzdObdobie
                End If
            End If
        End If

        ' Sorting by Rok and then Mesiac in ascending order makes lNastavenia(0) the earliest
        ' stored period.
        Dim lSortingCollection As New SortingCollection
        lSortingCollection.Add(New SortProperty(NameOf(tNastaveniaPamGlobal.Rok), SortingDirection.Ascending))
        lSortingCollection.Add(New SortProperty(NameOf(tNastaveniaPamGlobal.Mesiac), SortingDirection.Ascending))

        Dim lNastavenia As XPCollectionSun(Of tNastaveniaPamGlobal)
        ' ak je len 1 zaznam a rok  skopiruje sa aj pre  ďalší rok  !!!!!

        'vymaz duplicity
        NastaveniaEcoSun.SkontrolujDuplicityNastaveniaPAM(uow.AplikaciaDataEcoSun)

        ' Only the year is filtered. For a requested year Y, every record of Y or an earlier year
        ' is loaded, whatever its month.
        lNastavenia = New XPCollectionSun(Of tNastaveniaPamGlobal)(uow, CriteriaOperator.Parse(String.Format("{0}<=?", NameOf(tNastaveniaPamGlobal.Rok)), in_Rok), lSortingCollection.ToArray)

        ' With no earlier settings at all, a record is created that has only the period set and
        ' every other field at its default.
        If lNastavenia.Count = 0 Then
            lNAstaveniaMzdObdobie = New tNastaveniaPamGlobal(uow)
            lNAstaveniaMzdObdobie.Mesiac = in_Mesiac
            lNAstaveniaMzdObdobie.Rok = in_Rok
            lNAstaveniaMzdObdobie.SaveAndCommit()
        Else

            ' This lookup is needed because the collection's first element is the oldest period,
            ' not necessarily the requested one. Duplicates were already removed by
            ' SkontrolujDuplicityNastaveniaPAM, so FindObject has at most one candidate.
            lNAstaveniaMzdObdobie = uow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tNastaveniaPamGlobal.Mesiac), NameOf(tNastaveniaPamGlobal.Rok)), in_Mesiac, in_Rok))

            If lNAstaveniaMzdObdobie Is Nothing Then
                lNAstaveniaMzdObdobie = lNastavenia(0)
                'kontrola ci toto obdobie v kolekcii nahodou existuje..... LEPSIE BY VYGLADALO ZISTIT KOLKE OBDOBIA SA NACHADZAJU V KOLEKCII ..... a
                'pokusadme oddobia co nie su dostupne a vyuzitip X Min., ale tak ..... 
                If lNAstaveniaMzdObdobie.Mesiac <> in_Mesiac OrElse lNAstaveniaMzdObdobie.Rok <> in_Rok Then
                    ' Source and target session are the same uow, so the copy lives next to the
                    ' original. Example: the earliest record is month 1 of year Y-1 and month 3 of
                    ' year Y is requested, so a copy of that record is stamped 3/Y and committed.
                    Dim lCopyMov As New CopyXPOHelper(uow, uow)
                    lNAstaveniaMzdObdobie = lCopyMov.Copy(lNastavenia(0))

                    lNAstaveniaMzdObdobie.Mesiac = in_Mesiac
                    lNAstaveniaMzdObdobie.Rok = in_Rok

                    lNAstaveniaMzdObdobie.SaveAndCommit()


                End If
            End If
        End If


        Return lNAstaveniaMzdObdobie


    End Function

    ''' <summary>
    ''' Fills Mesiac and Rok from the Od date for records that have a date but no month yet.
    ''' Example: Od on 15.3 of year Y gives Mesiac 3 and Rok Y.
    ''' </summary>
    Private Sub PamKmenParametreMesiacRok(ByVal lAplikaciaData As AplikaciaData)

        'do filtra zamestnanci.date.mesiac.minute
        Dim lMzdyUdajePredchMes As New XPCollectionSun(Of tPamKmenParametre)(uow, True)
        For Each lPPUdaje As tPamKmenParametre In lMzdyUdajePredchMes
            ' Comparing a DateTime with Nothing tests for the default value, so records with an
            ' unset date are skipped. Records whose Mesiac is already non-zero are also left
            ' alone, so a rerun changes nothing.
            If lPPUdaje.Od <> Nothing AndAlso lPPUdaje.Mesiac = 0 Then
                lPPUdaje.Mesiac = lPPUdaje.Od.Month
                lPPUdaje.Rok = lPPUdaje.Od.Year
                ' Each changed record is committed on its own, so the records updated before a
                ' failure stay saved.
                lPPUdaje.SaveAndCommit()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Works like PamKmenParametreMesiacRok, but takes the period from PlatnostOd of the
    ''' tKmenParametre records.
    ''' </summary>
    Private Sub KmenParametreMesiacRok(ByVal lAplikaciaData As AplikaciaData)

        'do filtra zamestnanci.date.mesiac.minute
        Dim lMzdyUdajePredchMes As New XPCollectionSun(Of tKmenParametre)(uow, True)
        For Each lKmen As tKmenParametre In lMzdyUdajePredchMes
            If lKmen.PlatnostOd <> Nothing AndAlso lKmen.Mesiac = 0 Then
                lKmen.Mesiac = lKmen.PlatnostOd.Month
                lKmen.Rok = lKmen.PlatnostOd.Year
                lKmen.SaveAndCommit()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Works like the other backfills, but on tPamPracovnyPomerParametre and its PlatnostOd.
    ''' </summary>
    Private Sub PamPracovnyPomerParametreMesiacRok(ByVal lAplikaciaData As AplikaciaData)

        'do filtra zamestnanci.date.mesiac.minute
        Dim lMzdyUdajePredchMes As New XPCollectionSun(Of tPamPracovnyPomerParametre)(uow, True)
        For Each lPPUdaje As tPamPracovnyPomerParametre In lMzdyUdajePredchMes
            If lPPUdaje.PlatnostOd <> Nothing AndAlso lPPUdaje.Mesiac = 0 Then
                lPPUdaje.Mesiac = lPPUdaje.PlatnostOd.Month
                lPPUdaje.Rok = lPPUdaje.PlatnostOd.Year
                lPPUdaje.SaveAndCommit()
            End If
        Next
    End Sub


    ''' <summary>
    ''' Returns the version of the payroll item with code in_Kod whose PlatnostOd is the latest one
    ''' not after lDate. Example: versions valid from 1.1 and 1.7 with lDate on 15.5 return the 1.1
    ''' version.
    ''' </summary>
    Public Function VytvorAktualnuDefiniciuMzdovejPolozky(ByVal in_Kod As String, ByVal lDate As DateTime, ByVal in_Uow As UnitOfWorkEcoSun) As tDefiniciaMzdovaPolozka

        If IsNothing(in_Uow) Then

            ' Without a session, the class-level dc_DefiniciaMzdovaPolozka query is used. If no
            ' version matches, ToList(0) throws ArgumentOutOfRangeException instead of returning
            ' Nothing.
            Return dc_DefiniciaMzdovaPolozka.Where(Function(a) a.Kod = in_Kod AndAlso a.PlatnostOd <= lDate).OrderByDescending(Function(a) a.PlatnostOd).Take(1).ToList(0)

        Else

            ' This local query hides the class-level one, so the search runs in the caller's
            ' session.
            Dim dc_DefiniciaMzdovaPolozka As New XPQuery(Of tDefiniciaMzdovaPolozka)(in_Uow)

            Return dc_DefiniciaMzdovaPolozka.Where(Function(a) a.Kod = in_Kod AndAlso a.PlatnostOd <= lDate).OrderByDescending(Function(a) a.PlatnostOd).Take(1).ToList(0)

        End If

    End Function
    ''' <summary>
    ''' Each child node of the OdvodySP document is one validity period: its first child holds the
    ''' date, and named elements hold the assessment base limits and rates for each insurance fund.
    ''' A row is only inserted for a period that is missing, and existing rows are never updated
    ''' from the file.
    ''' </summary>
    Private Sub AktualizujOdvodySocPoistovna(ByVal lAplikaciaData As AplikaciaData)

        Dim lOdvod As tSocPoistovnaOdvody
        Dim lPlatnostOdString As String

        Dim lSubor As String
        lSubor = _
            lAplikaciaData.DajDefDataXml("OdvodySP", EnumDefDir.eConfig, "xml")

        Dim lXMLdoc As New XmlDocument
        lXMLdoc.Load(lSubor)

        Dim lStatSlovakia As tStat
        ' The state with two-letter code SK is stored on new rows and narrows the lookup; it may
        ' be absent.
        lStatSlovakia = uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.Skratka2)), "SK"))

        For Each bUzol As XmlNode In lXMLdoc.DocumentElement.ChildNodes


            lPlatnostOdString = NameOf(tSocPoistovnaOdvody.PlatnostOd)

            ' Without the SK state, an existing row for the same date is found whatever state it
            ' belongs to.
            If lStatSlovakia Is Nothing Then
                ' The lookup parses the date with CDate under the current culture, but a new row
                ' gets it through ParseExact with dd.MM.yyyy. Both must give the same date, or
                ' each run inserts the period again.
                lOdvod = CType(uow.FindObject(GetType(tSocPoistovnaOdvody), _
                                                CriteriaOperator.Parse(lPlatnostOdString & "=?", CDate(bUzol.ChildNodes(0).InnerXml))), _
                                  tSocPoistovnaOdvody)
            Else
                lOdvod = CType(uow.FindObject(GetType(tSocPoistovnaOdvody), _
                                                CriteriaOperator.Parse(lPlatnostOdString & "=? And OdvodPreStat.Oid=?", CDate(bUzol.ChildNodes(0).InnerXml), lStatSlovakia.Oid)), _
                                  tSocPoistovnaOdvody)
            End If

            If lOdvod Is Nothing Then

                lOdvod = New tSocPoistovnaOdvody(uow)

                lOdvod.OdvodPreStat = lStatSlovakia
                lOdvod.PlatnostOd = Date.ParseExact(bUzol.ChildNodes(0).InnerXml, "dd.MM.yyyy", Nothing)

                ' Each element must exist in the node: a missing name returns Nothing, and reading
                ' InnerXml from it throws NullReferenceException.
                lOdvod.NpMinimalnyVZ = bUzol("NpMinimalnyVZ").InnerXml
                lOdvod.NpMaximalnyVZ = bUzol("NpMaximalnyVZ").InnerXml
                lOdvod.NpOdvodZamestnanec = bUzol("NpOdvodZamestnanec").InnerXml
                lOdvod.NpOdvodZamestnavatel = bUzol("NpOdvodZamestnavatel").InnerXml
                lOdvod.NpOdvodZamestnanecZnizeny = bUzol("NpOdvodZamestnanecZnizeny").InnerXml
                lOdvod.NpOdvodZamestnavatelZnizeny = bUzol("NpOdvodZamestnavatelZnizeny").InnerXml

                lOdvod.SpMinimalnyVZ = bUzol("SpMinimalnyVZ").InnerXml
                lOdvod.SpMaximalnyVZ = bUzol("SpMaximalnyVZ").InnerXml
                lOdvod.SpOdvodZamestnanec = bUzol("SpOdvodZamestnanec").InnerXml
                lOdvod.SpOdvodZamestnavatel = bUzol("SpOdvodZamestnavatel").InnerXml
                lOdvod.SpOdvodZamestnanecZnizeny = bUzol("SpOdvodZamestnanecZnizeny").InnerXml
                lOdvod.SpOdvodZamestnavatelZnizeny = bUzol("SpOdvodZamestnavatelZnizeny").InnerXml

                lOdvod.IpMinimalnyVZ = bUzol("IpMinimalnyVZ").InnerXml
                lOdvod.IpMaximalnyVZ = bUzol("IpMaximalnyVZ").InnerXml
                lOdvod.IpOdvodZamestnanec = bUzol("IpOdvodZamestnanec").InnerXml
                lOdvod.IpOdvodZamestnavatel = bUzol("IpOdvodZamestnavatel").InnerXml
                lOdvod.IpOdvodZamestnanecZnizeny = bUzol("IpOdvodZamestnanecZnizeny").InnerXml
                lOdvod.IpOdvodZamestnavatelZnizeny = bUzol("IpOdvodZamestnavatelZnizeny").InnerXml

                lOdvod.PvnMinimalnyVZ = bUzol("PvnMinimalnyVZ").InnerXml
                lOdvod.PvnMaximalnyVZ = bUzol("PvnMaximalnyVZ").InnerXml
                lOdvod.PvnOdvodZamestnanec = bUzol("PvnOdvodZamestnanec").InnerXml
                lOdvod.PvnOdvodZamestnavatel = bUzol("PvnOdvodZamestnavatel").InnerXml
                lOdvod.PvnOdvodZamestnanecZnizeny = bUzol("PvnOdvodZamestnanecZnizeny").InnerXml
                lOdvod.PvnOdvodZamestnavatelZnizeny = bUzol("PvnOdvodZamestnavatelZnizeny").InnerXml
                lOdvod.PfpOdvodZamestnavatel = bUzol("PfpOdvodZamestnavatel").InnerXml
                lOdvod.PfpOdvodZamestnavatelZnizeny = bUzol("PfpOdvodZamestnavatelZnizeny").InnerXml

                lOdvod.UpMinimalnyVZ = bUzol("UpMinimalnyVZ").InnerXml
                lOdvod.UpMaximalnyVZ = bUzol("UpMaximalnyVZ").InnerXml
                lOdvod.UpOdvodZamestnavatel = bUzol("UpOdvodZamestnavatel").InnerXml
                lOdvod.UpOdvodZamestnavatelZnizeny = bUzol("UpOdvodZamestnavatelZnizeny").InnerXml

                lOdvod.GpMinimalnyVZ = bUzol("GpMinimalnyVZ").InnerXml
                lOdvod.GpMaximalnyVZ = bUzol("GpMaximalnyVZ").InnerXml
                lOdvod.GpOdvodZamestnavatel = bUzol("GpOdvodZamestnavatel").InnerXml
                lOdvod.GpOdvodZamestnavatelZnizeny = bUzol("GpOdvodZamestnavatelZnizeny").InnerXml

                lOdvod.RfsMinimalnyVZ = bUzol("RfsMinimalnyVZ").InnerXml
                lOdvod.RfsMaximalnyVZ = bUzol("RfsMaximalnyVZ").InnerXml
                lOdvod.RfsOdvodZamestnavatel = bUzol("RfsOdvodZamestnavatel").InnerXml
                lOdvod.RfsOdvodZamestnavatelZnizeny = bUzol("RfsOdvodZamestnavatelZnizeny").InnerXml

                ' The row is committed alone, so the periods stored before a malformed node stay
                ' saved.
                lOdvod.SaveAndCommit()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills the PAM lookup tables in a fixed order, each step in its own session.
    ''' </summary>
    Public Sub NaplnenieCiselnikovPAM(ByVal lAplikaciaData As AplikaciaData)

        CiselnikZdravotnychStavov(lAplikaciaData)

        ZakladnyPlanovaciKalendar(lAplikaciaData)

        PracovneFunkciePam(lAplikaciaData)

        DovodyUkonceniaPracovnehoPomeru(lAplikaciaData)

        ZmazTlacakPam(lAplikaciaData)

        NaplnenieParImportDochadzka(lAplikaciaData)

    End Sub

    ''' <summary>
    ''' Ensures an attendance import parameter exists for each of a fixed set of payroll item codes.
    ''' Codes with no definition in the database are skipped.
    ''' </summary>
    Private Sub NaplnenieParImportDochadzka(ByVal lAplikaciaData As AplikaciaData)

        Using lUow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lOdchylka1034 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1034"))
            Dim lOdchylka1031 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1031"))
            Dim lOdchylka10311 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "10311"))
            Dim lOdchylka10312 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "10312"))
            Dim lOdchylka1131 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1131"))
            Dim lOdchylka11311 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "11311"))
            Dim lOdchylka11312 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "11312"))
            Dim lOdchylka1032 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1032"))
            Dim lOdchylka1035 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1035"))
            Dim lOdchylka1038 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1038"))
            Dim lOdchylka1039 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1039"))
            Dim lOdchylka1042 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1042"))
            Dim lOdchylka1043 = lUow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "1043"))


            ' This variable only serves as the ByRef output of NovyParameter; each call overwrites
            ' it and the last value is not used.
            Dim lParImportDochadzka As tParImportDochadzka = Nothing

            NovyParameter(lOdchylka1034, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka1031, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka10311, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka10312, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka1131, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka11311, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka11312, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka1032, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka1035, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka1038, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka1039, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka1042, lParImportDochadzka, lUow)
            NovyParameter(lOdchylka1043, lParImportDochadzka, lUow)


            ' The objects created by NovyParameter are only in lUow until this single commit, so
            ' an exception before it saves none of them.
            lUow.CommitChanges()

        End Using


    End Sub

    ''' <summary>
    ''' Returns the existing parameter for the deviation's code, or creates one in pUow without
    ''' committing it. Persisting it is left to the caller. Only lParImport is reassigned, despite
    ''' ByRef on all parameters.
    ''' </summary>
    Private Sub NovyParameter(ByRef lOdchyl As tDefiniciaMzdovaPolozka, ByRef lParImport As tParImportDochadzka, ByRef pUow As UnitOfWorkEcoSun)
        If Not lOdchyl Is Nothing Then
            lParImport = pUow.FindObject(Of tParImportDochadzka)(CriteriaOperator.Parse("Odchylka.Kod=?", lOdchyl.Kod))
            If lParImport Is Nothing Then
                lParImport = New tParImportDochadzka(pUow)
                lParImport.Odchylka = lOdchyl
            End If
        End If
    End Sub


    ''' <summary>
    ''' Loads termination reasons from cisDovodUkonceniaPP. A reason is identified by its validity
    ''' date together with its trimmed kodukoncenia, so the same code may exist for several dates.
    ''' </summary>
    Private Sub DovodyUkonceniaPracovnehoPomeru(ByVal lAplikaciaData As AplikaciaData)

        Using lUow = New UnitOfWorkEcoSun(lAplikaciaData)

            Dim lDovodUkonceniaPP As tDovodSkonceniaPP


            Dim lSubor As String

            lSubor = lAplikaciaData.DajDefDataXml("cisDovodUkonceniaPP", EnumDefDir.eConfig, "xml")

            Dim lXMLdoc As New XmlDocument
            lXMLdoc.Load(lSubor)

            For Each bUzol As XmlNode In lXMLdoc.DocumentElement.ChildNodes

                ' As with the insurance rates, the lookup parses the date with CDate while the
                ' insert uses ParseExact, so both must read the file's date the same way.
                lDovodUkonceniaPP = lUow.FindObject(Of tDovodSkonceniaPP)(CriteriaOperator.Parse("PlatnostOd=? And Kod=?", CDate(bUzol.ChildNodes(0).InnerXml), bUzol.Item("kodukoncenia").InnerXml.ToString().Trim()))


                If lDovodUkonceniaPP Is Nothing Then
                    lDovodUkonceniaPP = New tDovodSkonceniaPP(lUow)
                    lDovodUkonceniaPP.PlatnostOd = Date.ParseExact(bUzol.ChildNodes(0).InnerXml, "dd.MM.yyyy", Nothing)
                    lDovodUkonceniaPP.Kod = bUzol.Item("kodukoncenia").InnerXml.ToString().Trim()
                    lDovodUkonceniaPP.Popis = bUzol.Item("popis").InnerXml.ToString().Trim()
                    ' Save only queues the object in lUow, and everything is written by the commit
                    ' after the loop.
                    lDovodUkonceniaPP.Save()

                End If
            Next

            lUow.CommitChanges()

        End Using

    End Sub

    ''' <summary>
    ''' Makes sure the fallback working function f000 exists, creating it in the THP category when
    ''' it is missing.
    ''' </summary>
    Private Sub PracovneFunkciePam(ByVal lAplikaciaData As AplikaciaData)

        Using lUow = New UnitOfWorkEcoSun(lAplikaciaData)

            Dim lPracovnaFunkciaINEpam = lUow.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCisPracFunkciaPam.Kod)), "f000"))

            If lPracovnaFunkciaINEpam Is Nothing Then

                lPracovnaFunkciaINEpam = New tCisPracFunkciaPam(lUow)
                lPracovnaFunkciaINEpam.Kod = "f000"
                lPracovnaFunkciaINEpam.Nazov = "THP zamestnanec"
                lPracovnaFunkciaINEpam.Kategoria = enumKategoriaCinnostPam.THP_zamestnanci

                lUow.CommitChanges()
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Runs KontrolaZaklPlanKalendara in its own session, passing Date.MinValue for both dates.
    ''' </summary>
    Private Sub ZakladnyPlanovaciKalendar(ByVal lAplikaciaData As AplikaciaData)

        Using lUow = New UnitOfWorkEcoSun(lAplikaciaData)

            KontrolaZaklPlanKalendara(lUow, Date.MinValue, Date.MinValue)

        End Using

    End Sub


End Class

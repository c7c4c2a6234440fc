' Imports invoice headers and their line items from an external MSSQL database into the
' application's own database through two XPO units of work. UowAnywhere reads source rows with raw
' SQL mapped onto import classes, and UowCRM finds or creates the matching target objects. A
' constructor must run first to open the source connection; if that fails, UowAnywhere stays
' Nothing and both import methods do nothing. Headers must be imported before items, because each
' item finds its header by the document number the header import wrote. Text compare mode makes
' string "=" comparisons in this file case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Public Class ImportZaldenia
    Private oAplikaciaData As AplikaciaDataSelnerix
    Private AplikaciaWin As AplikaciaWin
    Private UowCRM As UnitOfWorkSelneRix
    Private UowAnywhere As UnitOfWork
    Public pocetSpracovanych As Long = 0
    ''' <summary>
    ''' When True, splash progress and the connection warning are not shown, so imports can run
    ''' without a user interface.
    ''' </summary>
    Public spustenieNaPozadi As Boolean = False
    ''' <summary>
    ''' Set only by UpdateField, once any field actually received a different value.
    ''' </summary>
    Private bolZmeneny As Boolean = False
    ''' <summary>
    ''' Set when the source data layer could not be created; exposed through chybaPriPripajani.
    ''' </summary>
    Private bolaChyba As Boolean = False
    Private connectionString As String
    Private VlastnaOrganizacia As tOrganizacia
    Dim akaChyba As String = String.Empty

    ''' <summary>
    ''' Lets the caller check, right after construction, whether the source connection failed before
    ''' it calls the import methods.
    ''' </summary>
    Public ReadOnly Property chybaPriPripajani As Boolean
        Get
            Return bolaChyba
        End Get
    End Property

    ''' <summary>
    ''' Reads the source connection from the second line of Zaldenia.dat in the application
    ''' directory, opens the target unit of work, then tries to open the source one.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaDataSelnerix, lSpustenieNaPozadi As Boolean)
        Dim ldataLayer As IDataLayer = Nothing
        Dim databaseServer As String = ""
        Dim organizacia As String = ""
        Dim uzivatel As String = ""
        Dim heslo As String = ""

        spustenieNaPozadi = lSpustenieNaPozadi

        oAplikaciaData = lAplikaciaData

        'Pripojim sa k databaze Belexu
        '1. server; 2. databaza; 3. uzivatel; 4. heslo
        Dim rozdelenyRetazec = NacitajPripajaciRetazec(Path.Combine(oAplikaciaData.Cesty.Adresar, "Zaldenia.dat"), 2).Split(";")

        ' The line must split into exactly four parts: server, database, user and password. A
        ' missing or short file line gives "", which splits into one part, so all four values stay
        ' empty and the connection is attempted with them. A missing file makes the StreamReader
        ' throw here, outside the Try.
        If rozdelenyRetazec.Length = 4 Then
            databaseServer = rozdelenyRetazec(0)
            organizacia = rozdelenyRetazec(1)
            uzivatel = rozdelenyRetazec(2)
            heslo = rozdelenyRetazec(3)
        End If

        'Pripojim sa k SelneRix databaze
        UowCRM = New UnitOfWorkSelneRix(oAplikaciaData)
        ' Looks up the application's own organization by its configured Oid in the target
        ' database.
        VlastnaOrganizacia = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid))

        connectionString = MSSqlConnectionProvider.GetConnectionString(databaseServer, uzivatel, heslo, organizacia)
        Try
            ' AutoCreateOption.None means XPO will not create or change the source schema; the
            ' tables must already exist.
            ldataLayer = XpoDefault.GetDataLayer(connectionString, AutoCreateOption.None)
            ' Replaces the process-wide default data layer, so other code that relies on
            ' XpoDefault now also points at the source database.
            XpoDefault.DataLayer = ldataLayer
            UowAnywhere = New UnitOfWork(ldataLayer)
        Catch ex As Exception
            bolaChyba = True
            akaChyba = "Nepodarilo sa pripojiť na MSSQL databázu '" + organizacia + "'"
        End Try

        ' The warning appears only in interactive runs; background callers must read
        ' chybaPriPripajani instead.
        If bolaChyba Then
            If lSpustenieNaPozadi = False Then
                Info.Vystraha(akaChyba)
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Same connection steps as the first constructor, but the application data comes from the
    ''' window object and spustenieNaPozadi keeps its default False, so a failure always shows the
    ''' warning.
    ''' </summary>
    Public Sub New(laplikaciawin As AplikaciaWin)
        Dim ldataLayer As IDataLayer = Nothing
        Dim databaseServer As String = ""
        Dim organizacia As String = ""
        Dim uzivatel As String = ""
        Dim heslo As String = ""

        Me.AplikaciaWin = laplikaciawin
        Me.oAplikaciaData = AplikaciaWin.AplikaciaData

        'Pripojim sa k databaze Belexu
        '1. server; 2. databaza; 3. uzivatel; 4. heslo
        Dim rozdelenyRetazec = NacitajPripajaciRetazec(Path.Combine(oAplikaciaData.Cesty.Adresar, "Zaldenia.dat"), 2).Split(";")

        If rozdelenyRetazec.Length = 4 Then
            databaseServer = rozdelenyRetazec(0)
            organizacia = rozdelenyRetazec(1)
            uzivatel = rozdelenyRetazec(2)
            heslo = rozdelenyRetazec(3)
        End If

        'Pripojim sa k SelneRix databaze
        UowCRM = New UnitOfWorkSelneRix(oAplikaciaData)
        VlastnaOrganizacia = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid))

        connectionString = MSSqlConnectionProvider.GetConnectionString(databaseServer, uzivatel, heslo, organizacia)
        Try
            ldataLayer = XpoDefault.GetDataLayer(connectionString, AutoCreateOption.None)
            XpoDefault.DataLayer = ldataLayer
            UowAnywhere = New UnitOfWork(ldataLayer)
        Catch ex As Exception
            bolaChyba = True
            akaChyba = "Nepodarilo sa pripojiť na MSSQL databázu '" + organizacia + "'"
        End Try

        If bolaChyba Then
            If Me.spustenieNaPozadi = False Then
                Info.Vystraha(akaChyba)
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Connects with fixed connection values and sets only UowAnywhere; oAplikaciaData and UowCRM
    ''' stay Nothing. Without a Try, a connection failure throws to the caller.
    ''' </summary>
    Public Sub New()
        connectionString = MSSqlConnectionProvider.GetConnectionString("dbserver.example", "importuser", "<password>", "IMPORT_DB")
        Dim ldataLayer As IDataLayer = XpoDefault.GetDataLayer(connectionString, AutoCreateOption.None)
        XpoDefault.DataLayer = ldataLayer
        UowAnywhere = New UnitOfWork(ldataLayer)
    End Sub

    Public Sub ImportVsetko()
        ' Headers first: ImportPoloziek links each item to a header by the Cislo that
        ' ImportHlaviciek stores.
        ImportHlaviciek()
        ImportPoloziek()
    End Sub
    ''' <summary>
    ''' Writes the member only when the current value is not Equal to the new one, and reports with
    ''' the return value whether it wrote.
    ''' </summary>
    Private Function UpdateField(lRecord As XPObjectObneDor, lFieldName As String, lNewValue As Object) As Boolean
        'metoda aktualizuje pole len vtedy, ked sa zmenil udaj ku povodnej hodnote
        If CType(lRecord.GetMemberValue(lFieldName), Object).Equals(lNewValue) = False Then
            lRecord.SetMemberValue(lFieldName, lNewValue)
            bolZmeneny = True
            Return True
        Else
            Return False
        End If
    End Function
    Public Sub ImportHlaviciek()
        Dim rok As String = UowCRM.AplikaciaDataSelneRix.Rok()
        'Pripojim sa k tabulke hlaviciek
        If UowAnywhere IsNot Nothing Then

            Dim rokCislo As Integer = 0
            ' A non-numeric year leaves rokCislo at 0, so the query filters on year 0. Only an
            ' integer is concatenated into the SQL.
            Integer.TryParse(rok, rokCislo)

            ' Each index must match the column's position in the SELECT, and each name its alias,
            ' e.g. item 5 "Firma" is the sixth column KRNAZ. Fourteen columns need indices 0 to
            ' 13.
            Dim loadOrder(13) As LoadDataMemberOrderItem
            Dim dotaz = "SELECT _ID as Id, CFAK as CisloFa, FAK, ICO, VOJ, KRNAZ As Firma, DATFAK As DatumV, DATSPL As DatumSplatnosti, " _
                        & "DATUM As DatumDanPln, SUMA As Celkom, ZAKLAD As Zaklad, DPH As Dph, ZRUS, MODAT FROM dbf_vfh " _
                         & "WHERE YEAR(DATUM) = " & rokCislo
            loadOrder(0) = New LoadDataMemberOrderItem(0, "Id")
            loadOrder(1) = New LoadDataMemberOrderItem(1, "CisloFa")
            loadOrder(2) = New LoadDataMemberOrderItem(2, "FAK")
            loadOrder(3) = New LoadDataMemberOrderItem(3, "ICO")
            loadOrder(4) = New LoadDataMemberOrderItem(4, "VOJ")
            loadOrder(5) = New LoadDataMemberOrderItem(5, "Firma")
            loadOrder(6) = New LoadDataMemberOrderItem(6, "DatumV")
            loadOrder(7) = New LoadDataMemberOrderItem(7, "DatumSplatnosti")
            loadOrder(8) = New LoadDataMemberOrderItem(8, "DatumDanPln")
            loadOrder(9) = New LoadDataMemberOrderItem(9, "Celkom")
            loadOrder(10) = New LoadDataMemberOrderItem(10, "Zaklad")
            loadOrder(11) = New LoadDataMemberOrderItem(11, "Dph")
            loadOrder(12) = New LoadDataMemberOrderItem(12, "ZRUS")
            loadOrder(13) = New LoadDataMemberOrderItem(13, "MODAT")
            Dim lListieky = UowAnywhere.GetObjectsFromQuery(Of tZaldeniaImportDokladVE)(loadOrder, dotaz)
            Dim dokladFENREVEL As tDokladVE = Nothing
            Dim j As Long = 0
            If lListieky.Count > 0 Then
                If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashInit(lListieky.Count, "Prebieha import dokladov z Ventusu", "Import dokladov z Ventusu", String.Empty)
            End If
            For Each dokladZaldenia As tZaldeniaImportDokladVE In lListieky
                j += 1
                If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashUpdate($"DokladVE : {"Faktúra č. " & dokladZaldenia.CisloFa & ", Firma = " & dokladZaldenia.Firma} ({j} z {lListieky.Count})", "", j)
                ' InTransaction also finds documents created earlier in this loop and not yet
                ' committed, so a repeated source Id updates one document instead of creating two.
                dokladFENREVEL = UowCRM.FindObject(Of tDokladVE)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Cislo = ?", dokladZaldenia.Id))
                If dokladFENREVEL Is Nothing Then
                    dokladFENREVEL = New tDokladVE(UowCRM)
                Else
                End If
                ' A non-empty cancellation mark deletes the target document; when none existed,
                ' the one just created is deleted again, so nothing is kept.
                If Not dokladZaldenia.ZRUS.IsEmpty() Then
                    dokladFENREVEL.Delete()
                Else
                    ImportDokladVE(dokladZaldenia, dokladFENREVEL)
                End If
            Next
            If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashClose()
            ' One commit after the loop saves all headers together; an exception inside the loop
            ' leaves them uncommitted.
            UowCRM.CommitChanges()
        End If
    End Sub
    Private Sub ImportDokladVE(dokladZaldenia As tZaldeniaImportDokladVE, ByRef dokladFENREVEL As tDokladVE)
        ' Looked up by name on each call; when no type has this name, Typ is set to Nothing.
        Dim typOrg As tDokladTyp = UowCRM.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Nazov = ?", "Výdaj externý"))
        ' These flags are set before any field assignment below.
        dokladFENREVEL.AplikacnaLogikaVypnuta = True
        dokladFENREVEL.PovolDuplicituFA = True
        dokladFENREVEL.PovolDuplicituDL = True
        dokladFENREVEL.Cislo = dokladZaldenia.Id
        dokladFENREVEL.CisloFa = dokladZaldenia.CisloFa
        ' "F", any unknown value and, by text compare, "f" give FA without Dobropis; only "D" or
        ' "d" sets Dobropis.
        If dokladZaldenia.FAK = "F" Then
            dokladFENREVEL.FA = True
            dokladFENREVEL.Dobropis = False
        ElseIf dokladZaldenia.FAK = "D" Then
            dokladFENREVEL.FA = True
            dokladFENREVEL.Dobropis = True
        Else
            dokladFENREVEL.FA = True
            dokladFENREVEL.Dobropis = False
        End If
        ' An empty ICO leaves the document without an organization.
        dokladFENREVEL.Organizacia = GetOrganizacia(dokladZaldenia.Firma, dokladZaldenia.ICO)
        dokladFENREVEL.DatumV = dokladZaldenia.DatumV
        dokladFENREVEL.DatumSplatnosti = dokladZaldenia.DatumSplatnosti
        dokladFENREVEL.DatumDanPln = dokladZaldenia.DatumDanPln
        ' Datum takes the same DATUM column the query filters by year.
        dokladFENREVEL.Datum = dokladZaldenia.DatumDanPln
        dokladFENREVEL.Celkom = dokladZaldenia.Celkom
        dokladFENREVEL.Zaklad = dokladZaldenia.Zaklad
        dokladFENREVEL.Dph = dokladZaldenia.Dph
        dokladFENREVEL.Typ = typOrg
    End Sub
    Private Function GetOrganizacia(ByVal lOrganizaciaNazov As String, ByVal lOrganizaciaICO As String) As tOrganizacia
        If String.IsNullOrEmpty(lOrganizaciaICO) Then Return Nothing
        ' Matching uses the trimmed ICO; InTransaction finds organizations created earlier in this
        ' run, so two documents with ICO " 123" and "123" share one new organization. An existing
        ' organization keeps its name.
        Dim FENREVEL_Organizacia As tOrganizacia = UowCRM.FindObject(Of tOrganizacia)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("ICO = ?", lOrganizaciaICO.Trim))
        If FENREVEL_Organizacia Is Nothing Then
            FENREVEL_Organizacia = New tOrganizacia(UowCRM)
            FENREVEL_Organizacia.Nazov = lOrganizaciaNazov
            FENREVEL_Organizacia.ICO = lOrganizaciaICO.Trim
        End If
        Return FENREVEL_Organizacia
    End Function
    ''' <summary>
    ''' Reads every item row without a year filter, unlike the header import.
    ''' </summary>
    Public Sub ImportPoloziek()
        'Pripojim sa k tabulke poloziek
        If UowAnywhere IsNot Nothing Then
            ' Nine columns, indices 0 to 8, in the same order as the SELECT aliases.
            Dim loadOrder(8) As LoadDataMemberOrderItem
            Dim dotaz = "SELECT _ID as Id, IDVF, REG As Cislo, NAZOV As Nazov, SORTIMENT As Sortiment, MNOZ As Vydaj, " _
                        & "PCBDPH As CenaBezDph, SDPH As Dph, PREC As CenaDph FROM dbf_vfp"
            loadOrder(0) = New LoadDataMemberOrderItem(0, "Id")
            loadOrder(1) = New LoadDataMemberOrderItem(1, "IDVF")
            loadOrder(2) = New LoadDataMemberOrderItem(2, "Cislo")
            loadOrder(3) = New LoadDataMemberOrderItem(3, "Nazov")
            loadOrder(4) = New LoadDataMemberOrderItem(4, "Sortiment")
            loadOrder(5) = New LoadDataMemberOrderItem(5, "Vydaj")
            loadOrder(6) = New LoadDataMemberOrderItem(6, "CenaBezDph")
            loadOrder(7) = New LoadDataMemberOrderItem(7, "Dph")
            loadOrder(8) = New LoadDataMemberOrderItem(8, "CenaDph")
            Dim lListieky = UowAnywhere.GetObjectsFromQuery(Of tZaldeniaImportPolFS)(loadOrder, dotaz)
            Dim polozkaFSOAS As tPolFS = Nothing
            Dim j As Long = 0
            If lListieky.Count > 0 Then
                If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashInit(lListieky.Count, "Prebieha import položiek z Ventusu", "Import položiek z Ventusu", String.Empty)
            End If
            For Each polZaldenia As tZaldeniaImportPolFS In lListieky
                j += 1
                If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashUpdate($"Položka dokladu VE : {"Položka č. " & polZaldenia.Cislo & ", Nazov = " & polZaldenia.Nazov} ({j} z {lListieky.Count})", "", j)
                ' Zaznam holds the source Id, so it is compared as a string. No InTransaction is
                ' needed because each item is committed before the next lookup.
                polozkaFSOAS = UowCRM.FindObject(Of tPolFS)(CriteriaOperator.Parse("Zaznam = ?", polZaldenia.Id.ToString))
                If polozkaFSOAS Is Nothing Then
                    polozkaFSOAS = New tPolFS(UowCRM)
                Else
                End If
                ImportPolFS(polZaldenia, polozkaFSOAS)
                ' Commits after every item, so earlier items stay saved if a later one fails.
                UowCRM.CommitChanges()
            Next
            If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashClose()
        End If
    End Sub
    Private Sub ImportPolFS(polozkaZaldenia As tZaldeniaImportPolFS, ByRef polozkaFENREVEL As tPolFS)
        polozkaFENREVEL.AplikacnaLogikaVypnuta = True
        ' IDVF refers to the source header Id, which ImportDokladVE stored in Cislo.
        Dim doklad As tDokladVE = UowCRM.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Cislo = ?", polozkaZaldenia.IDVF))
        ' When no header matches, only the flag is set on the item and none of its fields are
        ' filled.
        If doklad IsNot Nothing Then
            doklad.AplikacnaLogikaVypnuta = True
            polozkaFENREVEL.DokladFS = doklad
            polozkaFENREVEL.Zaznam = polozkaZaldenia.Id
            ' Empty source strings leave the existing Cislo and Nazov unchanged instead of
            ' clearing them.
            If Not String.IsNullOrEmpty(polozkaZaldenia.Cislo) Then polozkaFENREVEL.Cislo = polozkaZaldenia.Cislo.Trim
            If Not String.IsNullOrEmpty(polozkaZaldenia.Nazov) Then polozkaFENREVEL.Nazov = polozkaZaldenia.Nazov.Trim
            polozkaFENREVEL.PoznamkaText = polozkaZaldenia.Sortiment
            polozkaFENREVEL.Vydaj = polozkaZaldenia.Vydaj
            polozkaFENREVEL.CenaBezDph = polozkaZaldenia.CenaBezDph
            polozkaFENREVEL.CenaDph = polozkaZaldenia.CenaDph
        End If
    End Sub

    ''' <summary>
    ''' Skips riadokVSubore - 1 lines and returns the next one; with 2 it skips one line and returns
    ''' the second. A file with fewer lines gives an empty string.
    ''' </summary>
    Private Function NacitajPripajaciRetazec(cesta As String, riadokVSubore As Integer) As String
        'Metoda nacita pripajaci retazec k databaze z prislusneho suboru
        Dim riadok As String
        Using sr As StreamReader = New StreamReader(cesta)
            For i = 1 To riadokVSubore - 1
                riadok = sr.ReadLine
                If riadok Is Nothing Then
                    Return String.Empty
                End If
            Next
            riadok = sr.ReadLine()
            If riadok Is Nothing Then
                Return String.Empty
            End If
            Return riadok
        End Using

    End Function
End Class
End Namespace

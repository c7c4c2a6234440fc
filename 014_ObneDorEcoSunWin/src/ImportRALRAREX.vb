' Synchronizes staff, building objects, home officials and suppliers from a source database into
' the CRM's XPO unit of work, and builds approval workflow definitions from an Excel sheet. A
' constructor opens the source data layer as UowAnywhere. Each import method runs a raw SQL query
' through GetObjectsFromQuery, then for every row either updates the CRM record matched by Tag1
' through the Update* helpers or creates a new one. The helpers share the bolZmeneny flag, which
' each import loop reads to decide on a commit and then resets. With the user setting
' ProtokolovyRezimDomusImportu on, nothing is committed and some changes are logged instead.
' Option Compare Text makes every = and <> string comparison in the file ignore letter case.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraSpreadsheet
Imports System.IO
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class ImportRALRAREX
    ''' <summary>
    ''' Supplies settings, paths and property-size limits. Its user setting
    ''' ProtokolovyRezimDomusImportu is checked before every commit or SaveAndCommit in this class.
    ''' </summary>
    Dim oAplikaciaData As AplikaciaDataEcosun
    Dim AplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Target unit of work: every CRM lookup, creation and commit goes through it, so a change made
    ''' by one helper stays pending here until the next CommitChanges or SaveAndCommit. The
    ''' parameterless constructor leaves it Nothing.
    ''' </summary>
    Dim UowCRM As UnitOfWorkEcoSun
    ''' <summary>
    ''' Reads the source database. It stays Nothing when a constructor cannot open the data layer,
    ''' and each import method then returns at once.
    ''' </summary>
    Dim UowAnywhere As UnitOfWork
    Public pocetSpracovanych As Long = 0
    ''' <summary>
    ''' When True, the import methods skip every SplashInit, SplashUpdate and SplashClose call so
    ''' they can run without a window. No constructor assigns it, so a caller sets it after
    ''' construction.
    ''' </summary>
    Public spustenieNaPozadi As Boolean = False
    ''' <summary>
    ''' Read only by ImportDodavatel. True sends each newly created supplier to approval through
    ''' WfsHelper; False marks it approved directly.
    ''' </summary>
    Public soSchvalovanim As Boolean = False
    ''' <summary>
    ''' Change flag shared by the Update* helpers and the post helpers. They set it to True on any
    ''' change and never clear it. The import loops read it after a whole record has been processed,
    ''' commit or log, then reset it, so all changes of one record are judged together.
    ''' </summary>
    Private bolZmeneny As Boolean = False
    ''' <summary>
    ''' Set by a constructor when the source data layer cannot be opened; akaChyba keeps the message
    ''' text.
    ''' </summary>
    Private bolaChyba As Boolean = False
    ''' <summary>
    ''' Only the parameterless constructor assigns this field. The first constructor declares a
    ''' local variable of the same name.
    ''' </summary>
    Private connectionString As String
    ''' <summary>
    ''' The application's own organization, looked up by the Oid in the global settings. Imported
    ''' staff persons are attached to it and matched only within it.
    ''' </summary>
    Private VlastnaOrganizacia As tOrganizacia
    Private akaChyba As String = String.Empty

    ''' <summary>
    ''' Opens the source data layer from the connection string kept in ralrarex.dat in the
    ''' application directory, and prepares UowCRM and VlastnaOrganizacia for the imports. On
    ''' failure the error goes into akaChyba and is shown as a warning unless lSpustenieNaPozadi is
    ''' True. UowAnywhere is then left Nothing.
    ''' </summary>
    Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun, ByVal lSpustenieNaPozadi As Boolean)
        Dim anywherelayer As IDataLayer = Nothing

        oAplikaciaData = lAplikaciaData
        UowCRM = New UnitOfWorkEcoSun(oAplikaciaData)
        ' Resolving the organization inside UowCRM gives an object owned by this unit of work. XPO
        ' does not allow mixing sessions, so this is what lets it be assigned to
        ' tOsoba.Organizacia later.
        VlastnaOrganizacia = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid))

        Try
            ' Only the first line of ralrarex.dat is used as the connection string. The other
            ' constructor reads the whole file instead.
            Dim connectionString As String = File.ReadAllLines(oAplikaciaData.Cesty.Adresar & "\ralrarex.dat").ElementAt(0).ToString()
            ' AutoCreateOption.None keeps XPO from creating or altering tables in the source
            ' database, which is only read through raw SQL queries.
            anywherelayer = XpoDefault.GetDataLayer(connectionString, DevExpress.Xpo.DB.AutoCreateOption.None)
            ' Assigning XpoDefault.DataLayer makes this layer the process-wide default. Any XPO
            ' session created later without an explicit layer will use the source database as
            ' well.
            XpoDefault.DataLayer = anywherelayer
            UowAnywhere = New UnitOfWork(anywherelayer)
        Catch ex As Exception
            ' The exception is kept rather than rethrown, so construction still succeeds. The
            ' imports then do nothing because UowAnywhere is Nothing.
            bolaChyba = True
            akaChyba = $"ERROR: {ex.Message}"
        End Try

        If bolaChyba Then
            If Not lSpustenieNaPozadi Then Info.Vystraha(akaChyba)
        Else

        End If
    End Sub

    ''' <summary>
    ''' Does the same setup as the first constructor, but takes the application data from the window
    ''' object and keeps AplikaciaWin. ImportDefinicieSchvalovania and supplier approval need that
    ''' reference. Here the whole file text serves as the connection string.
    ''' </summary>
    Sub New(ByVal laplikaciawin As AplikaciaWin)
        Dim anywherelayer As IDataLayer = Nothing

        AplikaciaWin = laplikaciawin
        oAplikaciaData = AplikaciaWin.AplikaciaData
        UowCRM = New UnitOfWorkEcoSun(oAplikaciaData)
        VlastnaOrganizacia = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia.Oid))

        Try
            anywherelayer = XpoDefault.GetDataLayer(My.Computer.FileSystem.ReadAllText(Path.Combine(oAplikaciaData.Cesty.Adresar & "\ralrarex.dat")), DevExpress.Xpo.DB.AutoCreateOption.None)

            XpoDefault.DataLayer = anywherelayer
            UowAnywhere = New UnitOfWork(anywherelayer)

        Catch ex As Exception
            bolaChyba = True
            akaChyba = $"ERROR: {ex.Message}"
        End Try

        If bolaChyba Then
            ' At this point spustenieNaPozadi still holds its initial False, so a failure here is
            ' always shown as a warning.
            If Not spustenieNaPozadi Then Info.Vystraha(akaChyba)
        Else

        End If
    End Sub

    ''' <summary>
    ''' Opens a source connection built by XPO's SQL Anywhere connection provider and leaves the CRM
    ''' side untouched. oAplikaciaData, UowCRM and VlastnaOrganizacia stay Nothing, while every
    ''' import method also works through UowCRM.
    ''' </summary>
    Sub New()
        connectionString = DevExpress.Xpo.DB.AsaConnectionProvider.GetConnectionString("sql", "<database>", "<user>", "<password>")

        Dim anywherelayer As IDataLayer = XpoDefault.GetDataLayer(connectionString, DevExpress.Xpo.DB.AutoCreateOption.None)
        XpoDefault.DataLayer = anywherelayer
        UowAnywhere = New UnitOfWork(anywherelayer)
    End Sub
    ''' <summary>
    ''' The order matters. ImportObjektyDomus links staff posts through GetOsobaTEK, which finds
    ''' persons by the Tag1 and Funkcia written by ImportOsobyDomus. ImportDomoviFunkcionariDomus
    ''' attaches officials to organizations found by the Tag1 that ImportObjektyDomus stores.
    ''' Suppliers depend on neither and run last.
    ''' </summary>
    Public Sub ImportVsetkoDomus()
        ImportOsobyDomus()

        ImportObjektyDomus()
        ImportDomoviFunkcionariDomus()
        ImportDodavatelia()
    End Sub
    ''' <summary>
    ''' Writes the value only when it differs, then raises bolZmeneny, so an unchanged record causes
    ''' no commit and no log entry. The test is VB's late-bound &lt;&gt; under Option Compare Text.
    ''' It ignores letter case and treats Nothing as an empty string. For example, stored "Novák"
    ''' against incoming "NOVÁK", or Nothing against "", both count as unchanged.
    ''' </summary>
    Private Function UpdateField(ByVal lRecord As XPObjectObneDor, ByVal lFieldName As String, ByVal lNewValue As String) As Boolean
        If lRecord.GetMemberValue(lFieldName) <> lNewValue Then
            lRecord.SetMemberValue(lFieldName, lNewValue)
            bolZmeneny = True
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Syncs a reference to a lookup table. It reads the lookup object held in lFieldNameRecord and
    ''' compares its lFieldNameTable value with lNewValue. On a difference it points the reference
    ''' at the first lookup row whose lFieldNameTable equals lNewValue. No lookup row is ever
    ''' created; with no match the reference is cleared. For example, a person with Titul "Ing." who
    ''' receives "Mgr." ends up with Titul Nothing if no tTitul "Mgr." exists.
    ''' </summary>
    Private Function UpdateFieldTabulka(ByVal lRecord As XPObjectObneDor, ByVal lTableType As Type, ByVal lFieldNameRecord As String, ByVal lFieldNameTable As String, ByVal lNewValue As String) As Boolean
        Dim tabulka As XPObjectObneDor = lRecord.GetMemberValue(lFieldNameRecord)
        Dim tabulkaObject As Object
        Dim tabulkaValue As Object = Nothing

        ' A missing reference leaves tabulkaValue Nothing. That equals an empty lNewValue in the
        ' test below, so an empty source value on an empty reference is no change.
        If tabulka IsNot Nothing Then tabulkaValue = tabulka.GetMemberValue(lFieldNameTable)
        If tabulkaValue <> lNewValue Then
            ' FindObject with XPO's default evaluation searches the database. It does not see
            ' objects created in UowCRM that have not been committed yet.
            tabulkaObject = UowCRM.FindObject(lTableType, CriteriaOperator.Parse(lFieldNameTable & " = ?", lNewValue))
            If tabulkaObject IsNot Nothing Then
                lRecord.SetMemberValue(lFieldNameRecord, CType(tabulkaObject, XPObjectObneDor))
            Else
                lRecord.SetMemberValue(lFieldNameRecord, Nothing)
            End If
            bolZmeneny = True
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Keeps an organization's billing address in line with one field of the source row. When the
    ''' current address differs in lFieldNameTable, it looks for another address of the same
    ''' organization holding the new value. If none exists, GetAdresa builds a fresh address from
    ''' the whole source row, and the search repeats in transaction mode. Callers invoke it once
    ''' each for Ulica, Mesto and PSC.
    ''' </summary>
    Private Function UpdateFieldAdresa(ByVal lRecord As XPObjectObneDor, ByVal lTableType As Type, ByVal lObjektRALRAREX As tRALRAREXImportObjekty, ByVal lOrganizacia As tOrganizacia, ByVal lFieldNameRecord As String, ByVal lFieldNameTable As String, ByVal lNewValue As String) As Boolean
        Dim tabulka As XPObjectObneDor = lRecord.GetMemberValue(lFieldNameRecord)
        Dim tabulkaObject As Object
        Dim tabulkaValue As Object = Nothing

        If tabulka IsNot Nothing Then tabulkaValue = tabulka.GetMemberValue(lFieldNameTable)
        If tabulkaValue <> lNewValue Then
            tabulkaObject = UowCRM.FindObject(lTableType, CriteriaOperator.Parse("Organizacia = ? And " + lFieldNameTable + " = ?", lOrganizacia, lNewValue))
            If tabulkaObject Is Nothing Then
                ' Example: Ulica changes from "Hlavná 1" to "Nová 2", and no address of the
                ' organization has "Nová 2". GetAdresa creates one with the row's Ulica, Mesto and
                ' PSC, the next lookup finds it, and FakturacnaAdresa switches to it. The
                ' following Mesto call then compares against this new address, which already
                ' carries the row's Mesto.
                GetAdresa(lObjektRALRAREX, lOrganizacia)
                ' InTransaction makes the search include objects created in UowCRM but not yet
                ' committed. That is how the address just added by GetAdresa is found even when
                ' protocol mode kept it from being committed.
                tabulkaObject = UowCRM.FindObject(Of tAdresa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Organizacia = ? And " + lFieldNameTable + " = ?", lOrganizacia, lNewValue))
            End If

            If tabulkaObject IsNot Nothing Then
                lRecord.SetMemberValue(lFieldNameRecord, CType(tabulkaObject, XPObjectObneDor))
            Else
                lRecord.SetMemberValue(lFieldNameRecord, Nothing)
            End If
            bolZmeneny = True
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Supplier counterpart of UpdateFieldAdresa. The fresh address comes from GetAdresaDodavatel,
    ''' which also fills Stat and saves nothing itself. The InTransaction search below is therefore
    ''' what finds it before the caller commits.
    ''' </summary>
    Private Function UpdateFieldAdresaDodavatel(ByVal lRecord As XPObjectObneDor, ByVal lTableType As Type, ByVal lObjektRALRAREX As tRALRAREXImportDodavatelia, ByVal lOrganizacia As tOrganizacia, ByVal lFieldNameRecord As String, ByVal lFieldNameTable As String, ByVal lNewValue As String) As Boolean
        Dim tabulka As XPObjectObneDor = lRecord.GetMemberValue(lFieldNameRecord)
        Dim tabulkaObject As Object
        Dim tabulkaValue As Object = Nothing

        If tabulka IsNot Nothing Then tabulkaValue = tabulka.GetMemberValue(lFieldNameTable)
        If tabulkaValue <> lNewValue Then
            tabulkaObject = UowCRM.FindObject(lTableType, CriteriaOperator.Parse("Organizacia = ? And " + lFieldNameTable + " = ?", lOrganizacia, lNewValue))
            If tabulkaObject Is Nothing Then
                GetAdresaDodavatel(lObjektRALRAREX, lOrganizacia)
                tabulkaObject = UowCRM.FindObject(Of tAdresa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Organizacia = ? And " + lFieldNameTable + " = ?", lOrganizacia, lNewValue))
            End If

            If tabulkaObject IsNot Nothing Then
                lRecord.SetMemberValue(lFieldNameRecord, CType(tabulkaObject, XPObjectObneDor))
            Else
                lRecord.SetMemberValue(lFieldNameRecord, Nothing)
            End If

            bolZmeneny = True
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Syncs one contact number (phone, mail, mobile or fax) of a person or an organization. It
    ''' compares the Cislo of the object held in lFieldNameRecord with lNewValue. On a difference it
    ''' looks for a tKomunikacneCislo with that value owned by lOsoba or lOrganizacia and points the
    ''' reference at it. Otherwise it adds a new number of type lTypCisla through
    ''' DatoveFunkcieEcosun.AddCislo.
    ''' </summary>
    Private Function UpdateFieldKomunikacneCislo(ByVal lRecord As XPObjectObneDor, ByVal lTableType As Type, ByVal lOrganizacia As tOrganizacia, ByVal lOsoba As tOsoba, ByVal lFieldNameRecord As String, ByVal lFieldNameTable As String, ByVal lNewValue As String, ByVal lTypCisla As eTypCisla) As Boolean
        Dim tabulka As XPObjectObneDor = lRecord.GetMemberValue(lFieldNameRecord)
        Dim tabulkaObject As Object
        Dim tabulkaValue As Object = Nothing

        If tabulka IsNot Nothing Then tabulkaValue = tabulka.GetMemberValue(lFieldNameTable)
        If tabulkaValue <> lNewValue Then
            ' The owner filter depends on the record's exact runtime type: a tOsoba searches by
            ' Osoba, anything else by Organizacia. Callers pass the owner argument they don't need
            ' as Nothing.
            If lRecord.GetType Is GetType(tOsoba) Then
                tabulkaObject = UowCRM.FindObject(lTableType, CriteriaOperator.Parse($"Osoba = ? And {lFieldNameTable} = ?", lOsoba, lNewValue))
            Else
                tabulkaObject = UowCRM.FindObject(lTableType, CriteriaOperator.Parse($"Organizacia = ? And {lFieldNameTable} = ?", lOrganizacia, lNewValue))
            End If

            If tabulkaObject IsNot Nothing Then
                lRecord.SetMemberValue(lFieldNameRecord, CType(tabulkaObject, XPObjectObneDor))
            Else
                If lRecord.GetType Is GetType(tOsoba) Then
                    ' The number is cut to the maximum length of tKomunikacneCislo.Cislo before it
                    ' is added. For example, a 60-character mail with a limit of 50 keeps its
                    ' first 50 characters. This branch does not assign lFieldNameRecord itself.
                    DatoveFunkcieEcosun.AddCislo(CType(lRecord, tOsoba), UowCRM, Left(lNewValue, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), lTypCisla)
                Else
                    DatoveFunkcieEcosun.AddCislo(CType(lRecord, tOrganizacia), UowCRM, Left(lNewValue, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), lTypCisla)
                End If

            End If

            bolZmeneny = True
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Derives the staff function from three 0/1 flags with a fixed priority: Technik, then Ekonóm,
    ''' then Konateľ. So Technik=0, Ekonom=1, Konatel=1 gives "Ekonóm". With no flag equal to 1 the
    ''' function is String.Empty. On a change it also replaces Zaradenie with the classification
    ''' found or created by GetZaradenieOsoby. These texts must match the post names that
    ''' ImportObjektyDomus passes to GetOsobaTEK.
    ''' </summary>
    Private Function UpdateFieldFunkcia(ByVal lRecord As XPObjectObneDor, ByVal lFieldName As String, ByVal lTechnik As Integer, ByVal lEkonom As Integer, ByVal lKonatel As Integer) As Boolean
        Dim lFunkcia As String = String.Empty

        If lTechnik = 1 Then
            lFunkcia = "Technik"
        ElseIf lEkonom = 1 Then
            lFunkcia = "Ekonóm"
        ElseIf lKonatel = 1 Then
            lFunkcia = "Konateľ"
        End If

        If lRecord.GetMemberValue(lFieldName) <> lFunkcia Then
            lRecord.SetMemberValue(lFieldName, lFunkcia)
            lRecord.SetMemberValue("Zaradenie", GetZaradenieOsoby(lFunkcia))

            bolZmeneny = True
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Applies the same change test and flagging as UpdateField, here for the organization name.
    ''' </summary>
    Private Function UpdateFieldNazovObjektu(ByVal lRecord As XPObjectObneDor, ByVal lFieldName As String, ByVal lNewValue As String) As Boolean
        If lRecord.GetMemberValue(lFieldName) <> lNewValue Then
            lRecord.SetMemberValue(lFieldName, lNewValue)

            bolZmeneny = True
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Ensures a home official holds the named post in the organization. It returns False without
    ''' touching anything when postId is empty or no official with that Tag1 exists. An existing
    ''' link for this organization, person and post is reactivated; a missing one is created and
    ''' counts as a change.
    ''' </summary>
    Private Function UpdatePostZV(ByVal oCRM As tOrganizacia, ByVal postId As String, ByVal postNazov As String) As Boolean
        Dim post As tWfsOsobaOrganizacia

        If String.IsNullOrEmpty(postId) Then Return False

        If GetOsobaZV(postId) Is Nothing Then Return False

        post = UowCRM.FindObject(Of tWfsOsobaOrganizacia)(CriteriaOperator.Parse("Organizacia = ? And Osoba.Tag1 = ? And Post.Nazov = ?", oCRM, postId, postNazov))
        If post Is Nothing Then
            post = New tWfsOsobaOrganizacia(UowCRM)
            post.Organizacia = oCRM
            post.Osoba = GetOsobaZV(postId)
            post.Post = GetPost(postNazov)
            bolZmeneny = True

            Return True
        Else
            ' Reactivation neither raises bolZmeneny nor returns True. The cleared flag stays
            ' pending in UowCRM until the next commit. Together with the marking pass in
            ' ImportDomoviFunkcionariDomus, this leaves only the links without a current source
            ' row invalid.
            post.Neplatny = False
        End If

        Return False
    End Function
    ''' <summary>
    ''' Looks up one link per organization and post name, whoever holds it, and swaps the person
    ''' when the holder's Tag1 differs from postId. It returns True only when it creates or swaps.
    ''' Example: an object's "Technik" link points to the person with Tag1 "17" and the source now
    ''' says "23". The link's person becomes the technician with Tag1 "23".
    ''' </summary>
    Private Function ZamenaPostuTEK(ByVal oCRM As tOrganizacia, ByVal postId As String, ByVal postNazov As String) As Boolean
        Dim post As tWfsOsobaOrganizacia

        If String.IsNullOrEmpty(postId) Then Return False

        ' Skips when no person with this Tag1 carries the post name as Funkcia. A staff member
        ' without the matching function flag therefore never replaces the current holder.
        If GetOsobaTEK(postId, postNazov) Is Nothing Then Return False

        post = UowCRM.FindObject(Of tWfsOsobaOrganizacia)(CriteriaOperator.Parse("Organizacia = ? And Post.Nazov = ?", oCRM, postNazov))

        If post Is Nothing Then
            post = New tWfsOsobaOrganizacia(UowCRM)
            post.Organizacia = oCRM
            post.Osoba = GetOsobaTEK(postId, postNazov)
            post.Post = GetPost(postNazov)

            bolZmeneny = True
            Return True
        Else
            ' A link without a person yields Nothing on the left. VB string comparison treats that
            ' as empty, which differs from the non-empty postId, so the person gets filled in.
            If post?.Osoba?.Tag1 <> postId Then
                post.Osoba = GetOsobaTEK(postId, postNazov)
                bolZmeneny = True

                Return True
            Else
                Return False
            End If
        End If

        Return False
    End Function
    ''' <summary>
    ''' Returns the title row whose Titul equals the text. When none matches, it creates one with
    ''' TitulKod one above the current maximum. Empty or Nothing input gives Nothing, so no empty
    ''' title is created. SingleOrDefault throws if two rows share the title. A new title is only
    ''' created in UowCRM, not saved here.
    ''' </summary>
    Private Function GetTitul(ByVal lTitul As String) As tTitul
        If String.IsNullOrEmpty(lTitul) Then Return Nothing

        Dim oTitul As tTitul = UowCRM.Query(Of tTitul).Where(Function(t) t.Titul = lTitul).SingleOrDefault
        If oTitul Is Nothing Then
            oTitul = New tTitul(UowCRM)
            oTitul.Titul = lTitul
            oTitul.TitulPopis = lTitul
            oTitul.TitulKod = CInt(UowCRM.Query(Of tTitul).Max(Function(t) t.TitulKod)) + 1
        End If

        Return oTitul
    End Function
    ''' <summary>
    ''' Imports staff members from prac. It creates a login user for each, then updates or creates
    ''' the matching tOsoba of the own organization, matched by Tag1 equal to the source ID.
    ''' </summary>
    Public Sub ImportOsobyDomus()
        Dim query As String
        Dim alldata1 As ICollection(Of tRALRAREXImportOsoby)
        Dim oCRM As tOsoba = Nothing
        Dim tOsobaMember As LoadDataMemberOrderItem()
        Dim pocetSpracovanychC As Long = 0
        Dim protokol As New IO.StringWriter()

        If UowAnywhere Is Nothing Then Return

        ' The LEFT JOIN to vcs over three alternative key columns repeats a staff member linked to
        ' several objects. GROUP BY over every selected column collapses those rows back to one
        ' per person. WHERE keeps persons tied to a vcs row whose DTDO is 3000-01-01 or not yet
        ' past, plus rows matched by the PRIEZPR pattern. The bit flags are cast to int so they
        ' compare with 1.
        query = "SELECT " _
             & "prac.ID as Id, " _
             & "prac.MENOPR as Meno, " _
             & "prac.PRIEZPR As Priezvisko, " _
             & "prac.TITULPR As Titul, " _
             & "prac.tel_zam As Telefon, " _
             & "prac.EMAIL As Mail, " _
             & "prac.username As LoginMeno, " _
             & "CAST(prac.spravca AS int) As Technik, " _
             & "CAST(prac.ekonom AS int) As Ekonom, " _
             & "CAST(prac.uctovnik AS int) As Konatel " _
             & "FROM prac " _
             & "LEFT JOIN vcs ON prac.ID = vcs.spr_id Or prac.ID = vcs.eko_id Or prac.ID = vcs.uct_id " _
             & "WHERE vcs.DTDO = Date('3000-01-01') OR vcs.DTDO >= GETDATE() OR prac.PRIEZPR like 'Mrkvicka' " _
             & "GROUP BY prac.ID, prac.MENOPR, prac.PRIEZPR, prac.TITULPR, prac.tel_zam, prac.EMAIL, prac.username, prac.spravca, prac.ekonom, prac.uctovnik"

        ' Each LoadDataMemberOrderItem maps the result column at that zero-based position to the
        ' named member of tRALRAREXImportOsoby. The array must follow the SELECT column order
        ' exactly; adding a column to the query without renumbering shifts every value after it.
        tOsobaMember = {
                       New LoadDataMemberOrderItem(0, "Id"),
                       New LoadDataMemberOrderItem(1, "Meno"),
                       New LoadDataMemberOrderItem(2, "Priezvisko"),
                       New LoadDataMemberOrderItem(3, "Titul"),
                       New LoadDataMemberOrderItem(4, "Telefon"),
                       New LoadDataMemberOrderItem(5, "Mail"),
                       New LoadDataMemberOrderItem(6, "LoginMeno"),
                       New LoadDataMemberOrderItem(7, "Technik"),
                       New LoadDataMemberOrderItem(8, "Ekonom"),
                       New LoadDataMemberOrderItem(9, "Konatel")
                      }

        alldata1 = UowAnywhere.GetObjectsFromQuery(Of tRALRAREXImportOsoby)(tOsobaMember, query)
        ' The progress splash appears only for a foreground run that returned at least one row.
        If alldata1.Count > 0 AndAlso spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashInit(alldata1.Count, My.Resources.Pro_ImportRALRAREX_PrebiehaImportOsobZDomusu, My.Resources.Pro_ImportRALRAREX_ImportOsobZDomusu, String.Empty)

        For Each oRALRAREX In alldata1
            ' Runs for every row before the person lookup, so a login user is ensured even when
            ' the person is only updated.
            ImportUzivatel(oRALRAREX)

            pocetSpracovanychC += 1
            If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashUpdate($"Osoba : {oRALRAREX.Titul} {oRALRAREX.Meno} {oRALRAREX.Priezvisko} ({pocetSpracovanychC} z {alldata1.Count})", String.Empty, pocetSpracovanychC)

            ' Matching is limited to the own organization. A home official whose Tag1 happens to
            ' be the same number, but who sits under an object's organization, is not taken for a
            ' staff member.
            oCRM = UowCRM.FindObject(Of tOsoba)(CriteriaOperator.Parse("Tag1 = ? And Organizacia = ?", CStr(oRALRAREX.Id), VlastnaOrganizacia))

            If oCRM IsNot Nothing Then
                ' The old Tag1, full name and function are captured before any update, so the
                ' protocol line can show the old values beside the new ones.
                Dim lFieldValue As New List(Of String)({oCRM.Tag1, oCRM.CeleMeno, oCRM.Funkcia})

                UpdateField(oCRM, "Meno", oRALRAREX.Meno)
                UpdateField(oCRM, "Priezvisko", oRALRAREX.Priezvisko)
                UpdateFieldFunkcia(oCRM, "Funkcia", oRALRAREX.Technik, oRALRAREX.Ekonom, oRALRAREX.Konatel)
                UpdateFieldTabulka(oCRM, GetType(tTitul), "Titul", "Titul", oRALRAREX.Titul)

                ' A Nothing phone or mail from the source leaves the stored number untouched
                ' rather than clearing it.
                If oRALRAREX.Telefon IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), Nothing, oCRM, "Telefon", "Cislo", oRALRAREX.Telefon, eTypCisla.Telefón)
                If oRALRAREX.Mail IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), Nothing, oCRM, "Mail", "Cislo", oRALRAREX.Mail, eTypCisla.Mail)

                ' Protocol mode commits nothing. Instead it writes the old and new values to
                ' ImportDomusOsoby.log in LogDir, and the changes stay uncommitted in UowCRM.
                If bolZmeneny Then
                    If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then
                        UowCRM.CommitChanges()
                    Else
                        protokol.WriteLine(String.Format(My.Resources.Pro_ImportRALRAREX_0ImportOsobyC1StareHodnoty234, Date.Now, pocetSpracovanychC, lFieldValue(0), lFieldValue(1), lFieldValue(2), oCRM.Tag1, oCRM.CeleMeno, oCRM.Funkcia))
                        Subory.StrToFile(protokol.ToString, Path.Combine(oAplikaciaData.Cesty.LogDir, "ImportDomusOsoby.log"), True)
                    End If

                    bolZmeneny = False
                End If
            Else
                oCRM = New tOsoba(UowCRM)
                ImportOsoba(oRALRAREX, oCRM)
            End If
        Next

        If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub
    ''' <summary>
    ''' Fills a new tOsoba from the source row. It sets Tag1, the names, the own organization and
    ''' the title through GetTitul. The function and Zaradenie follow the same priority as in
    ''' UpdateFieldFunkcia. Phone and mail go through AddCislo, cut to the Cislo length. When no
    ''' flag is 1, Funkcia and Zaradenie stay unset. The person is saved and committed only outside
    ''' protocol mode.
    ''' </summary>
    Private Sub ImportOsoba(ByVal oRALRAREX As tRALRAREXImportOsoby, ByRef oCRM As tOsoba)
        oCRM.Tag1 = oRALRAREX.Id
        oCRM.Meno = oRALRAREX.Meno
        oCRM.Priezvisko = oRALRAREX.Priezvisko
        oCRM.Organizacia = VlastnaOrganizacia
        oCRM.Titul = GetTitul(oRALRAREX.Titul)

        If oRALRAREX.Technik = 1 Then
            oCRM.Funkcia = "Technik"
            oCRM.Zaradenie = GetZaradenieOsoby("Technik")
        ElseIf oRALRAREX.Ekonom = 1 Then
            oCRM.Funkcia = "Ekonóm"
            oCRM.Zaradenie = GetZaradenieOsoby("Ekonóm")
        ElseIf oRALRAREX.Konatel = 1 Then
            oCRM.Funkcia = "Konateľ"
            oCRM.Zaradenie = GetZaradenieOsoby("Konateľ")
        End If

        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Telefon, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Telefón)
        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Mail, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Mail)

        If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then oCRM.SaveAndCommit()
    End Sub
    ''' <summary>
    ''' Creates a tUzivatel for a source login name that has no user yet. Existing users are left as
    ''' they are, so later name or mail changes in the source never reach them.
    ''' </summary>
    Sub ImportUzivatel(ByVal uzivatelRALRAREX As tRALRAREXImportOsoby)
        Dim uzivatelEco As tUzivatel

        uzivatelEco = UowCRM.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", uzivatelRALRAREX.LoginMeno))

        If uzivatelEco Is Nothing Then
            uzivatelEco = New tUzivatel(UowCRM)
            uzivatelEco.LoginMeno = uzivatelRALRAREX.LoginMeno
            uzivatelEco.Meno = uzivatelRALRAREX.Meno
            uzivatelEco.Priezvisko = uzivatelRALRAREX.Priezvisko
            uzivatelEco.Mail = uzivatelRALRAREX.Mail

            If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then uzivatelEco.SaveAndCommit()
        End If
    End Sub
    ''' <summary>
    ''' Imports building objects from current vcs rows as partner organizations matched by Tag1
    ''' equal to vcs.ID. For an existing organization it refreshes the name, the billing address and
    ''' the Technik, Ekonóm and Konateľ post links. A new one is created together with its address
    ''' and links.
    ''' </summary>
    Public Sub ImportObjektyDomus()
        Dim query As String
        Dim alldata1 As ICollection(Of tRALRAREXImportObjekty)
        Dim oCRM As tOrganizacia = Nothing
        Dim tOrganizaciaMember As LoadDataMemberOrderItem()
        Dim pocetSpracovanychC As Long = 0

        If UowAnywhere Is Nothing Then Return

        query = "SELECT " _
            & "vcs.ID as Id, " _
            & "vcs.VCS as IdObjektu, " _
            & "vcs.ULICA As Ulica, " _
            & "vcs.Mesto As Mesto, " _
            & "vcs.PSC As PSC, " _
            & "vcs.spr_id As TechnikId, " _
            & "vcs.eko_id As EkonomId, " _
            & "vcs.uct_id As KonatelId " _
            & "FROM vcs WHERE vcs.DTDO = Date('3000-01-01') OR vcs.DTDO >= GETDATE()"

        tOrganizaciaMember = {
                       New LoadDataMemberOrderItem(0, "Id"),
                       New LoadDataMemberOrderItem(1, "IdObjektu"),
                       New LoadDataMemberOrderItem(2, "Ulica"),
                       New LoadDataMemberOrderItem(3, "Mesto"),
                       New LoadDataMemberOrderItem(4, "PSC"),
                       New LoadDataMemberOrderItem(5, "TechnikId"),
                       New LoadDataMemberOrderItem(6, "EkonomId"),
                       New LoadDataMemberOrderItem(7, "KonatelId")
                      }

        alldata1 = UowAnywhere.GetObjectsFromQuery(Of tRALRAREXImportObjekty)(tOrganizaciaMember, query)
        If alldata1.Count > 0 AndAlso spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashInit(alldata1.Count, "Prebieha import objektov z Domusu", "Import objektov z Domusu", String.Empty)

        For Each oRALRAREX In alldata1
            pocetSpracovanychC += 1
            If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportRALRAREX_ObjektC01Z2, oRALRAREX.IdObjektu, pocetSpracovanychC, alldata1.Count), String.Empty, pocetSpracovanychC)

            oCRM = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Tag1 = ?", CStr(oRALRAREX.Id)))

            If oCRM IsNot Nothing Then
                If String.IsNullOrEmpty(oRALRAREX.Ulica) = False Then
                    ' With a street, the name is "Ulica / IdObjektu", for example "Hlavná 5 /
                    ' 0123"; without a street it is the bare IdObjektu. ImportOrganizacia uses the
                    ' same rule, so an unchanged row keeps its name.
                    UpdateFieldNazovObjektu(oCRM, "Nazov", oRALRAREX.Ulica & " / " & oRALRAREX.IdObjektu)
                Else
                    UpdateFieldNazovObjektu(oCRM, "Nazov", oRALRAREX.IdObjektu)
                End If

                ' All three calls update the same reference. Whichever differs first may create a
                ' new address from the whole row, and the later calls then compare against that
                ' address.
                UpdateFieldAdresa(oCRM, GetType(tAdresa), oRALRAREX, oCRM, "FakturacnaAdresa", "Ulica", oRALRAREX.Ulica)
                UpdateFieldAdresa(oCRM, GetType(tAdresa), oRALRAREX, oCRM, "FakturacnaAdresa", "Mesto", oRALRAREX.Mesto)
                UpdateFieldAdresa(oCRM, GetType(tAdresa), oRALRAREX, oCRM, "FakturacnaAdresa", "PSC", oRALRAREX.PSC)

                ' Checks the name just refreshed above. String.StartsWith is case-sensitive and
                ' not affected by Option Compare Text. Organizations whose name starts this way
                ' keep their post links untouched.
                If oCRM.Nazov.StartsWith("Vzorová Firma") = False Then
                    ' ZamenaPostuTEK replaces the holder of each post and skips empty source IDs.
                    ' A vacant post in the source therefore leaves the current holder in place.
                    ZamenaPostuTEK(oCRM, oRALRAREX.TechnikId, "Technik")
                    ZamenaPostuTEK(oCRM, oRALRAREX.EkonomId, "Ekonóm")
                    ZamenaPostuTEK(oCRM, oRALRAREX.KonatelId, "Konateľ")
                End If

                If bolZmeneny Then
                    ' This single commit covers the name, address and post changes of the row.
                    ' Unlike the person imports, protocol mode logs nothing for objects.
                    If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then UowCRM.CommitChanges()
                    bolZmeneny = False
                End If
            Else
                oCRM = New tOrganizacia(UowCRM)
                ImportOrganizacia(oRALRAREX, oCRM)

                ' New organizations get their links through ImportPostTEK. It checks for an exact
                ' organization, person and post match and does not replace a holder.
                ImportPostTEK(oCRM, oRALRAREX.TechnikId, "Technik")
                ImportPostTEK(oCRM, oRALRAREX.EkonomId, "Ekonóm")
                ImportPostTEK(oCRM, oRALRAREX.KonatelId, "Konateľ")
            End If
        Next

        If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub
    ''' <summary>
    ''' Sets Tag1 from vcs.ID and IdOrganizacie from the object code. It builds the name as in the
    ''' update path and marks the partner type Suseda. A billing address is created only when a
    ''' street, city or postal code is present.
    ''' </summary>
    Private Sub ImportOrganizacia(ByVal oRALRAREX As tRALRAREXImportObjekty, ByRef oCRM As tOrganizacia)
        Dim Nazov As String = String.Empty

        oCRM.Tag1 = oRALRAREX.Id
        oCRM.IdOrganizacie = oRALRAREX.IdObjektu
        Nazov = oRALRAREX.IdObjektu

        If String.IsNullOrEmpty(oRALRAREX.Ulica) = False Then Nazov = oRALRAREX.Ulica & " / " & oRALRAREX.IdObjektu

        oCRM.Nazov = Nazov
        oCRM.TypPartnera = EnumTypPartnera.Suseda

        If (String.IsNullOrEmpty(oRALRAREX.Ulica) = False) Or (String.IsNullOrEmpty(oRALRAREX.Mesto) = False) Or (String.IsNullOrEmpty(oRALRAREX.PSC) = False) Then
            oCRM.FakturacnaAdresa = GetAdresa(oRALRAREX, oCRM)
        End If

        If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then oCRM.SaveAndCommit()
    End Sub
    ''' <summary>
    ''' Always creates a new address owned by the organization and never reuses one. The postal code
    ''' loses its spaces and is cut to the tAdresa.PSC length, so "811 01" becomes "81101" when that
    ''' limit is 5 or more. The null-conditional keeps a missing code from throwing in Replace. The
    ''' address is committed only outside protocol mode.
    ''' </summary>
    Private Function GetAdresa(ByVal lObjektRALRAREX As tRALRAREXImportObjekty, ByVal lOrganizaciaCRM As tOrganizacia) As tAdresa
        Dim lAdresa As tAdresa = New tAdresa(UowCRM)

        lAdresa.Ulica = lObjektRALRAREX.Ulica
        lAdresa.Mesto = lObjektRALRAREX.Mesto
        lAdresa.PSC = Left(lObjektRALRAREX.PSC?.Replace(" ", ""), oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "PSC"))
        lAdresa.Organizacia = lOrganizaciaCRM

        If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then lAdresa.SaveAndCommit()
        Return lAdresa
    End Function
    ''' <summary>
    ''' Creates the link for a newly created official, or clears Neplatny on an existing link so the
    ''' marking pass in ImportDomoviFunkcionariDomus does not leave it invalid. Links are matched by
    ''' organization, person Tag1 and post name.
    ''' </summary>
    Private Sub ImportPostZV(ByVal oCRM As tOrganizacia, ByVal postId As String, ByVal postNazov As String)
        Dim post As tWfsOsobaOrganizacia

        post = UowCRM.FindObject(Of tWfsOsobaOrganizacia)(CriteriaOperator.Parse("Organizacia = ? And Osoba.Tag1 = ? And Post.Nazov = ?", oCRM, postId, postNazov))
        If post Is Nothing Then
            post = New tWfsOsobaOrganizacia(UowCRM)
            post.Organizacia = oCRM
            post.Osoba = GetOsobaZV(postId)
            post.Post = GetPost(postNazov)
            If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then post.SaveAndCommit()
        Else
            post.Neplatny = False
        End If
    End Sub
    ''' <summary>
    ''' Creates a staff post link only when the organization has none for the same person Tag1 and
    ''' post name. Existing links are left as they are.
    ''' </summary>
    Private Sub ImportPostTEK(ByVal oCRM As tOrganizacia, ByVal postId As String, ByVal postNazov As String)
        Dim post As tWfsOsobaOrganizacia

        post = UowCRM.FindObject(Of tWfsOsobaOrganizacia)(CriteriaOperator.Parse("Organizacia = ? And Osoba.Tag1 = ? And Post.Nazov = ?", oCRM, postId, postNazov))
        If post Is Nothing Then
            post = New tWfsOsobaOrganizacia(UowCRM)
            post.Organizacia = oCRM
            post.Osoba = GetOsobaTEK(postId, postNazov)
            post.Post = GetPost(postNazov)
            If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then post.SaveAndCommit()
        End If
    End Sub
    ''' <summary>
    ''' Finds a home official by Tag1, accepting only persons whose Funkcia is one of the five
    ''' official functions. A staff member with the same Tag1 is therefore not returned.
    ''' </summary>
    Private Function GetOsobaZV(ByVal lPostId As String) As tOsoba
        Dim oCRM As tOsoba
        oCRM = UowCRM.FindObject(Of tOsoba)(CriteriaOperator.Parse("Tag1 = ? And Funkcia IN ('Zástupca vlastníkov','Predseda spoločenstva','Predseda rady spoločenstva','Člen rady spoločenstva','Zástupca vlastníkov s podpísaným poučením')", lPostId))
        Return oCRM
    End Function
    ''' <summary>
    ''' The post name doubles as the required Funkcia, matching the values written by ImportOsoba
    ''' and UpdateFieldFunkcia. For example, postNazov "Ekonóm" finds only persons imported with the
    ''' Ekonom flag.
    ''' </summary>
    Private Function GetOsobaTEK(ByVal lPostId As String, ByVal postNazov As String) As tOsoba
        Dim oCRM As tOsoba
        oCRM = UowCRM.FindObject(Of tOsoba)(CriteriaOperator.Parse("Tag1 = ? And Funkcia = ?", lPostId, postNazov))
        Return oCRM
    End Function
    ''' <summary>
    ''' Finds or creates a post by name, committing new ones outside protocol mode, so later default
    ''' FindObject lookups such as those in ZTextovUrobPosty can see them.
    ''' </summary>
    Private Function GetPost(ByVal lPostNazov As String) As tWfsPost
        Dim oPost As tWfsPost
        oPost = UowCRM.FindObject(Of tWfsPost)(CriteriaOperator.Parse("Nazov = ?", lPostNazov))

        If oPost Is Nothing Then
            oPost = New tWfsPost(UowCRM)
            oPost.Nazov = lPostNazov
            If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then oPost.SaveAndCommit()
        End If

        Return oPost
    End Function
    ''' <summary>
    ''' Synchronizes home officials in two passes. The first pass marks every official post link
    ''' invalid, then updates or creates the current rows together with their links. The second pass
    ''' deletes the links and the person for rows that have ended or have no object.
    ''' </summary>
    Public Sub ImportDomoviFunkcionariDomus()
        Dim query As String
        Dim alldata1 As ICollection(Of tRALRAREXImportDomoviFunkcionari)
        Dim oCRM As tOsoba = Nothing
        Dim tOsobaMember As LoadDataMemberOrderItem()
        Dim pocetSpracovanychC As Long = 0
        Dim protokol As New IO.StringWriter()
        Dim lFieldValue As List(Of String)

        If UowAnywhere Is Nothing Then Return

        ' manz selects which set of osoby columns a row reads. With manz = 1 the name comes from
        ' MENO1, PRIEZ1 and TITUL1 and the contacts from email1, telefon1 and mobil1; with manz =
        ' 0 the base columns are used. WHERE keeps rows whose dtdo is 3000-01-01 or not past,
        ' whose dtod is 1600-01-01 or not in the future, and whose vcs_id is set.
        query = "SELECT " _
             & "domfunkc.ID as Id, " _
             & "domfunkc.vcs_id as IdObjektu, " _
             & "(IF domfunkc.manz = 0 THEN osoby.MENO ELSE osoby.MENO1 ENDIF) As Meno, " _
             & "(IF domfunkc.manz = 0 THEN osoby.PRIEZ ELSE osoby.PRIEZ1 ENDIF) As Priezvisko, " _
             & "(IF domfunkc.manz = 0 THEN osoby.TITUL ELSE osoby.TITUL1 ENDIF) As Titul, " _
             & "(IF domfunkc.manz = 1 THEN osoby.email1 ELSE osoby.email ENDIF) As Mail, " _
             & "(IF domfunkc.manz = 1 THEN osoby.telefon1 ELSE osoby.TELEFON ENDIF) As Telefon, " _
             & "(IF domfunkc.manz = 1 THEN osoby.mobil1 ELSE osoby.mobil ENDIF) As Mobil, " _
             & "c_domfunkc.nazov As Funkcia FROM domfunkc " _
             & "LEFT JOIN osoby ON osoby.ID = domfunkc.oso_id " _
             & "LEFT JOIN c_domfunkc ON c_domfunkc.id = domfunkc.cdf_id " _
             & "WHERE (domfunkc.dtdo = Date('3000-01-01') OR domfunkc.dtdo >= GETDATE()) And (domfunkc.dtod = Date('1600-01-01') OR domfunkc.dtod <= GETDATE()) And domfunkc.vcs_id IS NOT NULL"

        ' The positions must match the nine columns of the query above in order.
        tOsobaMember = {
                       New LoadDataMemberOrderItem(0, "Id"),
                       New LoadDataMemberOrderItem(1, "IdObjektu"),
                       New LoadDataMemberOrderItem(2, "Meno"),
                       New LoadDataMemberOrderItem(3, "Priezvisko"),
                       New LoadDataMemberOrderItem(4, "Titul"),
                       New LoadDataMemberOrderItem(5, "Mail"),
                       New LoadDataMemberOrderItem(6, "Telefon"),
                       New LoadDataMemberOrderItem(7, "Mobil"),
                       New LoadDataMemberOrderItem(8, "Funkcia")
                      }

        alldata1 = UowAnywhere.GetObjectsFromQuery(Of tRALRAREXImportDomoviFunkcionari)(tOsobaMember, query)
        If alldata1.Count > 0 AndAlso spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashInit(alldata1.Count, My.Resources.Pro_ImportRALRAREX_PrebiehaImportDomovychFunkcionarovZDomusu, My.Resources.Pro_ImportRALRAREX_ImportDomovychFunkcionarovZDomusu, String.Empty)

        ' Označenie všetkých post vlastníkov ako neplatné.
        Dim OsobyOrgandPost As XPCollectionSun(Of tWfsOsobaOrganizacia) = New XPCollectionSun(Of tWfsOsobaOrganizacia)(UowCRM, CriteriaOperator.Parse("Post.Nazov IN ('Zástupca vlastníkov','Predseda spoločenstva','Predseda rady spoločenstva','Člen rady spoločenstva','Zástupca vlastníkov s podpísaným poučením') And (Neplatny IS NULL Or Neplatny = ?)", False))
        ' Every still-valid link for the five official posts is marked invalid before the loop.
        ' Each row still present reactivates its link through UpdatePostZV or ImportPostZV, so
        ' links whose source row is gone stay invalid. The marks wait in UowCRM and are stored by
        ' the first commit that follows.
        For Each post As tWfsOsobaOrganizacia In OsobyOrgandPost
            post.Neplatny = True
        Next

        ' List.Contains compares ordinally and case-sensitively. A source function that differs
        ' only in case is therefore skipped here, unlike the Option Compare Text comparisons
        ' elsewhere. Rows outside these five functions are only counted for progress.
        Dim PovoleneFunkcie As New List(Of String)({"Zástupca vlastníkov", "Predseda spoločenstva", "Predseda rady spoločenstva", "Člen rady spoločenstva", "Zástupca vlastníkov s podpísaným poučením"})
        For Each objRALRAREX In alldata1
            pocetSpracovanychC += 1
            If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportRALRAREX_DomovyFunkcionar01Z2, objRALRAREX.Titul & " " & objRALRAREX.Meno & " " & objRALRAREX.Priezvisko, pocetSpracovanychC, alldata1.Count), String.Empty, pocetSpracovanychC)

            If PovoleneFunkcie.Contains(objRALRAREX.Funkcia) Then
                ' Tag1 holds domfunkc.ID here, not an osoby ID. One source person holding two
                ' functions thus becomes two tOsoba records.
                oCRM = UowCRM.FindObject(Of tOsoba)(CriteriaOperator.Parse("Tag1 = ?", CStr(objRALRAREX.Id)))
                If oCRM IsNot Nothing Then
                    lFieldValue = New List(Of String)({oCRM.Tag1, oCRM.CeleMeno, oCRM.Funkcia})

                    UpdateField(oCRM, "Meno", objRALRAREX.Meno)
                    UpdateField(oCRM, "Priezvisko", objRALRAREX.Priezvisko)
                    UpdateFieldTabulka(oCRM, GetType(tTitul), "Titul", "Titul", objRALRAREX.Titul)
                    UpdateField(oCRM, "Funkcia", objRALRAREX.Funkcia)
                    ' Zaradenie is resolved by UpdateFieldTabulka, which clears it when no
                    ' classification with that function exists. A new official instead gets one
                    ' created by GetZaradenieOsoby.
                    UpdateFieldTabulka(oCRM, GetType(tZaradenieOsoby), "Zaradenie", "Funkcia", objRALRAREX.Funkcia)

                    If objRALRAREX.Mail IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), Nothing, oCRM, "Mail", "Cislo", objRALRAREX.Mail, eTypCisla.Mail)
                    If objRALRAREX.Telefon IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), Nothing, oCRM, "Telefon", "Cislo", objRALRAREX.Telefon, eTypCisla.Telefón)
                    If objRALRAREX.Mobil IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), Nothing, oCRM, "Mobil", "Cislo", objRALRAREX.Mobil, eTypCisla.Mobil)

                    ' The organization is found by Tag1 equal to the row's vcs_id, the key that
                    ' ImportOrganizacia stores from vcs.ID.
                    UpdatePostZV(GetOrganizacia(objRALRAREX.IdObjektu), objRALRAREX.Id, objRALRAREX.Funkcia)

                    If bolZmeneny Then
                        If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then
                            UowCRM.CommitChanges()
                        Else
                            ' In protocol mode the old and new values go to
                            ' ImportDomusFunkcionary.log in LogDir instead of being committed.
                            protokol.WriteLine(String.Format(My.Resources.Pro_ImportRALRAREX_0ImportDomovehoFunkcionaraC1StareHodnoty23, Date.Now, pocetSpracovanychC, lFieldValue(0), lFieldValue(1), lFieldValue(2), oCRM.Tag1, oCRM.CeleMeno, oCRM.Funkcia))
                            Subory.StrToFile(protokol.ToString, Path.Combine(oAplikaciaData.Cesty.LogDir, "ImportDomusFunkcionary.log"), True)
                        End If
                        bolZmeneny = False
                    End If
                Else
                    oCRM = New tOsoba(UowCRM)
                    ImportDomoviFunkcionar(objRALRAREX, oCRM)

                    ' ImportPostZV looks the new person up again by Tag1 and Funkcia through
                    ' GetOsobaZV.
                    ImportPostZV(GetOrganizacia(objRALRAREX.IdObjektu), objRALRAREX.Id, objRALRAREX.Funkcia)
                End If
            End If
        Next

        ' The first pass ends here. The second query selects rows whose dtdo is not 3000-01-01 and
        ' already reached, plus rows without an object.
        If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashClose()

        ' ziskavanie deaktivovanych domovych funkcionarov
        query = "SELECT " _
            & "domfunkc.ID as Id, " _
            & "domfunkc.vcs_id as IdObjektu, " _
            & "(IF domfunkc.manz = 0 THEN osoby.MENO ELSE osoby.MENO1 ENDIF) As Meno, " _
            & "(IF domfunkc.manz = 0 THEN osoby.PRIEZ ELSE osoby.PRIEZ1 ENDIF) As Priezvisko, " _
            & "(IF domfunkc.manz = 0 THEN osoby.TITUL ELSE osoby.TITUL1 ENDIF) As Titul, " _
            & "(IF domfunkc.manz = 1 THEN osoby.email1 ELSE osoby.email ENDIF) As Mail, " _
            & "(IF domfunkc.manz = 1 THEN osoby.telefon1 ELSE osoby.TELEFON ENDIF) As Telefon, " _
            & "(IF domfunkc.manz = 1 THEN osoby.mobil1 ELSE osoby.mobil ENDIF) As Mobil, " _
            & "c_domfunkc.nazov As Funkcia FROM domfunkc " _
            & "LEFT JOIN osoby ON osoby.ID = domfunkc.oso_id " _
            & "LEFT JOIN c_domfunkc ON c_domfunkc.id = domfunkc.cdf_id " _
            & "WHERE (domfunkc.dtdo <> Date('3000-01-01') And domfunkc.dtdo <= GETDATE()) Or domfunkc.vcs_id IS NULL"

        tOsobaMember = {
                       New LoadDataMemberOrderItem(0, "Id"),
                       New LoadDataMemberOrderItem(1, "IdObjektu"),
                       New LoadDataMemberOrderItem(2, "Meno"),
                       New LoadDataMemberOrderItem(3, "Priezvisko"),
                       New LoadDataMemberOrderItem(4, "Titul"),
                       New LoadDataMemberOrderItem(5, "Mail"),
                       New LoadDataMemberOrderItem(6, "Telefon"),
                       New LoadDataMemberOrderItem(7, "Mobil"),
                       New LoadDataMemberOrderItem(8, "Funkcia")
                      }

        alldata1 = UowAnywhere.GetObjectsFromQuery(Of tRALRAREXImportDomoviFunkcionari)(tOsobaMember, query)
        If alldata1.Count > 0 AndAlso spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashInit(alldata1.Count, My.Resources.Pro_ImportRALRAREX_PrebiehaVymazanieNeaktivnychDomovychFunkcionarovVEcoSun, My.Resources.Pro_ImportRALRAREX_VymazNeaktivnychDomovychFunkcionarovVEcoSun, String.Empty)

        ' Reset before the deletion pass, so the single commit after the loop covers every
        ' deletion. The counter restarts for the second progress bar.
        bolZmeneny = False
        pocetSpracovanychC = 0
        For Each objRALRAREX In alldata1
            pocetSpracovanychC += 1
            If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportRALRAREX_DomovyFunkcionar01Z2, objRALRAREX.Titul & " " & objRALRAREX.Meno & " " & objRALRAREX.Priezvisko, pocetSpracovanychC, alldata1.Count), String.Empty, pocetSpracovanychC)

            ' Selects every official post link of the person, valid or not, across all
            ' organizations, and deletes them all.
            OsobyOrgandPost = New XPCollectionSun(Of tWfsOsobaOrganizacia)(UowCRM, CriteriaOperator.Parse("Post.Nazov IN ('Zástupca vlastníkov','Predseda spoločenstva','Predseda rady spoločenstva','Člen rady spoločenstva','Zástupca vlastníkov s podpísaným poučením') And Osoba.Tag1 = ?", CStr(objRALRAREX.Id)))
            If OsobyOrgandPost.Count > 0 Then
                UowCRM.Delete(OsobyOrgandPost)
                bolZmeneny = True
            End If

            ' Only a person still carrying an official function is deleted, so a staff member with
            ' the same Tag1 number stays.
            oCRM = UowCRM.FindObject(Of tOsoba)(CriteriaOperator.Parse("Tag1 = ? And Funkcia IN ('Zástupca vlastníkov','Predseda spoločenstva','Predseda rady spoločenstva','Člen rady spoločenstva','Zástupca vlastníkov s podpísaným poučením')", CStr(objRALRAREX.Id)))
            If oCRM IsNot Nothing Then
                oCRM.Delete()
                bolZmeneny = True
            End If
        Next

        ' One commit stores all deletions of this pass; protocol mode keeps them pending.
        If bolZmeneny Then
            If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then UowCRM.CommitChanges()
            bolZmeneny = False
        End If

        If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub
    ''' <summary>
    ''' Fills a new official. The organization comes from GetOrganizacia and is Nothing if the
    ''' object was not imported. The title comes from GetTitul, the function is taken as given, and
    ''' a Zaradenie is found or created for it. Mail, phone and mobile go through AddCislo, cut to
    ''' the Cislo length.
    ''' </summary>
    Private Sub ImportDomoviFunkcionar(ByVal oRALRAREX As tRALRAREXImportDomoviFunkcionari, ByRef oCRM As tOsoba)
        oCRM.Tag1 = oRALRAREX.Id
        oCRM.Meno = oRALRAREX.Meno
        oCRM.Priezvisko = oRALRAREX.Priezvisko
        oCRM.Organizacia = GetOrganizacia(oRALRAREX.IdObjektu)
        oCRM.Titul = GetTitul(oRALRAREX.Titul)
        oCRM.Funkcia = oRALRAREX.Funkcia
        oCRM.Zaradenie = GetZaradenieOsoby(oRALRAREX.Funkcia)

        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Mail, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Mail)
        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Telefon, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Telefón)
        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Mobil, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Mobil)

        If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then oCRM.SaveAndCommit()
    End Sub
    ''' <summary>
    ''' Matches the Tag1 that ImportOrganizacia stores from vcs.ID and returns Nothing when no
    ''' organization carries it.
    ''' </summary>
    Private Function GetOrganizacia(ByVal lObjektId As String) As tOrganizacia
        Dim oCRM As tOrganizacia
        oCRM = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Tag1 = ?", lObjektId))
        Return oCRM
    End Function
    ''' <summary>
    ''' Finds or creates a classification by its function text. A new one is committed at once
    ''' outside protocol mode, so later default FindObject lookups, as in UpdateFieldTabulka, can
    ''' see it.
    ''' </summary>
    Private Function GetZaradenieOsoby(ByVal lFunkcia As String) As tZaradenieOsoby
        Dim oZaradenie As tZaradenieOsoby
        oZaradenie = UowCRM.FindObject(Of tZaradenieOsoby)(CriteriaOperator.Parse("Funkcia = ?", lFunkcia))

        If oZaradenie Is Nothing Then
            oZaradenie = New tZaradenieOsoby(UowCRM)
            oZaradenie.Funkcia = lFunkcia
            If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then oZaradenie.SaveAndCommit()
        End If

        Return oZaradenie
    End Function
    ''' <summary>
    ''' Imports suppliers from DODAV rows with SUB_ID = 1. Each row is matched by Tag1, with ICO as
    ''' a fallback. A match is updated field by field; a miss becomes a new supplier organization.
    ''' </summary>
    Public Sub ImportDodavatelia()
        Dim query As String
        Dim alldata1 As ICollection(Of tRALRAREXImportDodavatelia)
        Dim oCRM As tOrganizacia = Nothing
        Dim tOrganizaciaMember As LoadDataMemberOrderItem()
        Dim pocetSpracovanychC As Long = 0

        If UowAnywhere Is Nothing Then Return

        query = "SELECT " _
            & "DODAV.ID as Id, " _
            & "DODAV.CISLO as IdDodavatela, " _
            & "DODAV.ICO as ICO, " _
            & "DODAV.DIC as DIC, " _
            & "CAST(DODAV.OSOBA AS INT) as FyzickaOsobaINT, " _
            & "DODAV.NAZOV as Nazov, " _
            & "DODAV.ULICA As Ulica, " _
            & "DODAV.Mesto As Mesto, " _
            & "DODAV.PSC As PSC, " _
            & "DODAV.STAT As Stat, " _
            & "DODAV.TELEFON As Telefon, " _
            & "DODAV.FAX As Fax, " _
            & "DODAV.MOBIL As Mobil, " _
            & "DODAV.EMAIL As Mail, " _
            & "DODAV.WWW As Web, " _
            & "DODAV.NAZOVX as Cinnosti, " _
            & "DODAV.ICDPH As ICDPH, " _
            & "DODAV.POZN As Poznamka FROM DODAV WHERE DODAV.SUB_ID = 1"

        tOrganizaciaMember = {
                       New LoadDataMemberOrderItem(0, "Id"),
                       New LoadDataMemberOrderItem(1, "IdDodavatela"),
                       New LoadDataMemberOrderItem(2, "ICO"),
                       New LoadDataMemberOrderItem(3, "DIC"),
                       New LoadDataMemberOrderItem(4, "FyzickaOsobaINT"),
                       New LoadDataMemberOrderItem(5, "Nazov"),
                       New LoadDataMemberOrderItem(6, "Ulica"),
                       New LoadDataMemberOrderItem(7, "Mesto"),
                       New LoadDataMemberOrderItem(8, "PSC"),
                       New LoadDataMemberOrderItem(9, "Stat"),
                       New LoadDataMemberOrderItem(10, "Telefon"),
                       New LoadDataMemberOrderItem(11, "Fax"),
                       New LoadDataMemberOrderItem(12, "Mobil"),
                       New LoadDataMemberOrderItem(13, "Mail"),
                       New LoadDataMemberOrderItem(14, "Web"),
                       New LoadDataMemberOrderItem(15, "Cinnosti"),
                       New LoadDataMemberOrderItem(16, "ICDPH"),
                       New LoadDataMemberOrderItem(17, "Poznamka")
                      }

        alldata1 = UowAnywhere.GetObjectsFromQuery(Of tRALRAREXImportDodavatelia)(tOrganizaciaMember, query)
        If alldata1.Count > 0 AndAlso spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashInit(alldata1.Count, My.Resources.Pro_ImportRALRAREX_PrebiehaImportDodavatelovZFinusu, My.Resources.Pro_ImportRALRAREX_ImportDodavatelovZFinusu, String.Empty)

        For Each oRALRAREX In alldata1
            pocetSpracovanychC += 1
            If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_ImportRALRAREX_DodavatelC01Z2, oRALRAREX.IdDodavatela, pocetSpracovanychC, alldata1.Count), String.Empty, pocetSpracovanychC)

            oCRM = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Tag1 = ?", CStr(oRALRAREX.Id)))
            If oCRM Is Nothing Then
                ' The ICO fallback lets an organization entered by hand be linked instead of
                ' duplicated: when its Tag1 is empty, it takes the source ID and number. An ICO
                ' match whose Tag1 is already set is still updated below but keeps its Tag1.
                oCRM = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", oRALRAREX.ICO))
                If oCRM IsNot Nothing AndAlso String.IsNullOrEmpty(oCRM.Tag1) Then
                    oCRM.Tag1 = oRALRAREX.Id
                    oCRM.IdOrganizacie = oRALRAREX.IdDodavatela
                    bolZmeneny = True
                End If
            End If

            If oCRM IsNot Nothing Then
                UpdateField(oCRM, "ICO", oRALRAREX.ICO)
                ' WebMeno mirrors ICO, both here and in ImportDodavatel.
                UpdateField(oCRM, "WebMeno", oRALRAREX.ICO)
                UpdateField(oCRM, "DIC", oRALRAREX.DIC)
                UpdateField(oCRM, "Nazov", oRALRAREX.Nazov)

                ' Uses the same address sync as for objects, but through GetAdresaDodavatel. The
                ' country follows last in UpdateFieldStat, which switches to another address of
                ' the organization with that country, or clears the reference when none exists.
                UpdateFieldAdresaDodavatel(oCRM, GetType(tAdresa), oRALRAREX, oCRM, "FakturacnaAdresa", "Ulica", oRALRAREX.Ulica)
                UpdateFieldAdresaDodavatel(oCRM, GetType(tAdresa), oRALRAREX, oCRM, "FakturacnaAdresa", "Mesto", oRALRAREX.Mesto)
                UpdateFieldAdresaDodavatel(oCRM, GetType(tAdresa), oRALRAREX, oCRM, "FakturacnaAdresa", "PSC", oRALRAREX.PSC)
                UpdateFieldStat(oCRM, GetType(tAdresa), oCRM, "FakturacnaAdresa", "Stat", oRALRAREX.Stat)

                ' A Nothing value from the source leaves the corresponding number untouched.
                If oRALRAREX.Telefon IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), oCRM, Nothing, "Telefon", "Cislo", oRALRAREX.Telefon, eTypCisla.Telefón)
                If oRALRAREX.Fax IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), oCRM, Nothing, "Telefon", "Cislo", oRALRAREX.Fax, eTypCisla.Fax)
                If oRALRAREX.Mobil IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), oCRM, Nothing, "Mobil", "Cislo", oRALRAREX.Mobil, eTypCisla.Mobil)
                If oRALRAREX.Mail IsNot Nothing Then UpdateFieldKomunikacneCislo(oCRM, GetType(tKomunikacneCislo), oCRM, Nothing, "Mail", "Cislo", oRALRAREX.Mail, eTypCisla.Mail)

                ' Web is cut to the tOrganizacia.Web length before comparing. An over-long source
                ' value thus equals its stored truncated form on later runs and doesn't count as a
                ' change.
                UpdateField(oCRM, "Web", Left(oRALRAREX.Web, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Web")))
                UpdateField(oCRM, "Cinnosti", oRALRAREX.Cinnosti)
                UpdateField(oCRM, "ICDPH", oRALRAREX.ICDPH)
                ' The note goes through the RTF conversion in UpdateFieldPoznamka, so it is
                ' compared against the stored RTF form.
                UpdateFieldPoznamka(oCRM, "Poznamka", oRALRAREX.Poznamka)

                ' One commit per supplier outside protocol mode; protocol mode logs nothing for
                ' suppliers.
                If bolZmeneny Then
                    If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then UowCRM.CommitChanges()
                    bolZmeneny = False
                End If
            Else
                oCRM = New tOrganizacia(UowCRM)
                ImportDodavatel(oRALRAREX, oCRM)
            End If
        Next

        If spustenieNaPozadi = False Then UowCRM.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub
    ''' <summary>
    ''' Fills a new supplier: keys, ICO and DIC, name, legal form, billing address, four contact
    ''' numbers, web, activities, VAT number and note, then the approval state. FyzickaOsobaINT = 1
    ''' makes it a natural person; any other value makes it a legal entity.
    ''' </summary>
    Private Sub ImportDodavatel(ByVal oRALRAREX As tRALRAREXImportDodavatelia, ByRef oCRM As tOrganizacia)
        Dim Nazov As String = String.Empty
        Dim rtfeditor As New RichTextBox

        oCRM.Tag1 = oRALRAREX.Id
        oCRM.IdOrganizacie = oRALRAREX.IdDodavatela
        oCRM.ICO = oRALRAREX.ICO
        oCRM.WebMeno = oRALRAREX.ICO
        oCRM.DIC = oRALRAREX.DIC
        oCRM.Nazov = oRALRAREX.Nazov

        If oRALRAREX.FyzickaOsobaINT = 1 Then
            oCRM.PravnySubjekt = EnumPravnySubjekt.Fyzický
        Else
            oCRM.PravnySubjekt = EnumPravnySubjekt.Právnický
        End If
        oCRM.TypPartnera = EnumTypPartnera.Dodavatel

        If (String.IsNullOrEmpty(oRALRAREX.Ulica) = False) Or (String.IsNullOrEmpty(oRALRAREX.Mesto) = False) Or (String.IsNullOrEmpty(oRALRAREX.PSC) = False) Then
            oCRM.FakturacnaAdresa = GetAdresaDodavatel(oRALRAREX, oCRM)
        End If

        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Telefon, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Telefón)
        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Fax, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Fax)
        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Mobil, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Mobil)
        DatoveFunkcieEcosun.AddCislo(oCRM, UowCRM, Left(oRALRAREX.Mail, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo")), eTypCisla.Mail)

        oCRM.Web = Left(oRALRAREX.Web, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Web"))
        oCRM.Cinnosti = oRALRAREX.Cinnosti
        oCRM.ICDPH = oRALRAREX.ICDPH
        ' Assigning plain text to a RichTextBox and reading Rtf turns the note into RTF markup.
        ' Poznamka is stored in that form, and UpdateFieldPoznamka compares in that form too.
        rtfeditor.Text = oRALRAREX.Poznamka
        oCRM.Poznamka = rtfeditor.Rtf

        ' With soSchvalovanim the supplier goes through WfsHelper.PoslatDodavatelaNaSchvalenie
        ' with AplikaciaWin, which only the AplikaciaWin constructor sets. Otherwise it is marked
        ' approved right away.
        If soSchvalovanim Then
            WfsHelper.PoslatDodavatelaNaSchvalenie(AplikaciaWin, oCRM, 8101)
        Else
            oCRM.StavSchvalenia = eWfsStavZaznamu.Schválené
        End If

        ' Commits the whole unit of work the organization belongs to. That also stores the address
        ' and country created by GetAdresaDodavatel and GetStat, since neither saves itself.
        If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then oCRM.Uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Finds or creates a country by its Stat text; empty input gives Nothing. A new row is not
    ''' saved here. SingleOrDefault throws if two rows share the value.
    ''' </summary>
    Private Function GetStat(ByVal lStat As String) As tStat
        If String.IsNullOrEmpty(lStat) Then Return Nothing

        Dim oStat As tStat = UowCRM.Query(Of tStat).Where(Function(t) t.Stat = lStat).SingleOrDefault
        If oStat Is Nothing Then
            oStat = New tStat(UowCRM)
            oStat.Stat = lStat
            oStat.PlnyNazov = lStat
        End If

        Return oStat
    End Function
    ''' <summary>
    ''' Works like GetAdresa and also sets the country through GetStat. It does not save; the
    ''' caller's commit stores the address.
    ''' </summary>
    Private Function GetAdresaDodavatel(ByVal lObjektRALRAREX As tRALRAREXImportDodavatelia, ByVal lOrganizaciaCRM As tOrganizacia) As tAdresa
        Dim lAdresa As tAdresa = New tAdresa(UowCRM)

        lAdresa.Ulica = lObjektRALRAREX.Ulica
        lAdresa.Mesto = lObjektRALRAREX.Mesto
        lAdresa.PSC = Left(lObjektRALRAREX.PSC?.Replace(" ", ""), oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "PSC"))
        lAdresa.Stat = GetStat(lObjektRALRAREX.Stat)
        lAdresa.Organizacia = lOrganizaciaCRM

        Return lAdresa
    End Function
    ''' <summary>
    ''' Reads the country in two hops: the billing address held in lFieldNameRecord, then its Stat
    ''' reference, then that tStat's own Stat text. lFieldNameTable therefore names both the address
    ''' member and the tStat member. On a difference it points the reference at an address of the
    ''' organization whose country text is lNewValue. When none matches it clears the reference; no
    ''' address is created here.
    ''' </summary>
    Private Function UpdateFieldStat(ByVal lRecord As XPObjectObneDor, ByVal lTableType As Type, ByVal lOrganizacia As tOrganizacia, ByVal lFieldNameRecord As String, ByVal lFieldNameTable As String, ByVal lNewValue As String) As Boolean
        Dim tabulka As XPObjectObneDor = lRecord.GetMemberValue(lFieldNameRecord)
        Dim tabulkaZ As XPObjectObneDor
        Dim tabulkaObject As Object
        Dim tabulkaValue As Object = Nothing

        If tabulka IsNot Nothing Then
            tabulkaZ = tabulka.GetMemberValue(lFieldNameTable)
            If tabulkaZ IsNot Nothing Then
                tabulkaValue = tabulkaZ.GetMemberValue(lFieldNameTable)
            End If
        End If

        If tabulkaValue <> lNewValue Then
            tabulkaObject = UowCRM.FindObject(lTableType, CriteriaOperator.Parse("Organizacia = ? And Stat.Stat = ?", lOrganizacia, lNewValue))
            If tabulkaObject IsNot Nothing Then
                lRecord.SetMemberValue(lFieldNameRecord, CType(tabulkaObject, XPObjectObneDor))
            Else
                lRecord.SetMemberValue(lFieldNameRecord, Nothing)
            End If
            bolZmeneny = True

            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' An empty source note never clears the stored one. Otherwise the text is first converted to
    ''' RTF, then compared with the stored RTF under Option Compare Text.
    ''' </summary>
    Private Function UpdateFieldPoznamka(ByVal lRecord As XPObjectObneDor, ByVal lFieldName As String, ByVal lNewValue As String) As Boolean
        If String.IsNullOrEmpty(lNewValue) Then Return False

        Dim rtfPoznamka As New RichTextBox

        rtfPoznamka.Text = lNewValue
        If lRecord.GetMemberValue(lFieldName) <> rtfPoznamka.Rtf Then
            lRecord.SetMemberValue(lFieldName, rtfPoznamka.Rtf)
            bolZmeneny = True

            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Loads the file chosen in the dialog into a SpreadsheetControl and returns the worksheet
    ''' named xPath. The Worksheets indexer throws on an unknown name. The catch turns that into a
    ''' message for the user and a Nothing result, which the caller checks.
    ''' </summary>
    Public Function SetSheet(ByVal openFileDialog As OpenFileDialog, ByVal xPath As String) As Worksheet
        Dim fileName As String = openFileDialog.FileName
        Dim spreadsheetControl1 As New SpreadsheetControl
        Dim sheet As Worksheet
        Dim oldCulture As System.Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

        ' nastavenie kultury na EN-US
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

        spreadsheetControl1.LoadDocument(fileName)
        Dim wb As IWorkbook = spreadsheetControl1.Document

        Try
            sheet = wb.Worksheets(xPath)
        Catch ex As Exception
            Info.Zakaz(MLString.ml_string(2317, "Neplatný názov hárku :"), xPath)
            Return Nothing
        End Try

        Return sheet
    End Function
    ''' <summary>
    ''' Reads approval limits per object from Sheet1 of a chosen Excel file. For each object found
    ''' by IdOrganizacie from column A, it creates workflow definitions of the given approval type.
    ''' The values in columns C to H mark the amount tiers: one, two, three, a majority or all
    ''' owners' representatives. The last filled column starts the above-limit definition. Progress
    ''' goes through AplikaciaWin, so the instance must come from the AplikaciaWin constructor.
    ''' </summary>
    Public Sub ImportDefinicieSchvalovania(ByVal typSchvalovaniaNazov As String)
        Dim importExcel As New ImportXlsDX(oAplikaciaData)
        Dim Sheet As Worksheet
        Dim xPathVstup As String = "Sheet1"
        Dim maxPocetNaSchvalenie As Integer

        importExcel.SetOpenFileDialog()
        If importExcel.OpenFileDialog.ShowDialog = DialogResult.OK Then
            Sheet = SetSheet(importExcel.OpenFileDialog, xPathVstup)
            If Sheet Is Nothing Then Exit Sub

            ' startRow = 70 - (2 - 1) = 69, so the loop passes rows 2 to 71 to GetCellValue, 70
            ' rows in all.
            Dim startRow As Integer = 70
            Dim riadkyNad As Integer = 2
            startRow -= riadkyNad - 1

            Dim idObjektu As String
            Dim objektOrgOCRM As tOrganizacia
            Dim zaVlastnikov1 As String
            Dim zaVlastnikov1s As String
            Dim zaVlastnikov2 As String
            Dim zaVlastnikov2s As String
            Dim zaVlastnikov3 As String
            Dim zaVlastnikovN As String
            Dim zaVlastnikovA As String

            Dim definiciaDoLimitu1 As tWfsDefinicia
            Dim definiciaDoLimitu2 As tWfsDefinicia
            Dim definiciaDoLimitu3 As tWfsDefinicia
            Dim definiciaDoLimituN As tWfsDefinicia
            Dim definiciaDoLimituA As tWfsDefinicia
            Dim definiciaNadLimit As tWfsDefinicia
            Dim definiciaNadLimitDoRozpoctu As tWfsDefinicia

            Dim TypWfsSchvalovania As tWfsTyp = UowCRM.FindObject(Of tWfsTyp)(CriteriaOperator.Parse("Nazov = ?", typSchvalovaniaNazov))
            Dim nazovTypu As String

            ' nazovTypu only feeds the definition names, and any other type name falls back to
            ' "faktúr". String.Equals is case-sensitive and not affected by Option Compare Text.
            If typSchvalovaniaNazov.Equals("faktúry do fondu opráv") Then
                nazovTypu = "faktúr"
            ElseIf typSchvalovaniaNazov.Equals("objednávky do fondu opráv") Then
                nazovTypu = "objednávok"
            Else
                nazovTypu = "faktúr"
            End If

            UowCRM.WriteLog = False
            AplikaciaWin.SplashInit(startRow, MLString.ml_string(2308, "Import dát z Excelu"), "Definície schvaľovania")

            For row As Integer = riadkyNad To startRow + riadkyNad
                idObjektu = importExcel.GetCellValue(Sheet, row, "A")     'ID objektu podla RALRAREX

                ' Rows whose object code matches no organization are skipped without a message.
                objektOrgOCRM = UowCRM.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", idObjektu))
                If objektOrgOCRM Is Nothing Then
                    Continue For
                End If

                zaVlastnikov1 = importExcel.GetCellValue(Sheet, row, "B")
                zaVlastnikov1s = importExcel.GetCellValue(Sheet, row, "C")
                zaVlastnikov2 = importExcel.GetCellValue(Sheet, row, "D")
                zaVlastnikov2s = importExcel.GetCellValue(Sheet, row, "E")
                zaVlastnikov3 = importExcel.GetCellValue(Sheet, row, "F")
                zaVlastnikovN = importExcel.GetCellValue(Sheet, row, "G")
                zaVlastnikovA = importExcel.GetCellValue(Sheet, row, "H")

                AplikaciaWin.SplashUpdate(String.Format(MLString.ml_string(6496, "Objekt: {0} - {1}"), idObjektu, objektOrgOCRM.Nazov), String.Empty, row)

                ' Unless column C holds exactly "0", the object gets a definition with NadSumu 0
                ' whose single step goes to the technician, built by
                ' VytvorKrokDefinicieSchvalovaniaRALRAREX.
                If Not zaVlastnikov1s.Equals("0") Then
                    definiciaDoLimitu1 = New tWfsDefinicia(UowCRM)
                    definiciaDoLimitu1.SchvalujeOrganizacia = objektOrgOCRM
                    definiciaDoLimitu1.Nazov = "Schvaľovanie " & nazovTypu & " pre BD " & idObjektu & " - do limitu RALRAREX"
                    definiciaDoLimitu1.Typ = TypWfsSchvalovania
                    definiciaDoLimitu1.NadSumu = 0
                    VytvorKrokDefinicieSchvalovaniaRALRAREX(definiciaDoLimitu1)
                    definiciaDoLimitu1.Save()
                End If

                'Zistovanie maximalneho poctu potrebnych na schvalenie.
                Dim maxPocetNaSchvalenieStr As Object = Nothing
                Dim maxPocetNaSchvalenieDec As String = String.Empty
                Dim Stlpec As Integer = 7

                ' Sheet(row - 1, Stlpec) uses the zero-based worksheet indexer, so Stlpec 7 down
                ' to 2 covers columns H down to C. The loop finds the right-most non-empty cell
                ' among them and keeps its column index in maxPocetNaSchvalenie.
                Do
                    maxPocetNaSchvalenieStr = CType(Sheet(row - 1, Stlpec), CellRange).Value
                    If maxPocetNaSchvalenieStr IsNot Nothing Then maxPocetNaSchvalenieDec = maxPocetNaSchvalenieStr.ToString()
                    If String.IsNullOrEmpty(maxPocetNaSchvalenieDec) = False Then
                        maxPocetNaSchvalenie = Stlpec
                        Exit Do
                    End If

                    Stlpec -= 1
                Loop While Stlpec >= 2

                ' The above-limit definition takes NadSumu from the right-most filled column. CDec
                ' parses by the current thread culture, which SetSheet has set to en-US, so
                ' "1500.50" becomes 1500.5.
                If String.IsNullOrEmpty(maxPocetNaSchvalenieDec) = False Then
                    definiciaNadLimitDoRozpoctu = New tWfsDefinicia(UowCRM)
                    definiciaNadLimitDoRozpoctu.SchvalujeOrganizacia = objektOrgOCRM
                    definiciaNadLimitDoRozpoctu.Nazov = "Schvaľovanie " & nazovTypu & " pre BD " & idObjektu & " - nad limit zástupcov vlastníkov"
                    definiciaNadLimitDoRozpoctu.Typ = TypWfsSchvalovania
                    definiciaNadLimitDoRozpoctu.NadSumu = CDec(maxPocetNaSchvalenieDec)
                    VytvorKrokDefinicieSchvalovaniaNadLimitZV(definiciaNadLimitDoRozpoctu)
                    definiciaNadLimitDoRozpoctu.Save()
                End If

                ' Each tier block looks at the next column. When that column is empty, the current
                ' limit is carried into it and no definition is created; when it is filled, a
                ' definition is created with NadSumu equal to the current column. The block whose
                ' next column is the last filled one is skipped. Example: C = 1000, D empty, E =
                ' 8000. The scan finds E (4), D takes 1000, the two-representative tier gets
                ' NadSumu 1000, and the above-limit definition gets 8000.
                If String.IsNullOrEmpty(zaVlastnikov1s) = False AndAlso maxPocetNaSchvalenie <> 2 Then
                    If String.IsNullOrEmpty(zaVlastnikov2) = True Then
                        zaVlastnikov2 = zaVlastnikov1s
                    Else
                        definiciaDoLimitu1 = New tWfsDefinicia(UowCRM)
                        definiciaDoLimitu1.SchvalujeOrganizacia = objektOrgOCRM
                        definiciaDoLimitu1.Nazov = "Schvaľovanie " & nazovTypu & " pre BD " & idObjektu & " - do limitu jedného zástupcu vlastníkov"
                        definiciaDoLimitu1.Typ = TypWfsSchvalovania
                        definiciaDoLimitu1.NadSumu = CDec(zaVlastnikov1s)
                        VytvorKrokDefinicieSchvalovaniaZV(definiciaDoLimitu1, eWfsTrebaNaSchvalenie.Jeden)
                        definiciaDoLimitu1.Save()
                    End If
                End If

                If String.IsNullOrEmpty(zaVlastnikov2) = False AndAlso maxPocetNaSchvalenie <> 3 Then
                    If String.IsNullOrEmpty(zaVlastnikov2s) = True Then
                        zaVlastnikov2s = zaVlastnikov2
                    Else
                        definiciaDoLimitu2 = New tWfsDefinicia(UowCRM)
                        definiciaDoLimitu2.SchvalujeOrganizacia = objektOrgOCRM
                        definiciaDoLimitu2.Nazov = "Schvaľovanie " & nazovTypu & " pre BD " & idObjektu & " - do limitu dvoch zástupcov vlastníkov"
                        definiciaDoLimitu2.Typ = TypWfsSchvalovania
                        definiciaDoLimitu2.NadSumu = CDec(zaVlastnikov2)
                        VytvorKrokDefinicieSchvalovaniaZV(definiciaDoLimitu2, eWfsTrebaNaSchvalenie.Dvaja)
                        definiciaDoLimitu2.Save()
                    End If
                End If

                If String.IsNullOrEmpty(zaVlastnikov2s) = False AndAlso maxPocetNaSchvalenie <> 4 Then
                    If String.IsNullOrEmpty(zaVlastnikov3) = True Then
                        zaVlastnikov3 = zaVlastnikov2s
                    Else
                        definiciaDoLimitu3 = New tWfsDefinicia(UowCRM)
                        definiciaDoLimitu3.SchvalujeOrganizacia = objektOrgOCRM
                        definiciaDoLimitu3.Nazov = "Schvaľovanie " & nazovTypu & " pre BD " & idObjektu & " - do limitu troch zástupcov vlastníkov"
                        definiciaDoLimitu3.Typ = TypWfsSchvalovania
                        definiciaDoLimitu3.NadSumu = CDec(zaVlastnikov2s)
                        VytvorKrokDefinicieSchvalovaniaZV(definiciaDoLimitu3, eWfsTrebaNaSchvalenie.Traja)
                        definiciaDoLimitu3.Save()
                    End If
                End If

                ' This tier requires a majority (Nadpolovičná_väčšina) of the representatives,
                ' starting at the value in column F.
                If String.IsNullOrEmpty(zaVlastnikov3) = False AndAlso maxPocetNaSchvalenie <> 5 Then
                    If String.IsNullOrEmpty(zaVlastnikovN) = True Then
                        zaVlastnikovN = zaVlastnikov3
                    Else
                        definiciaDoLimituN = New tWfsDefinicia(UowCRM)
                        definiciaDoLimituN.SchvalujeOrganizacia = objektOrgOCRM
                        definiciaDoLimituN.Nazov = "Schvaľovanie " & nazovTypu & " pre BD " & idObjektu & " - do limitu viacerých zástupcov vlastníkov"
                        definiciaDoLimituN.Typ = TypWfsSchvalovania
                        definiciaDoLimituN.NadSumu = CDec(zaVlastnikov3)
                        VytvorKrokDefinicieSchvalovaniaZV(definiciaDoLimituN, eWfsTrebaNaSchvalenie.Nadpolovičná_väčšina)
                        definiciaDoLimituN.Save()
                    End If
                End If

                If String.IsNullOrEmpty(zaVlastnikovN) = False AndAlso maxPocetNaSchvalenie <> 6 Then
                    If String.IsNullOrEmpty(zaVlastnikovA) = True Then
                        zaVlastnikovA = zaVlastnikovN
                    Else
                        definiciaDoLimituA = New tWfsDefinicia(UowCRM)
                        definiciaDoLimituA.SchvalujeOrganizacia = objektOrgOCRM
                        definiciaDoLimituA.Nazov = "Schvaľovanie " & nazovTypu & " pre BD " & idObjektu & " - do limitu všetkých zástupcov vlastníkov"
                        definiciaDoLimituA.Typ = TypWfsSchvalovania
                        definiciaDoLimituA.NadSumu = CDec(zaVlastnikovN)
                        VytvorKrokDefinicieSchvalovaniaZV(definiciaDoLimituA, eWfsTrebaNaSchvalenie.Všetci)
                        definiciaDoLimituA.Save()
                    End If
                End If

                ' A final above-limit definition is built from column H's value when the scan did
                ' not stop at H.
                If String.IsNullOrEmpty(zaVlastnikovA) = False AndAlso maxPocetNaSchvalenie <> 7 Then
                    definiciaNadLimit = New tWfsDefinicia(UowCRM)
                    definiciaNadLimit.SchvalujeOrganizacia = objektOrgOCRM
                    definiciaNadLimit.Nazov = "Schvaľovanie " & nazovTypu & " pre BD " & idObjektu & " - nad limit zástupcov vlastníkov"
                    definiciaNadLimit.Typ = TypWfsSchvalovania
                    definiciaNadLimit.NadSumu = CDec(zaVlastnikovA)
                    VytvorKrokDefinicieSchvalovaniaNadLimitZV(definiciaNadLimit)
                    definiciaNadLimit.Save()
                End If

                ' Commits per row outside protocol mode, so an error in a later row leaves the
                ' definitions of earlier objects stored.
                If oAplikaciaData.Nastavenia.Uzivatel.ProtokolovyRezimDomusImportu = False Then UowCRM.CommitChanges()

                definiciaDoLimitu1 = Nothing
                objektOrgOCRM = Nothing
            Next
            UowCRM.WriteLog = True
            AplikaciaWin.SplashClose(False)

            Sheet = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Builds a one-step workflow. The technician post must approve, with all addressees needed, a
    ''' reminder every working day and automatic rejection after one day. Approval notifies the
    ''' Ekonóm post; rejection notifies Dodávateľ and Konateľ. The step is saved before the caller
    ''' saves the definition.
    ''' </summary>
    Private Sub VytvorKrokDefinicieSchvalovaniaRALRAREX(ByVal lDefinicia As tWfsDefinicia)
        Dim definiciaKrok As tWfsDefiniciaKrok

        definiciaKrok = New tWfsDefiniciaKrok(UowCRM)
        definiciaKrok.Krok = 1
        definiciaKrok.Nazov = "1. úroveň"
        definiciaKrok.PotrebnyPocetNaSchvalenie = eWfsTrebaNaSchvalenie.Všetci
        definiciaKrok.AdresatiPosty = ZTextovUrobPosty("Technik")
        definiciaKrok.DniAutomatickyUkoncit = 1
        definiciaKrok.AutomatickyUkoncitAko = eWfsAutomatStav.Zamietnuté
        definiciaKrok.DniOpakovatVyzvuNaSchvalenie = 1
        definiciaKrok.PracovneDni = True
        definiciaKrok.NotifikaciaSchvaleneAdresatiPosty = ZTextovUrobPosty("Ekonóm")
        definiciaKrok.NotifikaciaNeschvaleneAdresatiPosty = ZTextovUrobPosty("Dodávateľ, Konateľ")

        definiciaKrok.WfsDefinicia = lDefinicia
        definiciaKrok.Save()
    End Sub
    ''' <summary>
    ''' Builds two steps. Step 1 needs all technicians, is auto-approved after 3 working days and
    ''' leads to step 2 through KrokPoSchvaleni = 2. Step 2 goes to the two owners'-representative
    ''' posts and needs lPotrebnyPocetNaSchvalenie of them. It has KrokPoSchvaleni 0 and
    ''' auto-rejects after 10 days. The count parameter applies only to step 2.
    ''' </summary>
    Private Sub VytvorKrokDefinicieSchvalovaniaZV(ByVal lDefinicia As tWfsDefinicia, ByVal lPotrebnyPocetNaSchvalenie As eWfsTrebaNaSchvalenie)
        Dim definiciaKrok As tWfsDefiniciaKrok

        definiciaKrok = New tWfsDefiniciaKrok(UowCRM)
        definiciaKrok.Krok = 1
        definiciaKrok.Nazov = "1. úroveň"
        definiciaKrok.PotrebnyPocetNaSchvalenie = eWfsTrebaNaSchvalenie.Všetci
        definiciaKrok.AdresatiPosty = ZTextovUrobPosty("Technik")
        definiciaKrok.KrokPoSchvaleni = 2
        definiciaKrok.DniAutomatickyUkoncit = 3
        definiciaKrok.AutomatickyUkoncitAko = eWfsAutomatStav.Schválené
        definiciaKrok.DniOpakovatVyzvuNaSchvalenie = 1
        definiciaKrok.PracovneDni = True
        definiciaKrok.NotifikaciaNeschvaleneAdresatiPosty = ZTextovUrobPosty("Dodávateľ, Konateľ")

        definiciaKrok.WfsDefinicia = lDefinicia
        definiciaKrok.Save()

        definiciaKrok = New tWfsDefiniciaKrok(UowCRM)
        definiciaKrok.Krok = 2
        definiciaKrok.Nazov = "2. úroveň"
        definiciaKrok.PotrebnyPocetNaSchvalenie = lPotrebnyPocetNaSchvalenie
        definiciaKrok.AdresatiPosty = ZTextovUrobPosty("Zástupca vlastníkov, Zástupca vlastníkov s podpísaným poučením")
        definiciaKrok.KrokPoSchvaleni = 0
        definiciaKrok.DniAutomatickyUkoncit = 10
        definiciaKrok.AutomatickyUkoncitAko = eWfsAutomatStav.Zamietnuté
        definiciaKrok.DniOpakovatVyzvuNaSchvalenie = 1
        definiciaKrok.PracovneDni = True
        definiciaKrok.NotifikaciaSchvaleneAdresatiPosty = ZTextovUrobPosty("Dodávateľ, Ekonóm, Technik")
        definiciaKrok.NotifikaciaNeschvaleneAdresatiPosty = ZTextovUrobPosty("Dodávateľ, Technik, Zástupca vlastníkov, Zástupca vlastníkov s podpísaným poučením")

        definiciaKrok.WfsDefinicia = lDefinicia
        definiciaKrok.Save()
    End Sub
    ''' <summary>
    ''' Step 1 goes to the technician and auto-rejects after one day, then leads to step 2. Step 2
    ''' needs one Konateľ, sends reminders every 2 days and auto-rejects after 10 days.
    ''' </summary>
    Private Sub VytvorKrokDefinicieSchvalovaniaNadLimitZV(ByVal lDefinicia As tWfsDefinicia)
        Dim definiciaKrok As tWfsDefiniciaKrok

        definiciaKrok = New tWfsDefiniciaKrok(UowCRM)
        definiciaKrok.Krok = 1
        definiciaKrok.Nazov = "1. úroveň"
        definiciaKrok.PotrebnyPocetNaSchvalenie = eWfsTrebaNaSchvalenie.Všetci
        definiciaKrok.AdresatiPosty = ZTextovUrobPosty("Technik")
        definiciaKrok.KrokPoSchvaleni = 2
        definiciaKrok.DniAutomatickyUkoncit = 1
        definiciaKrok.AutomatickyUkoncitAko = eWfsAutomatStav.Zamietnuté
        definiciaKrok.DniOpakovatVyzvuNaSchvalenie = 1
        definiciaKrok.PracovneDni = True
        definiciaKrok.NotifikaciaNeschvaleneAdresatiPosty = ZTextovUrobPosty("Dodávateľ, Konateľ")

        definiciaKrok.WfsDefinicia = lDefinicia
        definiciaKrok.Save()

        definiciaKrok = New tWfsDefiniciaKrok(UowCRM)
        definiciaKrok.Krok = 2
        definiciaKrok.Nazov = "2. úroveň"
        definiciaKrok.PotrebnyPocetNaSchvalenie = eWfsTrebaNaSchvalenie.Jeden
        definiciaKrok.AdresatiPosty = ZTextovUrobPosty("Konateľ")
        definiciaKrok.KrokPoSchvaleni = 0
        definiciaKrok.DniAutomatickyUkoncit = 10
        definiciaKrok.AutomatickyUkoncitAko = eWfsAutomatStav.Zamietnuté
        definiciaKrok.DniOpakovatVyzvuNaSchvalenie = 2
        definiciaKrok.PracovneDni = True
        definiciaKrok.NotifikaciaSchvaleneAdresatiPosty = ZTextovUrobPosty("Dodávateľ, Ekonóm, Technik")
        definiciaKrok.NotifikaciaNeschvaleneAdresatiPosty = ZTextovUrobPosty("Dodávateľ, Technik")

        definiciaKrok.WfsDefinicia = lDefinicia
        definiciaKrok.Save()
    End Sub
    ''' <summary>
    ''' Turns a comma-separated list of post names into a comma-separated list of their Oids. For
    ''' example, "Dodávateľ, Konateľ" with Oids 4 and 9 gives "4, 9". Names are trimmed before
    ''' lookup. Every name must match an existing tWfsPost, because post.Oid is read without a null
    ''' check.
    ''' </summary>
    Private Function ZTextovUrobPosty(ByVal postyOsob As String) As String
        Dim pole As String() = postyOsob.Split(",")
        Dim ZTextovPosty As String = String.Empty
        Dim post As tWfsPost

        For Each item In pole
            post = UowCRM.FindObject(Of tWfsPost)(CriteriaOperator.Parse("Nazov = ?", item.Trim))

            If String.IsNullOrEmpty(ZTextovPosty) Then
                ZTextovPosty = post.Oid.ToString
            Else
                ZTextovPosty &= ", " & post.Oid.ToString
            End If
        Next
        Return ZTextovPosty
    End Function
End Class

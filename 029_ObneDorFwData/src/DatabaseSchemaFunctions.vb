' Collects persistent XPO classes, orders them, and drives database schema updates plus constraint
' and index removal for their tables. Classes come either from reflection over loaded assemblies
' or from the XPO dictionary, filtered by GetMozem. Each class becomes a TriedaZoznamu in
' ZoznamList, together with a count of the persistent types it reaches. The update methods copy
' that list into MyList sorted by the count. UpdateSchemaTabuliek then updates each table through
' the shared uowKonverz and records it in the tZoznamTabuliek registry, while progress goes out
' through the Informuj and dajObjectZZoznamu events.
Imports System.Reflection
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

''' <exclude></exclude>
Public Class DatabaseSchemaFunctions

    ''' <summary>
    ''' Counts assemblies that contributed at least one qualifying class during reflection scanning.
    ''' </summary>
    Private PocetAssemblies As Integer = 0
    ''' <summary>
    ''' Incremented per class in the reflection scan, then overwritten with MyList.Length before
    ''' progress is reported.
    ''' </summary>
    Public PocetTabuliek As Integer = 0
    Private PoradCislo As Integer = 0
    Private PoradCisloAss As Integer = 0
    ''' <summary>
    ''' Every ScanAssembly call appends here; the list-building methods copy it into MyList.
    ''' </summary>
    Private ZoznamList As New List(Of TriedaZoznamu)
    ''' <summary>
    ''' Call counter for the single-argument ScanPropertiesClass; it is reset to 0 per class in the
    ''' reflection scan.
    ''' </summary>
    Private prechod As Integer
    ''' <summary>
    ''' Set per scanned assembly so GetTypeFromAssociation resolves association element type names
    ''' only inside that assembly.
    ''' </summary>
    Private CurrentAssembly As Assembly
    Private oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' When True, UpdateDatabaseSchema2 deletes the constraints of every database table before
    ''' updating any schema.
    ''' </summary>
    Public SpustitVymazReKey As Boolean
    Private MyPcAlfa As String()
    Public HlaNadpis As String = My.Resources.Resources.Prebieha_načitavanie_zoznamu_t
    ''' <summary>
    ''' Shared by UpdateSchemaTabuliek and the Vymaz* methods, but created only by the
    ''' UpdateDatabaseSchema methods, which must therefore run before those methods.
    ''' </summary>
    Private uowKonverz As UnitOfWorkSun
    ''' <summary>
    ''' Sorted copy of ZoznamList with one slot more than the list, so its last slot stays Nothing;
    ''' loops over it skip Nothing.
    ''' </summary>
    Public MyList As TriedaZoznamu()
    Private MyPC As Integer()
    ''' <summary>
    ''' Running sum of pocetvnoreni over the entries reported so far.
    ''' </summary>
    Public DlzkaProgresu As Integer = 0

    ''' <summary>
    ''' Reflection path: keeps exported types that derive from XPObjectBase and carry no
    ''' NonPersistent attribute, then counts the persistent types each one reaches through its
    ''' properties.
    ''' </summary>
    Public Sub ScanAssembly(a As Reflection.Assembly)

        CurrentAssembly = a
        Dim zahlavie As Integer = 0
        PoradCislo = 0
        Dim zapocitana As Boolean = False

        Dim ZoznamTried As Integer = 0
        Dim yt As Reflection.PropertyInfo()
        Dim t As Type
        Dim mozno As Boolean

        Dim typy As Type() = a.GetExportedTypes

        For Each t In typy
            If ZistiCiJeXPObject(t) Then
                yt = t.GetProperties
                mozno = ScanAttributes(zahlavie, t)
                If mozno Then
                    ' The first qualifying type in an assembly counts that assembly once; later
                    ' types in it skip this block.
                    If Not zapocitana Then
                        zahlavie = 0
                        PoradCisloAss += 1
                        PocetAssemblies += 1
                        zapocitana = True
                    End If
                    zahlavie = 3
                    PocetTabuliek += 1
                    PoradCislo += 1
                    If t.FullName.Contains("tCennik") Then
                        zahlavie = 0
                    End If
                    prechod = 0
                    Dim mp As New List(Of Type)
                    ' mp starts empty per class, and the recursion fills it with every distinct
                    ' persistent type reached, so mp.Count equals the returned count.
                    ZoznamTried = ScanPropertiesClass(mp, yt)
                    ZoznamList.Add(New TriedaZoznamu(t, ZoznamTried, mp.Count))
                End If
            End If
        Next
        zahlavie = 0
    End Sub

    ''' <summary>
    ''' Dictionary path: takes the referenced classes from XPO metadata instead of recursing over
    ''' properties, and leaves XPObjectType out of both the list and the count.
    ''' </summary>
    Public Sub ScanAssembly(ci As XPClassInfo)
        Dim lZoznamTried As New List(Of Type)
        Dim ZoznamTried As Integer = ScanPropertiesClass(lZoznamTried, ci)
        ZoznamList.Add(New TriedaZoznamu(ci.ClassType, ZoznamTried, lZoznamTried.Count))
    End Sub

    ''' <summary>
    ''' Returns True as soon as any property is declared directly on XPObjectBase, and False for an
    ''' empty array.
    ''' </summary>
    Private Function ScanProperties(info As PropertyInfo()) As Boolean
        For Each p In info
            If p.DeclaringType.Name = NameOf(XPObjectBase) Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Function ScanPropertiesClass(ByRef ZoznamTried As List(Of Type), ci As XPClassInfo) As Integer
        Dim lPocetTried As Integer = 0

        For Each li As ReflectionClassInfo In ci.GetRefTypes
            If Not li.ClassType Is GetType(XPObjectType) Then
                ZoznamTried.Add(li.ClassType)
                lPocetTried += 1
            End If
        Next

        Return lPocetTried
    End Function

    ''' <summary>
    ''' Counts distinct persistent types reachable through class-typed properties. For example, if A
    ''' has a B property and B has a C property, scanning A adds B (1 + scan of B), and scanning B
    ''' adds C (1 + 0), giving 2.
    ''' </summary>
    Private Function ScanPropertiesClass(ByRef ZoznamTried As List(Of Type), info As PropertyInfo()) As Integer
        Dim lPocetTried As Integer = 0

        If info.Length = 0 Then
            Return 0
        End If

        For Each p As PropertyInfo In info
            Dim co As Type = p.PropertyType
            ' Types in the System namespace, such as String, are never followed.
            If co.Namespace = "System" Then Continue For

            If co.IsClass Then
                ' For a read-only property, the element type named by its Association attribute is
                ' used when it resolves; otherwise the declared property type stays.
                If Not p.CanWrite Then
                    Dim cotyp As Type = GetTypeFromAssociation(p)
                    If Not cotyp Is Nothing Then
                        co = cotyp
                    End If
                End If
                If ZistiCiJeXPObject(co) Then
                    ' The shared list stops revisits, so a cycle A→B→A ends after B instead of
                    ' recursing forever.
                    If Not ZoznamTried.Contains(co) Then
                        ZoznamTried.Add(co)
                        lPocetTried += ScanPropertiesClass(ZoznamTried, co.GetProperties) + 1
                    End If
                End If
            End If

        Next
        Return lPocetTried
    End Function

    ''' <summary>
    ''' Inherited attributes are included, and the first AssociationAttribute with a non-empty
    ''' ElementTypeName decides the result; a name not found in CurrentAssembly yields Nothing.
    ''' </summary>
    Private Function GetTypeFromAssociation(className As PropertyInfo) As Type
        For Each a In className.GetCustomAttributes(True)
            If a.GetType Is GetType(AssociationAttribute) Then
                Dim ln As AssociationAttribute = CType(a, AssociationAttribute)
                Dim lmeno As String = ln.ElementTypeName
                If Not String.IsNullOrEmpty(lmeno) Then
                    Return CurrentAssembly.GetType(lmeno)
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' prechod is never decremented, so it limits the total number of calls since its last reset.
    ''' Once it exceeds 10, every call returns 0.
    ''' </summary>
    Private Function ScanPropertiesClass(ByVal info As PropertyInfo()) As Integer
        If prechod > 10 Then
            Return 0
        End If
        prechod += 1
        Dim lpocet As Integer = 0

        If info.Length = 0 Then
            Return 0
        End If
        For Each p In info
            If p.PropertyType.IsClass Then
                lpocet += ScanPropertiesClass(p.PropertyType.GetProperties) + 1
            End If
        Next p
        Return lpocet
    End Function

    ''' <summary>
    ''' Only attributes declared directly on the member are checked, identified by their ToString
    ''' text. No attributes at all, or none of the NonPersistent type, means True.
    ''' </summary>
    Public Function ScanAttributes(ByVal indent As Integer, ByVal mi As MemberInfo) As Boolean

        Dim attributes As Object() = mi.GetCustomAttributes(False)
        If attributes.Length = 0 Then Return True
        For Each attr As Object In attributes
            If attr.ToString.Contains("DevExpress.Xpo.NonPersistentAttribute") Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Indents by two spaces per level; for example, indent 3 with format "{0}" and "X" gives six
    ''' spaces followed by X.
    ''' </summary>
    Public Function _DisplayAssemblyInfo(ByRef indent As Integer, ByVal format As String, ByVal ParamArray [params] As Object()) As String
        Dim aid As String = New String(" "c, indent * 2) + String.Format(format, [params])

        Return aid
    End Function

    ''' <summary>
    ''' The comparisons here are case-sensitive, unlike the devexpress check in the XPClassInfo
    ''' overload. Melvavel assemblies are kept only when SpolocneAppData.Melvavel or Moduly.MELVAVEL is True.
    ''' </summary>
    Private Function GetMozem(oAplikaciaData As AplikaciaData, lCAFullName As String) As Boolean
        Dim ls As Boolean = True
        If lCAFullName.Contains("Fw.Win") Then
            ls = False
        End If
        If lCAFullName.Contains("Devexpress") Then
            ls = False
        End If
        If lCAFullName.Contains(".Melvavel") Then
            If Not oAplikaciaData.SpolocneAppData.Melvavel Then
                If Not oAplikaciaData.SpolocneAppData.Moduly.MELVAVEL Then
                    ls = False
                End If
            End If
        End If
        Return ls
    End Function

    ''' <summary>
    ''' Only the first matching condition applies. The DevExpress check here ignores case, and the
    ''' module flags are consulted only for names containing ".Melvavel".
    ''' </summary>
    Private Function GetMozem(oAplikaciaData As AplikaciaData, ci As XPClassInfo) As Boolean
        Dim ls As Boolean = True
        If ci.AssemblyName.Contains("Fw.Win") Then
            ls = False
        ElseIf ci.AssemblyName.ToLower.Contains("devexpress") Then
            ls = False
        ElseIf ci.AssemblyName.Contains(".Melvavel") Then
            If Not oAplikaciaData.SpolocneAppData.Melvavel Then
                If Not oAplikaciaData.SpolocneAppData.Moduly.MELVAVEL Then
                    ls = False
                End If
            End If
        End If
        Return ls
    End Function

    ''' <summary>
    ''' Builds the list from the XPO dictionary, sorts it alphabetically by type name, and hands
    ''' each entry to listeners without changing the database.
    ''' </summary>
    Public Sub ScanCurrentDomainZoznam(oAplikaciaData As AplikaciaData)

        Dim lScanovat As Boolean = True
        For Each xClass As XPClassInfo In oAplikaciaData.DictionarySun.Classes
            If GetMozem(oAplikaciaData, xClass) Then
                If xClass.IsPersistent Then ScanAssembly(xClass)
            End If
        Next

        ' ReDim takes an upper bound, so Count gives Count+1 slots.
        ReDim MyList(ZoznamList.Count)
        ReDim MyPcAlfa(ZoznamList.Count)

        Dim pokus As Integer = 0
        For Each d As TriedaZoznamu In ZoznamList
            MyList(pokus) = d
            MyPcAlfa(pokus) = d.TypTable.Name
            pokus += 1
        Next

        ' Sorts only the first Count slots, moving each entry together with its name key, so the
        ' trailing Nothing stays last.
        Array.Sort(MyPcAlfa, MyList, 0, ZoznamList.Count)

        Dim vol As Integer = 0
        PocetTabuliek = MyList.Length
        ' As used here, infoValue -1 opens a progress run with the total in info3, positive values
        ' give the item number, and -2 closes the run.
        RaiseEvent Informuj(HlaNadpis, "", PocetTabuliek.ToString, -1, False, Nothing)
        For Each zar As TriedaZoznamu In MyList
            If Not zar Is Nothing Then
                vol += 1
                DlzkaProgresu += zar.pocetvnoreni
                RaiseEvent Informuj($"{zar.TypTable.Name} ({zar.pocetvnoreni})", "", "", vol, False, Nothing)
                RaiseEvent dajObjectZZoznamu(zar)
            End If
        Next
        RaiseEvent Informuj("", "", "", -2, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Reflection-based update: it scans matching loaded assemblies, orders the tables, updates
    ''' their schema, writes the yearly version id, and commits everything in uowKonverz.
    ''' </summary>
    Public Sub UpdateDatabaseSchema(oAplikaciaData As AplikaciaData, Optional VymazIndexy As Boolean = False)
        uowKonverz = New UnitOfWorkSun(oAplikaciaData)

        Dim lScanovat As Boolean = True

        For Each ala As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
            Dim lc As String = ala.FullName.ToString
            ' Only assemblies whose full name contains one of these substrings are considered, and
            ' GetMozem can still exclude them.
            If lc.Contains("ObneDor") Or lc.Contains("DataTabulky") Then
                lScanovat = GetMozem(oAplikaciaData, lc)
                If lScanovat Then ScanAssembly(ala)
            End If
        Next

        ReDim MyList(ZoznamList.Count)
        ReDim MyPC(ZoznamList.Count)

        Dim pokus As Integer = 0
        For Each d As TriedaZoznamu In ZoznamList
            MyList(pokus) = d
            MyPC(pokus) = d.pocetvnoreni
            pokus += 1
        Next

        ' Ascending by reached-type count, so tables reaching fewer persistent types are updated
        ' before those reaching more.
        Array.Sort(MyPC, MyList, 0, ZoznamList.Count)

        ' On a False result, the constraints of every listed table are deleted and a second pass
        ' follows.
        If Not UpdateSchemaTabuliek(False) Then
            VymazConstrainty()
            UpdateSchemaTabuliek(True)
        End If

        oAplikaciaData.ZapisRocneIdVerzie()
        uowKonverz.CommitChanges()

        RaiseEvent Informuj("", "", "", -2, Nothing, Nothing)
    End Sub

    Public Sub UpdateDatabaseSchema2(oAplikaciaData As AplikaciaData)
        uowKonverz = New UnitOfWorkSun(oAplikaciaData)

        Dim lScanovat As Boolean = True

        For Each d As XPClassInfo In oAplikaciaData.DictionarySun.Classes
            If GetMozem(oAplikaciaData, d) Then
                If d.IsPersistent Then ScanAssembly(d)
            End If
        Next

        ReDim MyList(ZoznamList.Count)
        ReDim MyPC(ZoznamList.Count)

        Dim pokus As Integer = 0
        For Each d As TriedaZoznamu In ZoznamList
            MyList(pokus) = d
            MyPC(pokus) = d.pocetvnoreni
            pokus += 1
        Next

        Array.Sort(MyPC, MyList, 0, ZoznamList.Count)

        ' Deleting all constraints first lets schema changes proceed without existing foreign keys
        ' getting in the way.
        If SpustitVymazReKey Then
            VymazConstraintyAll()
            If oAplikaciaData.SQLEngine = eSQLEngineType.Firebird Then

            End If
        End If

        PocetTabuliek = MyList.Length

        If Not UpdateSchemaTabuliek(False) Then
            VymazConstrainty()
            UpdateSchemaTabuliek(True)
        End If

        oAplikaciaData.ZapisRocneIdVerzie()
        uowKonverz.CommitChanges()

        RaiseEvent Informuj("", "", "", -2, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Updates each listed table whose structure hash differs, repairs column defaults, and
    ''' refreshes that table's tZoznamTabuliek row. The conversion flag is set only for the duration
    ''' of the loop.
    ''' </summary>
    Private Function UpdateSchemaTabuliek(PoChybe As Boolean) As Boolean
        Dim t As tZoznamTabuliek = Nothing
        RaiseEvent Informuj($"{My.Resources.Resources.Prebieha_konverzia_tabuliek} ""{uowKonverz.AplikaciaData.AktualneDatoveProstredie?.Nazov}""", "", PocetTabuliek.ToString, -1, False, Nothing)

        Dim i As Integer = 0
        Dim vymaz As Boolean = False

        Dim aa As String = String.Empty
        Dim s As String
        uowKonverz.AplikaciaData.PrebiehaKonverzia = True
        ' Stored structure hashes let unchanged tables skip UpdateSchema; they are refreshed after
        ' the loop.
        Dim hhus As New XpoTableHash(uowKonverz)

        Dim zoznamTabuliek = New XPCollectionSun(Of tZoznamTabuliek)(uowKonverz)
        ' At a required data version of 2417 or below, the existing registry rows are marked for
        ' deletion in uowKonverz.
        If oAplikaciaData.SpolocneAppData.PotrebnaVerziaDat > 2417 Then
        Else
            uowKonverz.Delete(zoznamTabuliek)
        End If

        ' A cancel request is consumed here (the flag is reset) and stops the remaining tables.
        For Each j As TriedaZoznamu In MyList
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            If j Is Nothing Then Continue For

            i += 1
            DlzkaProgresu += j.pocetvnoreni
            RaiseEvent Informuj($"{i}/{PocetTabuliek} - {j.TypTable.Name} ({j.pocetvnoreni})", "", "", i, False, Nothing)

            If Not hhus.ZhodnyHash(j.TypTable) Then
                ' A foreign-key failure deletes the parent object's constraints and retries. Any
                ' other failure ends the loop. If the same message repeats, a final uncaught
                ' UpdateSchema call lets its exception propagate.
                Do
                    Try
                        vymaz = False
                        uowKonverz.UpdateSchema(j.TypTable)

                    Catch ex As UnableToCreateDBObjectException
                        If aa = ex.Message Then
                            uowKonverz.UpdateSchema(j.TypTable)
                            Exit Do
                        End If
                        aa = ex.Message
                        If ex.ObjectTypeName = "ForeignKey" Then
                            Dim dh As New SqlDataHelper(uowKonverz.AplikaciaData)
                            dh.DeleteConstraints(ex.ParentObjectName, uowKonverz, False)
                            vymaz = True
                        End If
                    End Try
                Loop Until vymaz = False
                ' The default-value repair is skipped for tPriloha tables when RALRAREX is set.
                If oAplikaciaData.SpolocneAppData.RALRAREX And j.TypTable.FullName.Contains("tPriloha") Then
                Else
                    DataSpolFun.OpravStlpcomDefaultHodnoty(oAplikaciaData, uowKonverz, j.TypTable)
                End If
            End If

            ' Looks up the registry row by short type name and creates one if it is missing; the
            ' remaining fields are rewritten on every pass.
            t = zoznamTabuliek.FirstOrDefault(Function(x) x.Tabulka = j.TypTable.Name.ToString)
            If t Is Nothing Then
                t = New tZoznamTabuliek(uowKonverz)
                t.Tabulka = j.TypTable.Name.ToString
                zoznamTabuliek.Add(t)
            Else

            End If
            t.TableFullName = j.TypTable.FullName
            t.JeRocna = uowKonverz.AplikaciaData.SpolocneAppData.JeRocna(t.DajClassInfoTabulky)
            t.Aplikacia = AplikaciaData.AplikacieTabulky(t.DajClassInfoTabulky)
            t.ZachovatPriCisteni = AplikaciaData.ZachovatPriCisteni(t.DajClassInfoTabulky)
            s = t.Tabulka

            ' s is passed in holding the table name, so that value is presumably kept when no
            ' display name is produced; underscores become spaces below.
            AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.Jednotné, CType(uowKonverz.GetClassInfo(j.TypTable), ReflectionClassInfo), s)

            t.Nazov = s.Replace("_", " ")

        Next

        hhus.AktualizujStrukturuHash()
        uowKonverz.AplikaciaData.PrebiehaKonverzia = False
        Return True
    End Function

    ''' <summary>
    ''' Deletes constraints only for tables in MyList, resolving each type to its mapped table name.
    ''' </summary>
    Private Sub VymazConstrainty()
        Dim vol As Integer = 0
        RaiseEvent Informuj(My.Resources.Resources.Prebieha_výmaz_referenčných_in, "", PocetTabuliek.ToString, -1, Nothing, Nothing)
        Dim dh As New SqlDataHelper(uowKonverz.AplikaciaData)
        For Each zar As TriedaZoznamu In MyList
            If Not zar Is Nothing Then
                vol += 1
                RaiseEvent Informuj($"{zar.TypTable.Name}", "", "", vol, Nothing, Nothing)
                Dim ci As XPClassInfo = uowKonverz.AplikaciaData.DictionarySun.GetClassInfo(zar.TypTable)
                dh.DeleteConstraints(ci.TableName, uowKonverz, False)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Works from every table the SqlDataHelper lists in the database, not only from MyList.
    ''' </summary>
    Public Sub VymazConstraintyAll()
        Dim vol As Integer = 0
        Dim dh As New SqlDataHelper(uowKonverz.AplikaciaData)
        Dim alltables As List(Of String) = dh.GetAllTables
        RaiseEvent Informuj(My.Resources.Resources.Prebieha_výmaz_referenčných_in, "", alltables.Count.ToString, -1, Nothing, Nothing)
        For Each tabname As String In alltables
            vol += 1
            RaiseEvent Informuj($"{tabname}", "", "", vol, Nothing, Nothing)
            dh.DeleteConstraints(tabname, uowKonverz, False)
        Next
    End Sub

    ''' <summary>
    ''' Uses uowKonverz, so an UpdateDatabaseSchema method must have created it first.
    ''' </summary>
    Public Sub VymazIndexyAll()
        Dim vol As Integer = 0
        Dim dh As New SqlDataHelper(uowKonverz.AplikaciaData)
        Dim alltables As List(Of String) = dh.GetAllTables
        RaiseEvent Informuj(My.Resources.Resources.Prebieha_výmaz_indexov, "", alltables.Count.ToString, -1, Nothing, Nothing)
        For Each tabname As String In alltables
            vol += 1
            RaiseEvent Informuj($"{tabname}", "", "", vol, Nothing, Nothing)
            dh.DeleteIndexes(tabname, uowKonverz, False)
        Next
    End Sub

    ''' <summary>
    ''' Uses its own unit of work, disposed on exit, so it does not depend on uowKonverz.
    ''' </summary>
    Public Sub VymazIndexy(Table As Type, oAplikaciaData As AplikaciaData)
        Using luoW As New UnitOfWorkSun(oAplikaciaData)
            Dim dh As New SqlDataHelper(luoW.AplikaciaData)
            dh.DeleteIndexes(luoW.GetClassInfo(Table).TableName, luoW, False)
        End Using
    End Sub

    ''' <exclude></exclude>
    Public Event Informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    ''' <exclude></exclude>
    Public Event dajObjectZZoznamu(object1 As TriedaZoznamu)

    ''' <summary>
    ''' Walks up the BaseType chain. For C inheriting from B inheriting from XPObjectBase, the
    ''' recursion reaches B and returns True. A chain that ends at Nothing returns False.
    ''' </summary>
    Private Shared Function ZistiCiJeXPObject(ByVal c As Type) As Boolean
        If GetType(XPObjectBase) Is c.BaseType Then Return True
        If c.BaseType IsNot Nothing Then Return ZistiCiJeXPObject(c.BaseType)

        Return False
    End Function

    Private CoSpustit As EcoSpustit

    Public Sub New(lAplikaciaData As AplikaciaData, Optional lcoSpust As EcoSpustit = EcoSpustit.Vsetko)
        CoSpustit = lcoSpust
        oAplikaciaData = lAplikaciaData
    End Sub

End Class

''' <exclude></exclude>
Public Class TriedaZoznamu
    ''' <summary>
    ''' pocetvnoreni is the count of reached persistent types used for ordering, and pocetproperty
    ''' is the size of the collected type list.
    ''' </summary>
    Public TypTable As Type
    Public pocetvnoreni As Integer
    Public pocetproperty As Integer
    Public NameSpaceString As String
    Public Sub New(ltyp As Type, pocclass As Integer, pocprop As Integer)
        TypTable = ltyp
        pocetvnoreni = pocclass
        pocetproperty = pocprop
        NameSpaceString = ltyp.Namespace
    End Sub
End Class

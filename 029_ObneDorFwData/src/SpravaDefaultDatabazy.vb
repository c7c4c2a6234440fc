Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.IO

''' <summary>
''' The default database: a database shipped beside the program that holds the default column lists
''' (tZoznamStlpcov with their tStlpec) of the grids. ObnovZDef/ObnovZDefAll copy lists from it into
''' the current data environment, replacing the lists there; without a default database DefaultUow
''' stays Nothing and nothing is copied.
''' </summary>
Public Class SpravaDefaultDatabazy
    Implements IDisposable

    ''' <summary> Name of the default database file in the program's folder. </summary>
    Public Shared NazovDefaultDatabazy As String = "Default.db"

    Public Event informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

    Private ReadOnly oAplikaciaData As AplikaciaData
    Private _DefaultUow As UnitOfWorkSun

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public ReadOnly Property CestaDefaultDatabazy As String
        Get
            Return Path.Combine(oAplikaciaData.Cesty.Adresar, NazovDefaultDatabazy)
        End Get
    End Property

    ''' <summary> Unit of work on the default database, Nothing when there is none. </summary>
    Public ReadOnly Property DefaultUow As UnitOfWorkSun
        Get
            If _DefaultUow Is Nothing AndAlso File.Exists(CestaDefaultDatabazy) Then
                Dim store As IDataStore = XpoDefault.GetConnectionProvider(SQLiteConnectionProvider.GetConnectionString(CestaDefaultDatabazy), AutoCreateOption.SchemaAlreadyExists)
                _DefaultUow = New UnitOfWorkSun(CType(New SimpleDataLayerSun(oAplikaciaData.DictionarySun, store), IDataLayerSun)) With {.AplikaciaData = oAplikaciaData}
            End If
            Return _DefaultUow
        End Get
    End Property

    ''' <summary>
    ''' Copies the default column lists of one table (and postfix) into the current data environment.
    ''' False when the default database has none.
    ''' </summary>
    Public Function ObnovZDef(ByVal lTabulka As String, ByVal lStlpcePostFix As String, ByVal lSInformaciou As Boolean, Optional ByVal lOid As Object = Nothing) As Boolean
        If DefaultUow Is Nothing Then Return False
        Dim zdroj As New XPCollection(Of tZoznamStlpcov)(DefaultUow, GlobalData.DajCriteriaZoznamuStlpcov(lTabulka, lStlpcePostFix))
        If zdroj.Count = 0 Then Return False
        Using uow As New UnitOfWorkSun(oAplikaciaData)
            Skopiruj(zdroj, uow, lTabulka, lStlpcePostFix)
            uow.CommitChanges()
        End Using
        If lSInformaciou Then RaiseEvent informuj(lTabulka, "Obnovené z default databázy", "", 0, False, False)
        Return True
    End Function

    ''' <summary>
    ''' Copies every default column list into the current data environment. With lLenChybajuce only
    ''' tables that have no list yet get one. Gives the tables restored, one a line (empty: none).
    ''' </summary>
    Public Function ObnovZDefAll(ByVal lLenChybajuce As Boolean, ByVal lSInformaciou As Boolean) As String
        If DefaultUow Is Nothing Then
            RaiseEvent informuj("Default databáza neexistuje", CestaDefaultDatabazy, "", 0, False, False)
            Return ""
        End If
        Dim obnovene As New List(Of String)
        Dim zoznamy As New XPCollection(Of tZoznamStlpcov)(DefaultUow)
        Dim tabulky = zoznamy.Select(Function(z) New With {Key z.Tabulka, Key z.StlpcePostFix}).Distinct().ToList()
        Dim i As Integer = 0
        Using uow As New UnitOfWorkSun(oAplikaciaData)
            For Each t In tabulky
                i += 1
                If lLenChybajuce AndAlso uow.FindObject(Of tZoznamStlpcov)(GlobalData.DajCriteriaZoznamuStlpcov(t.Tabulka, t.StlpcePostFix)) IsNot Nothing Then Continue For
                Skopiruj(zoznamy.Where(Function(z) z.Tabulka = t.Tabulka AndAlso z.StlpcePostFix = t.StlpcePostFix), uow, t.Tabulka, t.StlpcePostFix)
                obnovene.Add(t.Tabulka)
                If lSInformaciou Then RaiseEvent informuj("Obnova stĺpcov z default databázy", t.Tabulka, "", CInt(i * 100 / tabulky.Count), False, False)
            Next
            uow.CommitChanges()
        End Using
        Return String.Join(vbCrLf, obnovene)
    End Function

    ''' <summary> Saves the current data environment's column lists of one table into the default database. </summary>
    Public Function UlozDoSDF(ByVal lTabulka As String, ByVal lStlpcePostFix As String, Optional ByVal lOid As Object = Nothing) As Boolean
        If DefaultUow Is Nothing Then Return False
        Using uow As New UnitOfWorkSun(oAplikaciaData)
            Skopiruj(New XPCollection(Of tZoznamStlpcov)(uow, GlobalData.DajCriteriaZoznamuStlpcov(lTabulka, lStlpcePostFix)), DefaultUow, lTabulka, lStlpcePostFix)
        End Using
        DefaultUow.CommitChanges()
        Return True
    End Function

    ''' <summary> Full path of the default database (shown to the user). </summary>
    Public ReadOnly Property FullSDFDeafult As String
        Get
            Return CestaDefaultDatabazy
        End Get
    End Property

    ''' <summary> Where a converted default database is written: the default database itself. </summary>
    Public ReadOnly Property PommSDFDeafult As String
        Get
            Return CestaDefaultDatabazy
        End Get
    End Property

    ''' <summary>
    ''' Converting the old SQL CE default (.sdf) needs SQL Server Compact, which is not here: the
    ''' default database already is SQLite, so only the user is told.
    ''' </summary>
    Public Sub PrelozSDFdoSQLite()
        RaiseEvent informuj("Default databáza je SQLite", CestaDefaultDatabazy, "SQL Server Compact (.sdf) tu nie je", 0, False, False)
    End Sub

    Public Sub prelozZStarejSDFdoNovejSDC()
        PrelozSDFdoSQLite()
    End Sub

    ''' <summary> Deletes the current data environment's column lists of one table (and postfix). </summary>
    Public Function ZmazAktualnu(ByVal lTabulka As String, ByVal lStlpcePostFix As String, ByVal lSInformaciou As Boolean) As Boolean
        Using uow As New UnitOfWorkSun(oAplikaciaData)
            Dim zoznamy As New XPCollection(Of tZoznamStlpcov)(uow, GlobalData.DajCriteriaZoznamuStlpcov(lTabulka, lStlpcePostFix))
            If zoznamy.Count = 0 Then Return False
            uow.Delete(zoznamy)
            uow.CommitChanges()
        End Using
        If lSInformaciou Then RaiseEvent informuj(lTabulka, "Zmazané nastavenie stĺpcov", "", 0, False, False)
        Return True
    End Function

    ''' <summary> Deletes every column list of the current data environment. </summary>
    Public Function ZmazAll() As Boolean
        Using uow As New UnitOfWorkSun(oAplikaciaData)
            Dim zoznamy As New XPCollection(Of tZoznamStlpcov)(uow)
            If zoznamy.Count = 0 Then Return False
            uow.Delete(zoznamy)
            uow.CommitChanges()
        End Using
        Return True
    End Function

    ''' <summary> Saves every column list of the current data environment into the default database; the tables saved, one a line. </summary>
    Public Function UlozDoSDFAll(ByVal lSInformaciou As Boolean) As String
        If DefaultUow Is Nothing Then Return ""
        Dim ulozene As New List(Of String)
        Using uow As New UnitOfWorkSun(oAplikaciaData)
            Dim zoznamy As New XPCollection(Of tZoznamStlpcov)(uow)
            For Each t In zoznamy.Select(Function(z) New With {Key z.Tabulka, Key z.StlpcePostFix}).Distinct().ToList()
                Skopiruj(zoznamy.Where(Function(z) z.Tabulka = t.Tabulka AndAlso z.StlpcePostFix = t.StlpcePostFix), DefaultUow, t.Tabulka, t.StlpcePostFix)
                ulozene.Add(t.Tabulka)
                If lSInformaciou Then RaiseEvent informuj("Uloženie stĺpcov do default databázy", t.Tabulka, "", 0, False, False)
            Next
        End Using
        DefaultUow.CommitChanges()
        Return String.Join(vbCrLf, ulozene)
    End Function

    ''' <summary>
    ''' Sets the column captions of every list from the display names of the class members (SK:
    ''' the class's caption, EN: the member name); lPrepisat overwrites captions already there,
    ''' else only empty ones are filled. True when a caption changed.
    ''' </summary>
    Public Function AktualizovatNazvyAll(ByVal lPrepisat As Boolean, ByVal lTypUow As Type, ByVal lSInformaciou As Boolean) As Boolean
        Dim zmenene As Boolean = False
        Using uow As UnitOfWorkSun = CType(If(lTypUow Is Nothing, New UnitOfWorkSun(oAplikaciaData), Activator.CreateInstance(lTypUow, oAplikaciaData)), UnitOfWorkSun)
            For Each z In New XPCollection(Of tZoznamStlpcov)(uow)
                Dim ci = uow.Dictionary.Classes.Cast(Of Metadata.XPClassInfo)().FirstOrDefault(Function(c) c.ClassType IsNot Nothing AndAlso (c.ClassType.Name = z.Tabulka OrElse c.ClassType.FullName = z.Tabulka))
                If ci Is Nothing Then Continue For
                For Each s In z.Stlpce
                    Dim m = ci.FindMember(s.Stlpec)
                    If m Is Nothing Then Continue For
                    If lPrepisat OrElse String.IsNullOrEmpty(s.GridCaptionSK) Then s.GridCaptionSK = m.DisplayName : zmenene = True
                    If lPrepisat OrElse String.IsNullOrEmpty(s.GridCaptionEN) Then s.GridCaptionEN = m.Name : zmenene = True
                Next
                If lSInformaciou Then RaiseEvent informuj("Aktualizácia názvov stĺpcov", z.Tabulka, "", 0, False, False)
            Next
            uow.CommitChanges()
        End Using
        Return zmenene
    End Function

    Private Shared Sub Skopiruj(zdroj As IEnumerable(Of tZoznamStlpcov), ciel As UnitOfWorkSun, lTabulka As String, lStlpcePostFix As String)
        Dim zdrojList = zdroj.ToList()
        ' The target's lists of that table are replaced.
        ciel.Delete(New XPCollection(Of tZoznamStlpcov)(ciel, GlobalData.DajCriteriaZoznamuStlpcov(lTabulka, lStlpcePostFix)))
        Dim kopirovac As New CopyXPOHelper(If(zdrojList.FirstOrDefault()?.Session, ciel), ciel)
        For Each zoznam In zdrojList
            kopirovac.Copy(zoznam, ciel, False)
        Next
    End Sub

    Public Sub UkoncSpojenie()
        If _DefaultUow IsNot Nothing Then
            _DefaultUow.Dispose()
            _DefaultUow = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UkoncSpojenie()
    End Sub
End Class

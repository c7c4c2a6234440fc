' Builds XPO connection strings from a tDatoveProstredie record for each supported provider, and
' offers a display form of the string with the password masked. DajConnectionString dispatches on
' XpoProvider to one private builder per provider. Server-based builders register a custom
' provider and delegate to ZostavConnectionString. File-based builders resolve a file path through
' DajVyslednuCestu and call the DevExpress GetConnectionString helpers. DajDoplnkoveNastavenie
' flattens the extra settings, and for MySQL it also sets the shared Konstanty.CommandTimeOut. For
' the Firebird providers, ZostavConnectionString writes Server and Databaza back into the passed
' record, so later calls see the changed values.
Imports ObneDor.Fw.Base.AkreditacnyModul.DB
Imports ObneDor.Fw.Base.Akreditacne

''' <summary>
''' Trieda pre poupravu connection stringu
''' </summary>
Public Class ConnectionSun
    ''' <summary>
    ''' Vrati connection string pre predane datove prostredie
    ''' </summary>
    ''' <param name="lDataGetFocusedDataObject"></param>
    Public Shared Function UkazConnectionString(lDataGetFocusedDataObject As tDatoveProstredie) As String
        ' A Nothing record yields the placeholder "???" instead of an exception, so the result can
        ' be shown without a null check.
        If lDataGetFocusedDataObject IsNot Nothing Then
            Dim lMessage As String = ConnectionSun.DajConnectionString(lDataGetFocusedDataObject)
            ' Masks only the literal text password=<DbHeslo>, which matches the lowercase key that
            ' ZostavConnectionString writes; for example "...;password=abc;..." becomes
            ' "...;password=****;...".
            UkazConnectionString = SchovajPassword(lMessage, lDataGetFocusedDataObject.DbHeslo)
        Else
            UkazConnectionString = "???"
        End If
    End Function

    ''' <summary>
    ''' Zamaskuje password v connection strnge
    ''' </summary>
    Public Shared Function SchovajPassword(ByRef lMessage As String, lheslo As String) As String
        ' The match is case-sensitive and uses the exact key text. With an empty or Nothing lheslo
        ' the pattern is just "password=", and the mask is appended after every occurrence.
        Return lMessage.Replace(String.Format("password={0}", lheslo), "password=****")
    End Function

    ''' <summary>
    ''' Vrati connection string pre prislusny provider
    ''' </summary>
    ''' <param name="lDatoveProstredie"></param>
    ''' <returns></returns>
    Public Shared Function DajConnectionString(lDatoveProstredie As tDatoveProstredie) As String
        DajConnectionString = System.String.Empty

        ' Returns an empty string when the record or its Databaza is Nothing, and also for any
        ' XpoProvider value that the Select below does not list.
        If lDatoveProstredie Is Nothing OrElse lDatoveProstredie.Databaza Is Nothing Then Return DajConnectionString

        ' The private builders trim or otherwise use Databaza without a null check, which is why
        ' the guard above must run first.
        Select Case lDatoveProstredie.XpoProvider
            Case eXPOProviders.MSAccess
                DajConnectionString = GetConnstringAccess(lDatoveProstredie)
            Case eXPOProviders.MySQL
                DajConnectionString = GetConnstringMySql(lDatoveProstredie)
            Case eXPOProviders.XML
                DajConnectionString = GetConnstringXML(lDatoveProstredie)
            Case eXPOProviders.MSSQL
                DajConnectionString = GetConnstringMSSql(lDatoveProstredie)
            Case eXPOProviders.PostgreSQL
                DajConnectionString = GetConnstringPostgreSQL(lDatoveProstredie)
            Case eXPOProviders.MSSQLCE
                DajConnectionString = GetConnstringMSSqlCE(lDatoveProstredie)
            Case eXPOProviders.Firebird
                DajConnectionString = GetConnstringFirebird(lDatoveProstredie)
            Case eXPOProviders.FirebirdEmbed
                DajConnectionString = GetConnstringFirebirdEmbed(lDatoveProstredie)
            Case eXPOProviders.SQLite
                DajConnectionString = GetConnstringSQLite(lDatoveProstredie)
        End Select
    End Function

    ''' <summary>
    ''' Vytvori connection string pre databazu mysql
    ''' </summary>
    Private Shared Function GetConnstringMySql(ByVal lDatoveProstredie As tDatoveProstredie) As String
        Dim lConnString As String = String.Empty
        Dim lDatabaza = lDatoveProstredie.Databaza.Trim()

        'Registracia providera
        MySqlConnectionProviderSun.Register()

        ' Registration runs on every call before the string is built. The SunMySql value in the
        ' XpoProvider pair selects that registered provider, and MySQL is the only provider for
        ' which Default Command Timeout is parsed.
        GetConnstringMySql = ConnectionSun.ZostavConnectionString(lDatoveProstredie, "XpoProvider", "SunMySql")
    End Function

    ''' <summary>
    ''' Vytvori connection string pre databazu firebird
    ''' </summary>
    Private Shared Function GetConnstringFirebird(ByVal lDatoveProstredie As tDatoveProstredie) As String
        Dim lConnString As String = String.Empty

        'Timeout nie je podporovany firebird-om
        lConnString = ConnectionSun.DajDoplnkoveNastavenie(lDatoveProstredie.DalsieNastavenie)

        ' Both Firebird variants register the same provider. They differ only in ServerType (0
        ' here, 1 for embedded) and in how ZostavConnectionString rewrites Server and Databaza.
        FirebirdConnectionProviderSun.Register()

        GetConnstringFirebird = ConnectionSun.ZostavConnectionString(lDatoveProstredie, "XpoProvider", "Firebird")
        ' The base string always ends with ';', because its format ends with "database=...;"
        ' followed by extra settings that are either empty or end in ';'. The fixed charset,
        ' collation and ServerType pairs can therefore be appended directly.
        GetConnstringFirebird = GetConnstringFirebird & "charset=UTF8;collation=UNICODE_CI;ServerType=0;" & IIf(String.IsNullOrEmpty(lConnString), String.Empty, ";" & lConnString).ToString()
    End Function

    ''' <summary>
    ''' Vytvori connection string pre databazu firebird embded
    ''' </summary>
    Private Shared Function GetConnstringFirebirdEmbed(ByVal lDatoveProstredie As tDatoveProstredie) As String
        Dim lConnString As String = String.Empty

        'Timeout nie je podporovany firebird-om
        lConnString = ConnectionSun.DajDoplnkoveNastavenie(lDatoveProstredie.DalsieNastavenie)

        FirebirdConnectionProviderSun.Register()

        ' Before formatting, ZostavConnectionString turns Databaza into a .fdb file path and
        ' clears or replaces Server on the passed record; see its FirebirdEmbed branch.
        GetConnstringFirebirdEmbed = ConnectionSun.ZostavConnectionString(lDatoveProstredie, "XpoProvider", "Firebird")
        GetConnstringFirebirdEmbed = GetConnstringFirebirdEmbed & "charset=UTF8;collation=UNICODE_CI; ServerType=1;" & IIf(String.IsNullOrEmpty(lConnString), String.Empty, ";" & lConnString).ToString()
    End Function


    ''' <summary>
    ''' Vytvori connection string pre databazu PostgreSql
    ''' </summary>
    Private Shared Function GetConnstringPostgreSQL(ByVal lDatoveProstredie As tDatoveProstredie) As String
        Dim lConnString As String = String.Empty
        Dim lDatabaza = lDatoveProstredie.Databaza.Trim()

        'Registracia providera
        PostgreSQLConnectionProviderSun.Register()

        ' PostgreSQL uses the generic format with the key "database", because only MSSQL switches
        ' it to "initial catalog".
        GetConnstringPostgreSQL = ConnectionSun.ZostavConnectionString(lDatoveProstredie, "XpoProvider", "SunPostgreSQL")
    End Function

    ''' <summary>
    ''' Vytvori connection string pre databazu MSSql
    ''' </summary>
    Private Shared Function GetConnstringMSSql(ByVal lDatoveProstredie As tDatoveProstredie) As String
        Dim lConnString As String = String.Empty
        Dim lDatabaza = lDatoveProstredie.Databaza.Trim()

        'Registracia providera
        MSSqlConnectionProviderSun.Register()

        ' Example: Server srv, user u, password p, Databaza db and no extra settings give
        ' "XpoProvider=SunMSSql;server=srv;user id=u;password=p;initial catalog=db;".
        GetConnstringMSSql = ConnectionSun.ZostavConnectionString(lDatoveProstredie, "XpoProvider", "SunMSSql")
    End Function

    ''' <summary>
    ''' Vytvori connection string pre databazu sqlite
    ''' </summary>
    Private Shared Function GetConnstringSQLite(ByVal lDatoveProstredie As tDatoveProstredie) As String
        'Registracia providera
        SQLiteConnectionProviderSun.Register()

        Dim lConnString As String = String.Empty

        ' SQLite takes the short branch in ZostavConnectionString, which returns only the
        ' XpoProvider and Data Source pairs.
        GetConnstringSQLite = ConnectionSun.ZostavConnectionString(lDatoveProstredie, "XpoProvider", "SunSQLite")
    End Function

    ''' <summary>
    ''' Vytvori connection string pre databazu MSSqlCE
    ''' </summary>
    Private Shared Function GetConnstringMSSqlCE(ByVal lDatoveProstredie As tDatoveProstredie) As String
        Dim lConnString As String = String.Empty
        Dim lDatabaza As String

        lConnString = ConnectionSun.DajDoplnkoveNastavenie(lDatoveProstredie.DalsieNastavenie)

        ' SQL CE is file-based. The path is Server followed by Databaza, and .sdf is added when
        ' Databaza has no extension.
        lDatabaza = ConnectionSun.DajVyslednuCestu(lDatoveProstredie, "sdf")

        ' The DevExpress helper builds the string from the file path and password only. Extra
        ' settings are appended after a ';' separator only when there are any.
        GetConnstringMSSqlCE = DevExpress.Xpo.DB.MSSqlCEConnectionProvider.GetConnectionString(lDatabaza, lDatoveProstredie.DbHeslo)
        GetConnstringMSSqlCE = GetConnstringMSSqlCE & IIf(String.IsNullOrEmpty(lConnString), String.Empty, ";" & lConnString).ToString()
    End Function

    ''' <summary>
    ''' Vytvori connection string pre databazu XML
    ''' </summary>
    Private Shared Function GetConnstringXML(ByVal lDatoveProstredie As tDatoveProstredie) As String
        Dim lConnString As String

        ' Only the resolved .xml path is passed to InMemoryDataStore, so user, password and extra
        ' settings have no effect here.
        Dim lDatabaza As String = ConnectionSun.DajVyslednuCestu(lDatoveProstredie, "xml")

        lConnString = DevExpress.Xpo.DB.InMemoryDataStore.GetConnectionString(lDatabaza)
        GetConnstringXML = lConnString
    End Function

    ''' <summary>
    ''' Vytvori connection string pre databazu MSAccess
    ''' </summary>
    Private Shared Function GetConnstringAccess(ByVal lDatoveProstredie As tDatoveProstredie) As String
        Dim lDatabaza = DajVyslednuCestu(lDatoveProstredie, "mdb")

        ' Access files default to the .mdb extension. The user and password go to the DevExpress
        ' helper rather than through ZostavConnectionString.
        Dim lConnString As String = DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(lDatabaza, lDatoveProstredie.DbUzivatel, lDatoveProstredie.DbHeslo)
        Dim lNastavenie As String = String.Empty

        lNastavenie = ConnectionSun.DajDoplnkoveNastavenie(lDatoveProstredie.DalsieNastavenie)

        ' The extra settings are concatenated right after the DevExpress string with no separator
        ' added here.
        GetConnstringAccess = String.Format("{0}{1}", lConnString, lNastavenie)
    End Function

    ''' <summary>
    ''' Vrati cely connection string 
    ''' </summary>
    Public Shared Function ZostavConnectionString(ltDatoveProstredie As tDatoveProstredie,
                                                  ByVal xponame As String,
                                                  ByVal xpotype As String) As String
        Dim ConnString As String = String.Empty
        Dim nastavTimeout As Boolean = False

        ' The flag only makes DajDoplnkoveNastavenie update Konstanty.CommandTimeOut; it does not
        ' change the returned text.
        If ltDatoveProstredie.XpoProvider = eXPOProviders.MySQL Then nastavTimeout = True

        ConnString = ConnectionSun.DajDoplnkoveNastavenie(ltDatoveProstredie.DalsieNastavenie, nastavTimeout)

        ' This is the key name for the database pair. MSSQL overrides it to "initial catalog", and
        ' the other server providers keep "database".
        Dim typedb As String = "database"

        Select Case ltDatoveProstredie.XpoProvider
            Case eXPOProviders.MSSQL
                typedb = "initial catalog"
            Case eXPOProviders.FirebirdEmbed
                'Firebird embeded sa musia nastavit parametre pre serveroveho provider-a pretoze je host embeded
                Dim ostanyserver = ltDatoveProstredie.Server
                ltDatoveProstredie.Server = String.Empty
                ' The resolved path is written back into the passed record, so its Databaza keeps
                ' the .fdb form after this call.
                ltDatoveProstredie.Databaza = ConnectionSun.DajVyslednuCestu(ltDatoveProstredie, "fdb")

                If Not ostanyserver Is Nothing AndAlso Not (ostanyserver.Equals("127.0.0.1") Or ostanyserver.Equals("localhost")) Then
                    ltDatoveProstredie.Server = "localhost"
                Else
                    ltDatoveProstredie.Server = ostanyserver
                End If
            Case eXPOProviders.Firebird
                ' ChangeExtension replaces any existing extension and writes back to the record;
                ' for example "C:\data\app.gdb" becomes "C:\data\app.fdb" and "app" becomes
                ' "app.fdb".
                ltDatoveProstredie.Databaza = IO.Path.ChangeExtension(ltDatoveProstredie.Databaza, "fdb")
            Case eXPOProviders.SQLite
                ConnString = ConnectionSun.DajDoplnkoveNastavenie(ltDatoveProstredie.DalsieNastavenie)

                ' Every ".db" occurrence is removed and one is then appended, so both "data" and
                ' "data.db" give "data.db". Server, user and password are not used for SQLite.
                Dim dbname = ltDatoveProstredie.Databaza.Replace(".db", "") & ".db"

                Return String.Format("{0}={1};Data Source={2}",
                    xponame,
                    xpotype,
                    dbname)
        End Select

        ' Placeholder {7} holds the key chosen above and {6} holds the extra settings. Example:
        ' "XpoProvider=SunMySql;server=h;user id=u;password=p;database=d;CharSet=utf8;".
        Return String.Format("{0}={1};server={2};user id={3};password={4};{7}={5};{6}",
                            xponame,
                            xpotype,
                            ltDatoveProstredie.Server,
                            ltDatoveProstredie.DbUzivatel,
                            ltDatoveProstredie.DbHeslo,
                            ltDatoveProstredie.Databaza,
                            ConnString,
                            typedb)
    End Function


    ''' <summary>
    ''' Vrati dalsie nastavenie pre connectionstring
    ''' </summary>
    ''' <returns></returns>
    Private Shared Function DajDoplnkoveNastavenie(ByRef DalsieNastavenia As String,
                                                   Optional nastavTimeout As Boolean = False) As String
        Dim lvysledok As String = String.Empty
        Dim lNastavenia() As String
        Dim lNastavenie() As String

        ' Settings are stored one per line, and a Nothing or empty value returns an empty string.
        ' Because DalsieNastavenia is ByRef, the caller's property is left trimmed.
        If Not String.IsNullOrEmpty(DalsieNastavenia) Then
            DalsieNastavenia = DalsieNastavenia.Trim()
            ' Splitting on CR and then trimming each part also removes the LF of CRLF line ends;
            ' for example "CharSet=utf8\r\nDefault Command Timeout=60" gives "CharSet=utf8;Default
            ' Command Timeout=60;".
            lNastavenia = DalsieNastavenia.Split(CType(vbCr, Char))
            lNastavenie = DalsieNastavenia.Split(CType(vbCr, Char))

            For Each lStr In lNastavenia
                ' Every line adds a trailing ';', including an empty line, so "a\r\r\nb" gives
                ' "a;;b;".
                lvysledok &= lStr.Trim.Trim(CType(vbLf, Char)) & ";"

                If nastavTimeout Then
                    ' Only a line with exactly one '=' is considered, and its key is compared in
                    ' lowercase. So "Default Command Timeout=60" sets Konstanty.CommandTimeOut to
                    ' 60, and CInt throws if the value is not numeric.
                    lNastavenie = lStr.Trim.Trim(CType(vbLf, Char)).Split(CType("=", Char))
                    If lNastavenie.Length = 2 Then
                        If lNastavenie(0).ToLower.Equals("default command timeout") Then Konstanty.CommandTimeOut = CInt(lNastavenie(1))
                    End If
                End If
            Next
        End If

        Return lvysledok
    End Function

    ''' <summary>
    ''' Vrati vysledny string 
    ''' </summary>
    Private Shared Function DajVyslednuCestu(lDatoveProstredie As tDatoveProstredie, NazovKocovky As String) As String
        ' The result is the Server prefix (passed through Retazce.AddBs) followed by a file name.
        ' An empty Databaza gives "." plus the extension, and a name without an extension gets one
        ' added; for example "app" with "sdf" gives "app.sdf", while "app.mdb" is kept as it is.
        Dim lCelyNazov As String = String.Format("{1}.{0}",
                                                 NazovKocovky,
                                                 lDatoveProstredie.Databaza)
        Dim vysledok As String
        Dim lDatabaza As String = lDatoveProstredie.Databaza
        Dim lCastServer As String = String.Empty

        ' A Nothing or empty Server leaves the prefix input empty, which is what the FirebirdEmbed
        ' branch relies on when it clears Server.
        If Not String.IsNullOrEmpty(lDatoveProstredie.Server) Then
            lCastServer = lDatoveProstredie.Server
        End If

        lCastServer = ObneDor.Fw.Base.Retazce.AddBs(lCastServer)

        vysledok = String.Empty
        If String.IsNullOrEmpty(lDatabaza) Then
            lDatabaza = lCelyNazov
        Else
            If String.IsNullOrEmpty(IO.Path.GetExtension(lDatabaza)) Then
                lDatabaza = String.Format("{0}.{1}", lDatabaza.Trim(), NazovKocovky)
            End If
        End If

        vysledok = String.Format("{0}{1}", lCastServer.Trim, lDatabaza.Trim)

        Return vysledok
    End Function
End Class

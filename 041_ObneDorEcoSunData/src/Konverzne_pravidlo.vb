' Defines a series of database conversions, each a KonverzBase subclass that registers one nested
' KonverznePravidlo rule in InicializaciaPravidiel. Each rule's constructor marks the rule as a
' method-kind conversion with a critical error type and a message built from KonvertorName. Each
' rule's Validacia returns True, and its Konvertuj does the data work. That work is one of: raw
' SQL chosen per database engine, a call to KonvertujPoleNadrocna for one field, or XPO
' unit-of-work edits that clean up bank types, reset a constant, normalize IBANs or drop a table.
' The AplikaciaData passed to each constructor supplies the engine type, table mapping and units
' of work.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel.DataAnnotations
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports System.Runtime.Caching
Imports System.Text.RegularExpressions

Public Class KonverziaV641
    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


    ''' <summary>
    ''' The base initialization runs first. The rule is added only when Pravidla is still empty, so
    ''' a second call does not register it twice.
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        JeRocnaKonevrzia = True
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloUpdateKatalog(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloUpdateKatalog : Inherits ObneDor.Fw.Data.KonverznePravidlo


        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia() As Boolean

            Return True

        End Function

        ''' <summary>
        ''' Four tables are updated in turn, each independent of the others. Each table name comes
        ''' from the DictionarySun class mapping, so the SQL targets the table the persistent class
        ''' is actually stored in.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean

            UpdateKatalog(oAplikaciaData.DictionarySun.GetClassInfo(GetType(tPolFS)).TableName)
            UpdateKatalog(oAplikaciaData.DictionarySun.GetClassInfo(GetType(tPolOPF)).TableName)
            UpdateKatalog(oAplikaciaData.DictionarySun.GetClassInfo(GetType(tPolCPCD)).TableName)
            UpdateKatalog(oAplikaciaData.DictionarySun.GetClassInfo(GetType(tPolInv)).TableName)
        End Function

        Private Sub UpdateKatalog(pol As String)
            Dim strSql$
            ' The card table name is resolved through the same mapping, so the join matches the
            ' real table.
            Dim karta = oAplikaciaData.DictionarySun.GetClassInfo(GetType(tKarta)).TableName
            ' UPDATE with a join is written differently on each engine, so the statement text is
            ' chosen per SQLEngine value.
            Select Case oAplikaciaData.SQLEngine
                Case eSQLEngineType.Firebird, eSQLEngineType.Oracle, eSQLEngineType.SQLite
                    Return 'tato situacia sa nema nikdy stat. Firebird a Oracle pouziva len DBTC z ObneDor a nema novu nadstavbu 
                Case eSQLEngineType.SQLServer
                    ' On SQL Server the inner join means only rows whose SkladKarta matches a card
                    ' Oid are changed. OptimisticLockField is incremented so that XPO optimistic
                    ' locking treats any cached copy of those rows as outdated.
                    strSql = $"Update p SET p.Katalog = k.Katalog, p.OptimisticLockField=p.OptimisticLockField+1 From {pol} as p INNER JOIN {karta} as k On p.SkladKarta = k.Oid"
                Case eSQLEngineType.MySQL
                    ' MySQL takes the join before SET. As on SQL Server, rows without a matching
                    ' card are left untouched.
                    strSql = $"Update {pol} p INNER JOIN {karta} k On p.SkladKarta = k.Oid SET p.Katalog = k.Katalog, p.OptimisticLockField=p.OptimisticLockField+1"
                Case eSQLEngineType.pgSQL
                    ' PostgreSQL uses a correlated subquery instead of a join, so every row of the
                    ' table is updated. A row with no matching card gets Katalog NULL. LIMIT 1
                    ' keeps the subquery to a single value, and the quoted identifiers preserve
                    ' the mixed-case names.
                    strSql = $"Update ""{pol}"" p SET ""Katalog"" = (Select k.""Katalog"" FROM ""{karta}"" k WHERE k.""Oid"" = p.""SkladKarta"" LIMIT 1), ""OptimisticLockField""=p.""OptimisticLockField""+1"
                Case Else
                    ' Any engine not listed above stops the conversion with an exception that
                    ' names the table and the engine.
                    Throw New NotImplementedException($"Chýba ObjectType SQL update tabuľky {pol} pre SQL {oAplikaciaData.SQLEngine}")
            End Select
            ' The statement runs on the UowStlpce session, and the returned row count is not used.
            Dim tmp = CType(oAplikaciaData.UowStlpce, Session).ExecuteNonQuery(strSql)
            Return
        End Sub
    End Class

End Class

Public Class KonverziaV603
    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1 : Inherits ObneDor.Fw.Data.KonverznePravidlo

        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Returns whatever KonvertujPoleNadrocna reports for the LoginMeno field of tUzivatelBase.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean
            If KonvertujPoleNadrocna(GetType(tUzivatelBase), "LoginMeno") Then
                Return True
            Else
                Return False
            End If

        End Function

    End Class

End Class

Public Class KonverziaV646
    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1 : Inherits ObneDor.Fw.Data.KonverznePravidlo

        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Returns whatever KonvertujPoleNadrocna reports for the Meno field of tOsoba.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean
            If KonvertujPoleNadrocna(GetType(tOsoba), "Meno") Then
                Return True
            Else
                Return False
            End If
        End Function

    End Class

End Class

Public Class KonverziaV719

    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        JeRocnaKonevrzia = True
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloOdtsranStareTypHB(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloOdtsranStareTypHB : Inherits ObneDor.Fw.Data.KonverznePravidlo

        ''' <summary>
        ''' Holds the constructor argument so that Konvertuj can open its own unit of work.
        ''' </summary>
        Private appData As ObneDor.Fw.Data.AplikaciaData

        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
            appData = lAplikaciaData
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            OdstranStareTypyHB(appData)
        End Function

        ''' <summary>
        ''' One unit of work is shared by all the calls below and is disposed when the Using block
        ''' ends. Each id is passed as text and turned back into an integer inside odtsranCisTypBh.
        ''' </summary>
        Private Sub OdstranStareTypyHB(lAplikaciaData As AplikaciaData)
            Using uow = New UnitOfWorkEcoSun(appData)
                odtsranCisTypBh(1750001.ToString(), uow)
                odtsranCisTypBh(2750002.ToString(), uow)
                odtsranCisTypBh(2833002.ToString(), uow)
                odtsranCisTypBh(2520002.ToString(), uow)
                odtsranCisTypBh(1090001.ToString(), uow)
                odtsranCisTypBh(1090002.ToString(), uow)
                odtsranCisTypBh(2090002.ToString(), uow)
                odtsranCisTypBh(1110001.ToString(), uow)
                odtsranCisTypBh(1110002.ToString(), uow)
                odtsranCisTypBh(2110002.ToString(), uow)
                odtsranCisTypBh(2111102.ToString(), uow)
                odtsranCisTypBh(1020001.ToString(), uow)
                odtsranCisTypBh(1020002.ToString(), uow)
                odtsranCisTypBh(2020002.ToString(), uow)
            End Using
        End Sub

        Private Sub odtsranCisTypBh(toString As String, luow As UnitOfWorkEcoSun)

            ' The string is converted with CInt for the IdTypeHB comparison; for example "1750001"
            ' becomes 1750001. When no tTypHomeBank has that id, nothing below runs.
            Dim tmpStary = CType(luow.FindObject(GetType(tTypHomeBank), CriteriaOperator.Parse("IdTypeHB = ? ", CInt(toString))), tTypHomeBank)
            If tmpStary IsNot Nothing Then
                ' FindObject returns a single object, so at most one tCisHomeBank that points at
                ' the old type through either XTypHB or XTypFRX is handled.
                Dim tmpNovy = CType(luow.FindObject(GetType(tCisHomeBank), CriteriaOperator.Parse("XTypHB.Oid = ? or XTypFRX.Oid = ? ", tmpStary.Oid, tmpStary.Oid)), tCisHomeBank)
                If tmpNovy IsNot Nothing Then
                    ' Both references are cleared and committed before the delete, so the found
                    ' record no longer points at the type that is about to be removed. Both are
                    ' cleared even if only one of them matched.
                    tmpNovy.XTypHB = Nothing
                    tmpNovy.XTypFRX = Nothing
                    luow.CommitChanges()
                End If

                ' The delete is committed right away, so each id is finished before the next call
                ' starts.
                tmpStary.Delete()
                luow.CommitChanges()
            End If

        End Sub

    End Class

End Class

Public Class KonverziaV670

    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        JeRocnaKonevrzia = True
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZavedKonstantu(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZavedKonstantu : Inherits ObneDor.Fw.Data.KonverznePravidlo

        Private appData As ObneDor.Fw.Data.AplikaciaData

        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
            appData = lAplikaciaData
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' BatchUpdate writes Konstanta = 0 to tKarta through a unit of work that is disposed right
        ''' afterwards. No criteria are passed.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean
            Using upn = New UnitOfWorkEcoSun(appData)
                upn.BatchUpdate(Of tKarta)(Function() New tKarta(upn) With {.Konstanta = 0}, Nothing, True)
            End Using
        End Function

    End Class

End Class

Public Class KonverziaV740

    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloIBAN(oAplikaciaData), Me)
        End If
        ' Here the flag is set after the rule is added rather than before.
        JeRocnaKonevrzia = True
    End Sub

    Public Class KonverznePravidloIBAN : Inherits ObneDor.Fw.Data.KonverznePravidlo

        Private appData As ObneDor.Fw.Data.AplikaciaData
        ''' <summary>
        ''' Plain holder for the three columns read from tBankovyUcet, so changes are made on these
        ''' copies and written back with Update by Oid instead of through loaded persistent objects.
        ''' </summary>
        Private Class UcetDetail

            Public IBAN As String
            Public IBANformat As String
            Public OID As Guid

            Public Sub New(aIban As String, aIbanFormat As String, aOid As Guid)
                Me.IBAN = aIban
                Me.IBANformat = aIbanFormat
                Me.OID = aOid
            End Sub
        End Class

        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
            appData = oAplikaciaData
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim ucty As List(Of UcetDetail)
            Dim stav As Boolean = True
            Dim ibanChanged As Boolean
            Using upo = New UnitOfWorkEcoSun(appData)
                Dim qr = New XPQuery(Of tBankovyUcet)(upo)
                ' The query is materialized with ToList before any update runs, so the loop does
                ' not read and write the table at the same time.
                ucty = (From u In qr
                        Select New UcetDetail(u.IBAN, u.IBANformat, u.Oid)).ToList

                For Each ucet In ucty
                    ' The pattern is not anchored at the start, so it only checks that the value
                    ' ends in at least ten uppercase letters or digits. "SK12 3456 7890" ends in
                    ' "7890" and fails, so its spaces are removed, giving "SK1234567890". A value
                    ' already written as "SK1234567890" matches and is left as it is.
                    If Not String.IsNullOrEmpty(ucet.IBAN) AndAlso Not Regex.IsMatch(ucet.IBAN, "[A-Z0-9]{10,}$") Then
                        ucet.IBAN = Regex.Replace(ucet.IBAN, " ", String.Empty)
                        ibanChanged = True
                    End If
                    ' IBANformat is filled only when it is empty. It starts from the already
                    ' compacted IBAN, which is then passed to Retazce.InsertSubstring with a space
                    ' and 4.
                    If Not String.IsNullOrEmpty(ucet.IBAN) AndAlso String.IsNullOrEmpty(ucet.IBANformat) Then
                        ucet.IBANformat = ucet.IBAN
                        ucet.IBANformat = ObneDor.Fw.Base.Retazce.InsertSubstring(ucet.IBANformat, " ", 4, True)
                        ibanChanged = True
                    End If
                    ' One Update statement per account writes both IBAN and IBANformat, selected
                    ' by the account's Oid.
                    If ibanChanged Then upo.Update(Of tBankovyUcet)(Function() New tBankovyUcet(upo) With {.IBAN = ucet.IBAN, .IBANformat = ucet.IBANformat}, CriteriaOperator.Parse("Oid = ?", ucet.OID))
                Next
            End Using
            ' stav starts as True and is not changed anywhere in the loop.
            Return stav
        End Function

    End Class

End Class

Public Class KonverziaV774
    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1 : Inherits ObneDor.Fw.Data.KonverznePravidlo

        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Returns whatever KonvertujPoleNadrocna reports for the Faktury field of tPripad.
            If KonvertujPoleNadrocna(GetType(tPripad), "Faktury") Then
                Return True
            Else
                Return False
            End If

        End Function

    End Class

End Class

Public Class KonverziaV764

    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1 : Inherits ObneDor.Fw.Data.KonverznePravidlo


        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Returns whatever KonvertujPoleNadrocna reports for the ZdvihOvladanie field of
            ' tVtzZariadenieZdvihacie.
            If KonvertujPoleNadrocna(GetType(tVtzZariadenieZdvihacie), "ZdvihOvladanie") Then
                Return True
            Else
                Return False
            End If

        End Function

    End Class

End Class

Public Class KonverziaV763

    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1 : Inherits ObneDor.Fw.Data.KonverznePravidlo

        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Returns whatever KonvertujPoleNadrocna reports for the CisloRevSpravy field of
            ' tPrehliadka.
            If KonvertujPoleNadrocna(GetType(tPrehliadka), "CisloRevSpravy") Then
                Return True
            Else
                Return False
            End If

        End Function

    End Class

End Class

Public Class KonverziaV805

    Inherits ObneDor.Fw.Data.KonverzBase

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' In this conversion the flag is set in the constructor, not in InicializaciaPravidiel.
        JeRocnaKonevrzia = True
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloDeleteTable(oAplikaciaData), Me)
        End If
    End Sub

    Private Class KonverznePravidloDeleteTable : Inherits ObneDor.Fw.Data.KonverznePravidlo

        ''' <summary>
        ''' Created in the constructor, this unit of work stays with the rule for its whole lifetime
        ''' and serves both the lookup and the drop.
        ''' </summary>
        Private uow As UnitOfWorkEcoSun

        Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)
            uow = New UnitOfWorkEcoSun(lAplikaciaData)
            Me.Druh = eDruhKonverzie.Metoda
            Me.Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Try
                ' Counts entries in information_schema.TABLES named terp in the schema equal to
                ' the current database name. Single quotes in that name are doubled, so a name
                ' like a'b becomes a''b and stays inside the SQL literal.
                Dim vyskaZaznamov = uow.ExecuteScalar($"SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = '{CStr(uow.AplikaciaDataEcoSun.AktualneDatoveProstredie.Databaza).Replace("'", "''")}' AND TABLE_NAME = 'terp'")

                ' The table is dropped only when the count is above zero. The result is True when
                ' ExecuteNonQuery returns zero or more.
                If vyskaZaznamov IsNot Nothing AndAlso CInt(vyskaZaznamov) > 0 Then
                    Return uow.ExecuteNonQuery("DROP TABLE terp") > -1
                End If
            Catch ex As Exception

            End Try

        End Function

    End Class

End Class

' Runs a chain of database conversion steps. Each step is a KonverzBase subclass with one nested
' KonverznePravidloZmena1 rule, and InicializaciaPravidiel registers that rule through
' PridajPravidlo. Every rule is set up in its constructor as a Nasilna conversion with a Critical
' error type and a message built from KonvertorName, and its Validacia always passes. The work is
' done in Konvertuj in one of three ways: it edits rows through an XPO unit of work and commits
' them, it sends engine-specific UPDATE statements, or it passes table columns one at a time to
' KonvertujPoleNadrocna or KonvertujPoleRocna and combines their results into one Boolean. On
' PostgreSQL most of the column-conversion rules return True without touching anything.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Konverzia zmena na v3.198
''' </summary>
Public Class KonverziaV3198
    Inherits KonverzBase

    ''' <summary>
    ''' Hands the application data to KonverzBase, and the rule added in InicializaciaPravidiel is
    ''' built from the same oAplikaciaData.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' The base initialisation runs first. This step's single rule is added only while Pravidla is
    ''' still empty, so if the base call left entries in it, this class adds none.
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ''' <summary>
    ''' Reassigns the Uroven of every VAT rate row from its Percento value.
    ''' </summary>
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        ''' <summary>
        ''' Marks the rule as Nasilna and makes its failure Critical. The message is filled in with
        ''' KonvertorName, which is read after MyBase.New has run.
        ''' </summary>
        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' No precondition is checked, so Konvertuj is never blocked by validation.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Set to True only after the loop and the commit both finish. An exception in either
            ' leaves the method before the Return.
            Dim vysledok As Boolean = False
            Using session As New UnitOfWorkEcoSun(oAplikaciaData)
                ' Loads every tDphSadzba row with no filter, so each rate is reclassified on every
                ' run, including rows whose level is already right.
                Dim query = From i In New XPQuery(Of tDphSadzba)(session) Select i
                For Each itm As tDphSadzba In query
                    ' Only a Percento of exactly 5 gets Druhá. Any other value, for example 20, 10
                    ' or 0, gets Prvá.
                    If itm.Percento <> 5 Then
                        itm.Uroven = eDphUroven.Prvá
                    Else
                        itm.Uroven = eDphUroven.Druhá
                    End If
                Next
                ' The level changes on the loaded objects are written to the database only by this
                ' commit.
                session.CommitChanges()
                vysledok = True
            End Using

            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v3.194
''' </summary>
Public Class KonverziaV3194
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ''' <summary>
    ''' Passes the Riadok column of two tables to KonvertujPoleNadrocna.
    ''' </summary>
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Starts as True and is set to False by any failing call. The second call still runs
            ' when the first fails, so the result is False if either call fails.
            Dim vysledok As Boolean = True

            If Not KonvertujPoleNadrocna(GetType(tDphDefiniciaVykazRiadok), NameOf(tDphDefiniciaVykazDetail.Riadok)) Then  ' zmena typu stplca Riadok z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tDphDefiniciaVykazDetail), NameOf(tDphDefiniciaVykazDetail.Riadok)) Then  ' zmena typu stplca Riadok z Integer na String
                vysledok = False
            End If

            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v3.173
''' </summary>
Public Class KonverziaV3173
    Inherits KonverzBase

    ''' <summary>
    ''' Same construction as the other steps. The rule reads its engine and database name from this
    ''' oAplikaciaData.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ''' <summary>
    ''' The only rule of this step runs KonvertujPoleNadrocna on tOidKatalog.Id, except on
    ''' PostgreSQL and on the selrotro database.
    ''' </summary>
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Stays True on PostgreSQL, because the whole block below is skipped there.
            Dim vysledok As Boolean = True

            If oAplikaciaData.SQLEngine <> eSQLEngineType.PostgreSQL Then  ' toto nie je pre Postgres
                ' The database name is compared in lower case, so any capitalisation of
                ' "selrotro" matches. On that database with Tortatix set, the step returns True
                ' without converting tOidKatalog.Id.
                If oAplikaciaData.SpolocneAppData.Tortatix AndAlso oAplikaciaData.AktualneDatoveProstredie.Databaza.ToLower() = "selrotro" Then ' pri Selrotro-e pouzivam XPID
                    Return vysledok
                End If
                ' Reached only on a non-PostgreSQL engine when the selrotro condition does not
                ' hold. A False from the conversion becomes the rule's result.
                If Not KonvertujPoleNadrocna(GetType(tOidKatalog), NameOf(tOidKatalog.Id)) Then
                    vysledok = False
                End If
            End If

            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v3.161
''' </summary>
Public Class KonverziaV3161
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ''' <summary>
    ''' Sets Zobrazene on every tUdalostZaznam row, using the literal and identifier quoting that
    ''' each engine is given below.
    ''' </summary>
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim vysledok As Boolean = True

            ' The unit of work is opened only to reach SQLEngineType and ExecuteNonQuery.
            ' CommitChanges is never called.
            Using session As New UnitOfWorkEcoSun(oAplikaciaData)
                Try
                    ' The UPDATE has no WHERE clause, so rows that are already shown are written
                    ' again. An engine with no case here runs no statement.
                    Select Case session.SQLEngineType
                        Case eSQLEngineType.OleDB
                            ' OleDB is given the Boolean literal TRUE, and the other engines are
                            ' given 1.
                            session.ExecuteNonQuery("UPDATE tUdalostZaznam SET Zobrazene = TRUE")
                        Case eSQLEngineType.MSSQL2005
                            session.ExecuteNonQuery("UPDATE tUdalostZaznam SET Zobrazene = 1")
                        Case eSQLEngineType.MySQL
                            session.ExecuteNonQuery("UPDATE tUdalostZaznam SET Zobrazene = 1")
                        Case eSQLEngineType.PostgreSQL
                            ' PostgreSQL folds unquoted identifiers to lower case, so the
                            ' mixed-case table and column names are double-quoted (doubled quotes
                            ' inside the VB string) to keep their case.
                            session.ExecuteNonQuery("UPDATE ""tUdalostZaznam"" SET ""Zobrazene"" = 1")
                    End Select
                Catch ex As Exception
                End Try

            End Using

            ' vysledok is never changed, so the rule reports True whether or not the update ran.
            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v3.115
''' </summary>
Public Class KonverziaV3115
    Inherits KonverzBase

    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The engine is read from oAplikaciaData.SQLEngine. On PostgreSQL the rule ends here
            ' with True and no tParametreReport column is converted.
            If oAplikaciaData.SQLEngine = eSQLEngineType.PostgreSQL Then  ' toto nie je pre Postgres
                Return True
            End If

            ' Each of the nine tParametreReport columns below is tried in turn. If Parameter2
            ' fails, for example, the result becomes False, but Parameter3 through Filter2 are
            ' still converted.
            Dim vysledok As Boolean = True

            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Parameter1)) Then
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Parameter2)) Then
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Parameter3)) Then
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Parameter4)) Then
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Popis)) Then
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Nadpis1)) Then
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Nadpis2)) Then
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Filter1)) Then
                vysledok = False
            End If
            If Not KonvertujPoleNadrocna(GetType(tParametreReport), NameOf(tParametreReport.Filter2)) Then
                vysledok = False
            End If

            ' True only when all nine calls succeeded.
            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v2.625
''' </summary>
Public Class KonverziaRocnaV2625
    Inherits KonverzBase

    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The engine is read through SqlDataHelper.GetSQLEngineType here rather than from
            ' oAplikaciaData.SQLEngine. PostgreSQL again returns True with nothing done.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then  ' toto nie je pre Postgres
                Return True
            End If

            Dim vysledok As Boolean = True

            ' The only column in this step is Nazov of tCennikPolozka, passed to
            ' KonvertujPoleRocna rather than KonvertujPoleNadrocna. Its result becomes the rule's
            ' result.
            If Not KonvertujPoleRocna(GetType(tCennikPolozka), NameOf(tCennikPolozka.Nazov)) Then ' zmena typu stplca z Integer na String
                vysledok = False
            End If

            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Sets TextSpodny and TextVrchny of tDokladTyp to Nothing wherever DajRtfText returns an empty
''' string for a stored value.
''' </summary>
Public Class KonverziaRocnaV2620
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Same rule-registration guard as the other steps.
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' There is no engine check, because the rows are changed through XPO objects rather than
        ''' SQL text. The method always returns True once the commit finishes.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean

            Using session As New UnitOfWorkEcoSun(oAplikaciaData)

                ' Only rows with at least one of the two texts set are loaded. Rows where both are
                ' Nothing could not change and are never read.
                Dim query = From t In New XPQuery(Of tDokladTyp)(session) Where t.TextSpodny IsNot Nothing OrElse t.TextVrchny IsNot Nothing

                For Each td As tDokladTyp In query
                    ' The IsNot Nothing test keeps a text that is already Nothing from being
                    ' assigned again. For example, a row whose TextSpodny gives "" from DajRtfText
                    ' but whose TextVrchny gives non-empty text loses only TextSpodny.
                    If DajRtfText(td.TextSpodny) = String.Empty AndAlso td.TextSpodny IsNot Nothing Then
                        td.TextSpodny = Nothing
                    End If
                    If DajRtfText(td.TextVrchny) = String.Empty AndAlso td.TextVrchny IsNot Nothing Then
                        td.TextVrchny = Nothing
                    End If
                Next

                ' All cleared texts are written in this one commit.
                session.CommitChanges()
            End Using

            Return True
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v2.532
''' </summary>
Public Class KonverziaRocnaV2532
    Inherits KonverzBase

    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' On PostgreSQL the single column conversion below is skipped and True is returned.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then  ' toto nie je pre Postgres
                Return True
            End If

            ' The result is simply that of the one KonvertujPoleRocna call on NBZ_Pole03.
            Dim vysledok As Boolean = True

            If Not KonvertujPoleRocna(GetType(tKatalog), NameOf(tKatalog.NBZ_Pole03)) Then ' zmena typu stplca z Integer na String
                vysledok = False
            End If

            Return vysledok
        End Function
    End Class
End Class


''' <summary>
''' Konverzia zmena na v2.480
''' </summary>
Public Class KonverziaRocnaV2480
    Inherits KonverzBase
    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The year string from oAplikaciaData.ROT.AppRok.Rok is appended to the table name, so
            ' only the tDokladFS table for that one year is updated.
            Dim rok As String = oAplikaciaData.ROT.AppRok.Rok
            Using session As New UnitOfWorkEcoSun(oAplikaciaData)

                ' Only OleDB and MSSQL2005 run the update, and only when AsTrading is set. MySQL
                ' and PostgreSQL fall through with no statement.
                Select Case session.SQLEngineType
                    Case eSQLEngineType.OleDB, eSQLEngineType.MSSQL2005
                        If session.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AsTrading Then
                            ' Copies NotifikaciaID into IdNotifikacie. A row with NotifikaciaID 7
                            ' gets IdNotifikacie 7, while rows where it is Null or 0 keep their
                            ' current IdNotifikacie.
                            session.ExecuteNonQuery(String.Format("Update tDokladFS_{0} set IdNotifikacie = NotifikaciaID where NotifikaciaID is not null and NotifikaciaID <> 0", rok))
                        End If
                End Select

            End Using

            ' True is returned whichever branch ran. An exception from ExecuteNonQuery is not
            ' caught here and leaves the method.
            Return True
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v2.450
''' </summary>
Public Class KonverziaRocnaV2450
    Inherits KonverzBase
    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' On PostgreSQL none of the twelve CisloPovodnejFA columns below is converted.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then  ' toto nie je pre Postgres
                Return True
            End If

            ' Twelve tables each have their CisloPovodnejFA column passed to KonvertujPoleRocna.
            ' Every call runs even after an earlier one fails, and any single failure makes the
            ' result False.
            Dim vysledok As Boolean = True

            If Not KonvertujPoleRocna(GetType(tParagonPol), NameOf(tParagonPol.CisloPovodnejFA)) Then      ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolCPCD), NameOf(tPolCPCD.CisloPovodnejFA)) Then              ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolFS), NameOf(tPolFS.CisloPovodnejFA)) Then                  ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolInv), NameOf(tPolInv.CisloPovodnejFA)) Then                ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolOPF), NameOf(tPolOPF.CisloPovodnejFA)) Then                ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolPDF), NameOf(tPolPDF.CisloPovodnejFA)) Then                ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tVyrobnyPrikazPol), NameOf(tVyrobnyPrikazPol.CisloPovodnejFA)) Then   ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPokladnicnyDokladPol), NameOf(tPokladnicnyDokladPol.CisloPovodnejFA)) Then   ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tDph), NameOf(tDph.CisloPovodnejFA)) Then   ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tDphNedanova), NameOf(tDphNedanova.CisloPovodnejFA)) Then   ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tDphUzavretyVykaz), NameOf(tDphUzavretyVykaz.CisloPovodnejFA)) Then   ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tDphKvXml), NameOf(tDphKvXml.CisloPovodnejFA)) Then   ' zmena typu stplca z Integer na String
                vysledok = False
            End If

            ' True only when all twelve calls succeeded.
            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v2.442
''' </summary>
Public Class KonverziaRocnaV2442
    Inherits KonverzBase
    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then  ' toto nie je pre Postgres
                Return True
            End If

            ' Nazov of tPolOPF is handled only here. KonverziaRocnaV2419 converts Nazov for the
            ' other item tables but not for tPolOPF.
            Dim vysledok As Boolean = True
            If Not KonvertujPoleRocna(GetType(tPolOPF), NameOf(tPolOPF.Nazov)) Then                  ' zmena typu stplca z Integer na String
                vysledok = False
            End If

            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v2.419
''' </summary>
Public Class KonverziaRocnaV2419
    Inherits KonverzBase
    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then  ' toto nie je pre Postgres
                Return True
            End If

            ' Seven calls run in all: tParagonPol has two columns converted, NazovPolozky and
            ' Nazov, and each other table has one. A failure in any of them makes the result False
            ' without skipping the rest.
            Dim vysledok As Boolean = True

            If Not KonvertujPoleRocna(GetType(tParagonPol), NameOf(tParagonPol.NazovPolozky)) Then  ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tParagonPol), NameOf(tParagonPol.Nazov)) Then          ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolCPCD), NameOf(tPolCPCD.Nazov)) Then                ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolFS), NameOf(tPolFS.Nazov)) Then                    ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolInv), NameOf(tPolInv.Nazov)) Then                  ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tPolPDF), NameOf(tPolPDF.Nazov)) Then                  ' zmena typu stplca z Integer na String
                vysledok = False
            End If
            If Not KonvertujPoleRocna(GetType(tVyrobnyPrikazPol), NameOf(tVyrobnyPrikazPol.Nazov)) Then   ' zmena typu stplca z Integer na String
                vysledok = False
            End If

            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v2.415
''' </summary>
Public Class KonverziaRocnaV2415
    Inherits KonverzBase
    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.PostgreSQL Then  ' toto nie je pre Postgres
                Return True
            End If

            ' Nazov, Nazov2 and Nazov3 of tKatalog are converted in that order. A failure on Nazov
            ' still lets Nazov2 and Nazov3 run and only changes the result to False.
            Dim vysledok As Boolean = True

            If Not KonvertujPoleRocna(GetType(tKatalog), NameOf(tKatalog.Nazov)) Then       ' zmena typu stplca z Integer na String
                vysledok = False
            End If

            If Not KonvertujPoleRocna(GetType(tKatalog), NameOf(tKatalog.Nazov2)) Then      ' zmena typu stplca z Integer na String
                vysledok = False
            End If

            If Not KonvertujPoleRocna(GetType(tKatalog), NameOf(tKatalog.Nazov3)) Then      ' zmena typu stplca z Integer na String
                vysledok = False
            End If

            Return vysledok
        End Function
    End Class
End Class

''' <summary>
''' Konverzia zmena na v1.907
''' </summary>
Public Class KonverziaRocnaV1907

    Inherits KonverzBase

    ''' <summary>
    ''' Same construction as the other steps.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Nasilna
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            ' The year from ROT.AppRok.Rok selects which per-year tDokladFS table is updated.
            Dim rok As String = oAplikaciaData.ROT.AppRok.Rok
            Using session As New UnitOfWorkEcoSun(oAplikaciaData)
                ' Each engine gets its own false literal and quoting. MySQL has no case, so
                ' nothing is updated there and the rule still returns True.
                Select Case session.SQLEngineType
                    Case eSQLEngineType.MSSQL2005
                        ' Only Null values are replaced, so rows that already hold a value keep
                        ' it, and running the step again changes nothing further.
                        session.ExecuteNonQuery(String.Format("Update tDokladFS_{0} set VyradenyZoSkladu = 0 Where VyradenyZoSkladu Is Null", rok))
                    Case eSQLEngineType.OleDB
                        session.ExecuteNonQuery(String.Format("Update tDokladFS_{0} set VyradenyZoSkladu = False Where VyradenyZoSkladu Is Null", rok))
                    Case eSQLEngineType.PostgreSQL
                        ' The table and column names are double-quoted so PostgreSQL keeps their
                        ' mixed case, as in the tUdalostZaznam update above.
                        session.ExecuteNonQuery(String.Format("Update ""tDokladFS_{0}"" set ""VyradenyZoSkladu"" = 0 where ""VyradenyZoSkladu"" Is Null", rok))
                End Select
            End Using

            ' True is returned whichever engine ran. An exception from ExecuteNonQuery is not
            ' caught and leaves the method.
            Return True
        End Function
    End Class
End Class

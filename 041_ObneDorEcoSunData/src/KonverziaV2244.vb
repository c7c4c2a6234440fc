' Backfills empty columns of tHistoriaCeny with direct SQL in one new unit of work. Datum comes
' from LogDatumVytvorenia and Zmenil from the LoginMeno of the tUzivatelBase row referenced by
' Zodpovedny. Zdroj depends on which of Katalog, Sklad and SkladKarta equal a literal. KartaNazov
' and KartaCislo come from tKatalog, and Agenda comes from a fixed text, tSklad or tCennik. Those
' three tables exist per year, so their updates repeat for every tUctovnyRok name. Each update
' touches only rows whose target column is still null.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class KonverziaV2244
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV2244.KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Vyssia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)

                ' lRoky is a deferred query, so each For Each below reads the year names again.
                ' Each name r is appended to a type name; for tKatalog, the joined table is
                ' tKatalog_r.
                Dim lRoky = From rok In New XPQuery(Of tUctovnyRok)(lUow) Select rok.Nazov

                Dim lTabulka = "tHistoriaCeny"

                ' The three clauses compare the columns with the literal in patterns that no row
                ' can satisfy twice. The Katalog and Sklad clauses disagree on Katalog, the
                ' Katalog and SkladKarta clauses disagree on Sklad, and the Sklad and SkladKarta
                ' clauses disagree on Katalog. As a result, a row gets at most one Zdroj value.
                Dim lNULL = "'00000000-0000-0000-0000-000000000000'"
                Dim lCaseClauseKatalog = "Katalog <> " + lNULL + " And Sklad = " + lNULL + " And SkladKarta = " + lNULL
                Dim lCaseClauseSklad = "Katalog = " + lNULL + " And Sklad <> " + lNULL + " And SkladKarta <> " + lNULL
                Dim lCaseClauseSkladKarta = "Katalog <> " + lNULL + " And Sklad <> " + lNULL + " And SkladKarta = " + lNULL

                ' Same literal and patterns as above, with column names double-quoted for
                ' PostgreSQL.
                Dim lPGNULL = "'00000000-0000-0000-0000-000000000000'"
                Dim lPGCaseClauseKatalog = """Katalog"" <> " + lPGNULL + " And ""Sklad"" = " + lPGNULL + " And ""SkladKarta"" = " + lPGNULL
                Dim lPGCaseClauseSklad = """Katalog"" = " + lPGNULL + " And ""Sklad"" <> " + lPGNULL + " And ""SkladKarta"" <> " + lPGNULL
                Dim lPGCaseClauseSkladKarta = """Katalog"" <> " + lPGNULL + " And ""Sklad"" <> " + lPGNULL + " And ""SkladKarta"" = " + lPGNULL

                Select Case lUow.SQLEngineType
                    Case eSQLEngineType.FireBird

                        lUow.ExecuteNonQuery($"Update tHistoriaCeny Set Datum = LogDatumVytvorenia Where Datum Is null")

                        ' Rows whose Zodpovedny matches no Oid are not joined and keep a null
                        ' Zmenil.
                        lUow.ExecuteNonQuery($"Update {lTabulka} h INNER JOIN {GetType(tUzivatelBase).Name} u On h.Zodpovedny = u.Oid Set h.Zmenil = u.LoginMeno Where h.Zmenil Is null")

                        ' Example: Katalog differs from the literal while Sklad and SkladKarta
                        ' equal it, so the first branch gives CInt(eHistoriaCenyZdroj.Katalóg). A
                        ' CASE without ELSE yields NULL for rows matching no clause, so their
                        ' Zdroj stays null.
                        lUow.ExecuteNonQuery($"Update tHistoriaCeny Set Zdroj = Case When {lCaseClauseKatalog} Then {CInt(eHistoriaCenyZdroj.Katalóg)} When {lCaseClauseSklad} Then {CInt(eHistoriaCenyZdroj.Karta)} When {lCaseClauseSkladKarta} Then {CInt(eHistoriaCenyZdroj.Cenník)} End Where Zdroj Is null")

                        ' The updates require KartaNazov or KartaCislo to be null. So the first
                        ' year whose tKatalog table holds the row's Katalog fills the value, and
                        ' later years leave it alone.
                        For Each r In lRoky
                            lUow.ExecuteNonQuery($"Update {lTabulka} h INNER JOIN {GetType(tKatalog).Name}_{r} kat On h.Katalog = kat.Oid Set h.KartaNazov = kat.Nazov Where h.Katalog Is Not null And h.KartaNazov Is null")
                            lUow.ExecuteNonQuery($"Update {lTabulka} h INNER JOIN {GetType(tKatalog).Name}_{r} kat On h.Katalog = kat.Oid Set h.KartaCislo = kat.Cislo Where h.Katalog Is Not null And h.KartaCislo Is null")
                        Next

                        ' Katalog-clause rows get the fixed text 'Katalóg'; the year loops below
                        ' handle only rows of the other two clauses.
                        lUow.ExecuteNonQuery($"Update tHistoriaCeny Set Agenda = 'Katalóg' Where Agenda is null and {lCaseClauseKatalog}")

                        For Each r In lRoky
                            lUow.ExecuteNonQuery($"Update {lTabulka} h INNER JOIN {GetType(tSklad).Name}_{r} sklad on h.Sklad = sklad.Oid Set h.Agenda = sklad.Cislo Where h.Agenda is null and {lCaseClauseSklad}")
                            ' For SkladKarta-clause rows, Agenda takes the Nazov of the tCennik
                            ' row whose Oid equals h.Sklad.
                            lUow.ExecuteNonQuery($"Update {lTabulka} h INNER JOIN {GetType(tCennik).Name}_{r} cennik on h.Sklad = cennik.Oid Set h.Agenda = cennik.Nazov Where h.Agenda is null and {lCaseClauseSkladKarta}")
                        Next

                    Case eSQLEngineType.SQLServer

                        lUow.ExecuteNonQuery($"Update tHistoriaCeny Set Datum = LogDatumVytvorenia Where Datum Is null")

                        lUow.ExecuteNonQuery($"Update h Set h.Zmenil = u.LoginMeno From {lTabulka} As h INNER JOIN {GetType(tUzivatelBase).Name} As u On h.Zodpovedny = u.Oid Where h.Zmenil Is null")

                        ' Three separate updates replace the single CASE. Because the clauses are
                        ' mutually exclusive, their order does not change the result, and rows
                        ' matching none keep Zdroj null.
                        lUow.ExecuteNonQuery($"Update tHistoriaCeny Set Zdroj = {CInt(eHistoriaCenyZdroj.Katalóg)} Where Zdroj Is null And {lCaseClauseKatalog}")
                        lUow.ExecuteNonQuery($"Update tHistoriaCeny Set Zdroj = {CInt(eHistoriaCenyZdroj.Karta)} Where Zdroj Is null And {lCaseClauseSklad}")
                        lUow.ExecuteNonQuery($"Update tHistoriaCeny Set Zdroj = {CInt(eHistoriaCenyZdroj.Cenník)} Where Zdroj Is null And {lCaseClauseSkladKarta}")

                        For Each r In lRoky
                            lUow.ExecuteNonQuery($"Update h Set h.KartaNazov = kat.Nazov From {lTabulka} As h INNER JOIN {GetType(tKatalog).Name}_{r} As kat On h.Katalog = kat.Oid Where h.Katalog Is Not null And h.KartaNazov Is null")
                            lUow.ExecuteNonQuery($"Update h Set h.KartaCislo = kat.Cislo From {lTabulka} As h INNER JOIN {GetType(tKatalog).Name}_{r} As kat On h.Katalog = kat.Oid Where h.Katalog Is Not null And h.KartaCislo Is null")
                        Next

                        lUow.ExecuteNonQuery($"Update tHistoriaCeny Set Agenda = 'Katalóg' Where Agenda is null and {lCaseClauseKatalog}")

                        For Each r In lRoky
                            lUow.ExecuteNonQuery($"Update h Set h.Agenda = sklad.Cislo From {lTabulka} as h INNER JOIN {GetType(tSklad).Name}_{r} as sklad On h.Sklad = sklad.Oid Where h.Agenda Is null And {lCaseClauseSklad}")
                            lUow.ExecuteNonQuery($"Update h Set h.Agenda = cennik.Nazov From {lTabulka} as h INNER JOIN {GetType(tCennik).Name}_{r} as cennik On h.Sklad = cennik.Oid Where h.Agenda is null and {lCaseClauseSkladKarta}")
                        Next


                    Case eSQLEngineType.Postgre

                        lUow.ExecuteNonQuery($"Update ""tHistoriaCeny"" Set ""Datum"" = ""LogDatumVytvorenia"" Where ""Datum"" Is Null")

                        ' In this branch each value comes from a correlated subquery on Oid
                        ' instead of a join. A row with no match receives NULL, so it stays null.
                        lUow.ExecuteNonQuery($"Update ""{lTabulka}"" h Set h.""Zmenil"" = (Select FIRST 1 u.""LoginMeno"" FROM ""{GetType(tUzivatelBase).Name}"" u WHERE u.""Oid"" = h.""Zodpovedny"") Where h.""Zmenil"" Is Null")

                        lUow.ExecuteNonQuery($"Update ""tHistoriaCeny"" Set ""Zdroj"" = {CInt(eHistoriaCenyZdroj.Katalóg)} Where ""Zdroj"" Is null And {lPGCaseClauseKatalog}")

                        lUow.ExecuteNonQuery($"Update ""tHistoriaCeny"" Set ""Zdroj"" = {CInt(eHistoriaCenyZdroj.Karta)} Where ""Zdroj"" Is null And {lPGCaseClauseSklad}")

                        lUow.ExecuteNonQuery($"Update ""tHistoriaCeny"" Set ""Zdroj"" = {CInt(eHistoriaCenyZdroj.Cenník)} Where ""Zdroj"" Is null And {lPGCaseClauseSkladKarta}")


                        ' These statements have no Katalog Is Not null filter. A row with no match
                        ' in year r is set to NULL again, so it remains eligible for the next
                        ' year's table.
                        For Each r In lRoky
                            lUow.ExecuteNonQuery($"Update ""{lTabulka}"" h Set h.""KartaNazov"" = (Select FIRST 1 kat.""Nazov"" FROM ""{GetType(tKatalog).Name}_{r}"" kat WHERE kat.""Oid"" = h.""Katalog"") Where h.""KartaNazov"" Is Null")
                            lUow.ExecuteNonQuery($"Update ""{lTabulka}"" h Set h.""KartaCislo"" = (Select FIRST 1 kat.""Cislo"" FROM ""{GetType(tKatalog).Name}_{r}"" kat WHERE kat.""Oid"" = h.""Katalog"") Where h.""KartaCislo"" Is Null")
                        Next

                        lUow.ExecuteNonQuery($"Update ""tHistoriaCeny"" Set ""Agenda"" = 'Katalóg' Where ""Agenda"" Is Null And {lPGCaseClauseKatalog}")

                        For Each r In lRoky
                            lUow.ExecuteNonQuery($"Update ""{lTabulka}"" h Set h.""Agenda"" = (Select FIRST 1 sklad.""Cislo"" FROM ""{GetType(tSklad).Name}_{r}"" sklad WHERE sklad.""Oid"" = h.""Sklad"") Where h.""Agenda"" Is Null And {lPGCaseClauseSklad}")
                            lUow.ExecuteNonQuery($"Update ""{lTabulka}"" h Set h.""Agenda"" = (Select FIRST 1 cennik.""Nazov"" FROM ""{GetType(tCennik).Name}_{r}"" cennik WHERE cennik.""Oid"" = h.""Sklad"") Where h.""Agenda"" Is Null And {lPGCaseClauseSkladKarta}")
                        Next

                End Select
            End Using

            ' True means every statement ran without an exception; the number of affected rows is
            ' not checked.
            Return True
        End Function

    End Class
End Class

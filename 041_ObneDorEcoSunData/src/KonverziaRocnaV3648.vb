' Adds one structural-check rule that runs raw SQL to set Typ to 0 wherever it is NULL in the
' year-suffixed tUkolovyListok table. The statement text is chosen by the session's SQLEngineType.
' The table suffix is oAplikaciaData.Rok as String.Format renders it.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV3648
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ' definicia konverznych pravidiel, ktore sa aplikuju pri kontrole struktury databazy
    ' novo pridane konverzne pravidlo treba vlozit na prve volne zaujate cislo
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.eKontrolaStruktury
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim Uspesne As Boolean = True

            Using XPSession As New UnitOfWorkEcoSun(oAplikaciaData)
                ' Only DB2, SYBASE, MSSqlServerODBC and POSTGRES are handled. For any other engine
                ' type, no statement runs and the rule still reports success.
                Select Case XPSession.SQLEngineType
                    Case eSQLEngineType.DB2
                        ' For these three engines the identifiers are left unquoted, and the text
                        ' is the same in all three branches.
                        XPSession.ExecuteNonQuery(String.Format("UPDATE tUkolovyListok_{0} SET Typ = 0 WHERE Typ IS NULL", oAplikaciaData.Rok))
                    Case eSQLEngineType.SYBASE
                        XPSession.ExecuteNonQuery(String.Format("UPDATE tUkolovyListok_{0} SET Typ = 0 WHERE Typ IS NULL", oAplikaciaData.Rok))
                    Case eSQLEngineType.MSSqlServerODBC
                        XPSession.ExecuteNonQuery(String.Format("UPDATE tUkolovyListok_{0} SET Typ = 0 WHERE Typ IS NULL", oAplikaciaData.Rok))
                    Case eSQLEngineType.POSTGRES
                        Try
                            ' PostgreSQL folds unquoted identifiers to lower case, so the
                            ' mixed-case table and column names are wrapped in double quotes to
                            ' match them exactly.
                            XPSession.ExecuteNonQuery(String.Format("UPDATE ""tUkolovyListok_{0}"" SET ""Typ"" = 0 WHERE ""Typ"" IS NULL", oAplikaciaData.Rok))
                        Catch ex As Exception
                            ' If the filtered update throws, this statement runs with no WHERE
                            ' clause, so Typ becomes 0 on every row of the table.
                            XPSession.ExecuteNonQuery(String.Format("UPDATE ""tUkolovyListok_{0}"" SET ""Typ"" = 0", oAplikaciaData.Rok))
                        End Try
                End Select
            End Using

            ' Uspesne is never cleared, so the result is True unless a statement throws outside
            ' the PostgreSQL Try block.
            Return Uspesne
        End Function
    End Class
End Class

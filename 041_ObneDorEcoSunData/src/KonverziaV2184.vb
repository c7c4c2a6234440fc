' Fills missing PocetOopp values with 1 in tOoppNarokKarta and tOoppPracovnyProstriedok. It runs
' direct SQL in a new unit of work and picks the statement text by lUow.SQLEngineType.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV2184
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV2184.KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Vyssia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)

                ' FireBird and SQL Server get identical unquoted statements; only the PostgreSQL
                ' branch differs, and any other engine type executes nothing.
                Select Case lUow.SQLEngineType
                    Case eSQLEngineType.FireBird

                        ' Only rows where PocetOopp is null change. Running the rule again finds
                        ' nothing to update, and existing counts, including 0, are kept.
                        lUow.ExecuteNonQuery($"Update tOoppNarokKarta set PocetOopp = 1 Where PocetOopp is null")
                        lUow.ExecuteNonQuery($"Update tOoppPracovnyProstriedok set PocetOopp = 1 Where PocetOopp is null")

                    Case eSQLEngineType.SQLServer

                        lUow.ExecuteNonQuery($"Update tOoppNarokKarta set PocetOopp = 1 Where PocetOopp is null")
                        lUow.ExecuteNonQuery($"Update tOoppPracovnyProstriedok set PocetOopp = 1 Where PocetOopp is null")

                    Case eSQLEngineType.Postgre
                        ' Names are quoted because PostgreSQL would otherwise look for lower-case
                        ' table and column names.
                        lUow.ExecuteNonQuery($"Update ""tOoppNarokKarta"" set ""PocetOopp"" = 1 Where ""PocetOopp"" is null")
                        lUow.ExecuteNonQuery($"Update ""tOoppPracovnyProstriedok"" set ""PocetOopp"" = 1 Where ""PocetOopp"" is null")

                End Select
            End Using

            ' The result is True whenever no statement threw.
            Return True
        End Function

    End Class
End Class

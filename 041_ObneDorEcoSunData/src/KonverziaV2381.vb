' Registers one data-conversion rule that replaces NULL values of ZamesSutazZdanena in
' tPamMzdyVypocet with 0. InicializaciaPravidiel adds the nested rule only when the base
' initialisation left Pravidla empty. The rule's Konvertuj opens its own unit of work and sends
' one UPDATE written for the engine that unit reports.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class KonverziaV2381
    Inherits KonverzBase
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' JeRocnaKonevrzia is set after the base call, so this value is the one left in place.
        JeRocnaKonevrzia = True

        ' The count check keeps a repeated initialisation from adding the rule a second time.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZavedKonstantu(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZavedKonstantu
        Inherits KonverznePravidlo

        ''' <summary>
        ''' Keeps the AplikaciaData passed in, which Konvertuj uses to open its unit of work.
        ''' </summary>
        Private appData As AplikaciaData

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.enDatova

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            appData = lAplikaciaData
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
        Public Overrides Function Konvertuj() As Boolean
            Dim lSuccess As Boolean

            Using lUnit As New UnitOfWorkEcoSun(appData)
                ' MS SQL and SQLite run the same unquoted statement, while PostgreSQL needs quoted
                ' identifiers to keep the mixed-case names.
                Select Case lUnit.SQLEngineType
                    Case eSQLEngineType.MS_SQL
                        lUnit.ExecuteNonQuery("Update tPamMzdyVypocet set ZamesSutazZdanena = 0 Where ZamesSutazZdanena Is Null")

                    Case eSQLEngineType.SQLite3
                        lUnit.ExecuteNonQuery("Update tPamMzdyVypocet set ZamesSutazZdanena = 0 Where ZamesSutazZdanena Is Null")

                    Case eSQLEngineType.postgreSQL

                        ' Any exception from the PostgreSQL update is caught and dropped, so the
                        ' rule still returns.
                        Try
                            lUnit.ExecuteNonQuery("Update ""tPamMzdyVypocet"" set ""ZamesSutazZdanena"" = 0 Where ""ZamesSutazZdanena"" Is Null")
                        Catch ex As Exception
                        End Try

                End Select
            End Using
            Return lSuccess
        End Function

    End Class
End Class

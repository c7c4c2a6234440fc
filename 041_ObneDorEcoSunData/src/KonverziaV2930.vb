' Adds a rule that sets ZalohaNaUcet to 1 on every row of tPamPracovnyPomerParametre where NaUcet
' is 1. The rule opens its own unit of work, picks the SQL text by the engine type the unit
' reports and runs one UPDATE. Rows with other NaUcet values are left as they are.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class KonverziaV2930
    Inherits KonverzBase
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.enDatova

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            ' A failure of this rule is reported at Warning level, unlike the Critical level used
            ' by the rules in the other conversions here.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
        Public Overrides Function Konvertuj() As Boolean
            Dim lSuccess As Boolean = True

            Using lUnit As New UnitOfWorkEcoSun(oAplikaciaData)
                Select Case lUnit.SQLEngineType
                    Case eSQLEngineType.MS_SQL

                        lUnit.ExecuteNonQuery("Update tPamPracovnyPomerParametre set ZalohaNaUcet = 1 Where NaUcet = 1")

                    Case eSQLEngineType.SQLite3
                        lUnit.ExecuteNonQuery("Update tPamPracovnyPomerParametre set ZalohaNaUcet = 1 Where NaUcet = 1")

                    Case eSQLEngineType.postgreSQL

                        ' PostgreSQL needs quoted names, and any error it raises is swallowed, so
                        ' Konvertuj returns True on that engine even if the update fails.
                        Try
                            lUnit.ExecuteNonQuery("Update ""tPamPracovnyPomerParametre"" set ""ZalohaNaUcet"" = 1 Where ""NaUcet"" = 1")
                        Catch ex As Exception
                        End Try

                End Select
            End Using
            Return lSuccess
        End Function


    End Class
End Class

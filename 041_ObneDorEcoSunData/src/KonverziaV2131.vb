' Normalizes PrispevokNaStravuSposob in tPamPracovnyPomerParametre with two SQL updates run in a
' fresh unit of work. First, null values become 0; then rows with PoberaFinancnyPrispevok = 1
' become 1. The statements are chosen by the engine type, and an engine other than FireBird, SQL
' Server or PostgreSQL runs nothing.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV2131
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV2131.KonverznePravidloZmena1(oAplikaciaData), Me)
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

                Select Case lUow.SQLEngineType
                    Case eSQLEngineType.FireBird

                        ' Order matters here. A row with a null method and PoberaFinancnyPrispevok
                        ' = 1 goes from null to 0 and then ends at 1. A row with
                        ' PoberaFinancnyPrispevok = 0 and an existing value keeps that value.
                        lUow.ExecuteNonQuery($"Update tPamPracovnyPomerParametre set PrispevokNaStravuSposob = 0 Where PrispevokNaStravuSposob Is Null")
                        lUow.ExecuteNonQuery($"Update tPamPracovnyPomerParametre set PrispevokNaStravuSposob = 1 Where PoberaFinancnyPrispevok = 1")

                    Case eSQLEngineType.SQLServer

                        lUow.ExecuteNonQuery($"Update tPamPracovnyPomerParametre set PrispevokNaStravuSposob = 0 Where PrispevokNaStravuSposob Is Null")
                        lUow.ExecuteNonQuery($"Update tPamPracovnyPomerParametre set PrispevokNaStravuSposob = 1 Where PoberaFinancnyPrispevok = 1")

                    ' PostgreSQL folds unquoted identifiers to lower case, so the mixed-case table
                    ' and column names are double-quoted in this branch.
                    Case eSQLEngineType.Postgre
                        lUow.ExecuteNonQuery($"Update ""tPamPracovnyPomerParametre"" set ""PrispevokNaStravuSposob"" = 0 Where ""PrispevokNaStravuSposob"" Is Null")
                        lUow.ExecuteNonQuery($"Update ""tPamPracovnyPomerParametre"" set ""PrispevokNaStravuSposob"" = 1 Where ""PoberaFinancnyPrispevok"" = 1")

                End Select
            End Using
            Return True
        End Function

    End Class
End Class

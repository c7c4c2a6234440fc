' Resets CmPoslaneZapocet to 0 on every tSaldo row, in a rule whose converter is flagged as yearly
' through JeRocnaKonevrzia. The statement is chosen by the SQL engine of a unit of work built from
' the rule's stored AplikaciaData. Engine types other than the three listed make no change.
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.AppRes
Imports ObneDor.Fw.Win.Resources
Imports ObneDor.Fw.WinGriDevX.SFGridOper
Imports ObneDor.Fw.Win.SFWizard
Imports ObneDor.Fw.WinGriDevX


Public Class KonverziaV1319

    Inherits KonverzBase
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)

    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' The flag is set on every initialization, before the check on the rule list and
        ' regardless of its result.
        JeRocnaKonevrzia = True
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZavedKonstantu(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZavedKonstantu
        Inherits KonverznePravidlo
        ''' <summary>
        ''' Holds the constructor's AplikaciaData, which Konvertuj uses to create its unit of work.
        ''' </summary>
        Dim appData As AplikaciaData
        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
            appData = lAplikaciaData
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            Using Uow As New UnitOfWorkEcoSun(appData)

                Select Case Uow.SQLEngineType
                    Case eSQLEngineType.MSSQL

                        ' MSSQL and MySQL run the same unquoted statement.
                        Uow.ExecuteNonQuery("Update tSaldo set CmPoslaneZapocet = 0")


                    Case eSQLEngineType.MySQL

                        Uow.ExecuteNonQuery("Update tSaldo set CmPoslaneZapocet = 0")
                    Case eSQLEngineType.PostgreSQL
                        Try
                            ' PostgreSQL folds unquoted identifiers to lower case, so the
                            ' mixed-case table and column names are quoted. Any error here is
                            ' swallowed and the conversion goes on.
                            Uow.ExecuteNonQuery("Update ""tSaldo"" set ""CmPoslaneZapocet"" = 0")
                        Catch ex As Exception

                        End Try

                End Select
            End Using
        End Function

    End Class

End Class

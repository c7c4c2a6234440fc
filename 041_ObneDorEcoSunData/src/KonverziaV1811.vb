' Registers one upgrade rule and sets JeRocnaKonevrzia to True. The rule's Konvertuj sets five
' numeric columns of tPamMzdyVypocet to 0 wherever they are Null. It opens its own
' UnitOfWorkEcoSun from the AplikaciaData kept in appData, and picks the SQL dialect from that
' unit of work's SQLEngineType. MSSQL and MySQL run identical unquoted statements, while
' PostgreSQL needs double-quoted identifiers.
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV1811
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' The flag is set on every initialisation, before the Pravidla check, so it holds even
        ' when the rules were already registered.
        JeRocnaKonevrzia = True
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZavedKonstantu(oAplikaciaData), Me)
        End If
    End Sub


#Region "2. Zavedenie novej hodnoty konstanty Podiel VZP pre OS"
    Public Class KonverznePravidloZavedKonstantu
        Inherits KonverznePravidlo
        ''' <summary>
        ''' Holds the constructor argument, which Konvertuj uses to open its unit of work.
        ''' </summary>
        Dim appData As AplikaciaData

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.KonverziaUpgrade
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.ErrorType.Critical
            appData = lAplikaciaData
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using lUnitOfWork As New UnitOfWorkEcoSun(appData)
                ' Each engine gets its own branch. An engine type not listed here matches no Case,
                ' so no statement runs.
                Select Case lUnitOfWork.SQLEngineType
                    Case eSQLEngineType.MSSQL
                        ' Each update touches only rows where the column is Null, so running the
                        ' rule again leaves already filled values unchanged.
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set OspOdvodZamestnanec = 0 Where OspOdvodZamestnanec Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set OspOdvodBPDZamestnanec = 0 Where OspOdvodBPDZamestnanec Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set VzOspZamestnanec = 0 Where VzOspZamestnanec Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set DanOpravaMinObdobia = 0 Where DanOpravaMinObdobia Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set PriemerPrekazky80perc = 0 Where PriemerPrekazky80perc Is Null")
                    Case eSQLEngineType.MySQL
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set OspOdvodZamestnanec = 0 Where OspOdvodZamestnanec Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set OspOdvodBPDZamestnanec = 0 Where OspOdvodBPDZamestnanec Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set VzOspZamestnanec = 0 Where VzOspZamestnanec Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set DanOpravaMinObdobia = 0 Where DanOpravaMinObdobia Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set PriemerPrekazky80perc = 0 Where PriemerPrekazky80perc Is Null")
                    ' PostgreSQL folds unquoted identifiers to lower case, so the mixed-case table
                    ' and column names are double-quoted, written as "" inside the VB string.
                    Case eSQLEngineType.PostgreSQL
                        ' Any exception from these updates is caught and dropped. A failing
                        ' statement skips the remaining ones in this block without the error
                        ' reaching the caller.
                        Try
                            lUnitOfWork.ExecuteNonQuery("Update ""tPamMzdyVypocet"" set ""OspOdvodZamestnanec"" = 0 where ""OspOdvodZamestnanec"" Is Null")
                            lUnitOfWork.ExecuteNonQuery("Update ""tPamMzdyVypocet"" set ""OspOdvodBPDZamestnanec"" = 0 where ""OspOdvodBPDZamestnanec"" Is Null")
                            lUnitOfWork.ExecuteNonQuery("Update ""tPamMzdyVypocet"" set ""VzOspZamestnanec"" = 0 where ""VzOspZamestnanec"" Is Null")
                            lUnitOfWork.ExecuteNonQuery("Update ""tPamMzdyVypocet"" set ""DanOpravaMinObdobia"" = 0 where ""DanOpravaMinObdobia"" Is Null")
                            lUnitOfWork.ExecuteNonQuery("Update ""tPamMzdyVypocet"" set ""PriemerPrekazky80perc"" = 0 where ""PriemerPrekazky80perc"" Is Null")
                        Catch ex As Exception

                        End Try
                End Select
            End Using
        End Function
    End Class

#End Region

End Class

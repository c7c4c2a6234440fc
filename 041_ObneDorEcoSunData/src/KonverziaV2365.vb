' Defines a yearly conversion step that registers one rule, which fills null DopocetDoMinPreZPZnec
' values in tPamMzdyVypocet with zero. The base class builds the rule list in
' InicializaciaPravidiel, and the rule always passes validation. Konvertuj opens its own unit of
' work and chooses the SQL dialect from the engine type that unit reports.
Imports ObneDor.Fw.Data

Public Class KonverziaV2365
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' This is set after the base call, so it overrides anything the base initialisation
        ' assigns to the flag.
        JeRocnaKonevrzia = True

        ' The rule is added only while the list is empty, so a repeated initialisation does not
        ' register it twice.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZavedKonstantu(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZavedKonstantu
        Inherits KonverznePravidlo

        ''' <summary>
        ''' The rule keeps its own reference to the application data so that Konvertuj can open a
        ''' unit of work with it.
        ''' </summary>
        Dim appData As AplikaciaData

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Parameter
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            appData = lAplikaciaData
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using lUnitOfWork = New UnitOfWorkEcoSun(appData)
                ' SQL Server and Aktualizovany_SQL run the same unquoted statement. PostgreSQL
                ' needs double-quoted identifiers because the names are mixed case and would
                ' otherwise be folded to lower case. Any other engine type matches no case, so
                ' nothing is updated.
                Select Case lUnitOfWork.SQLEngineType
                    Case eSQLEngineType.SQLServer
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set DopocetDoMinPreZPZnec = 0 Where DopocetDoMinPreZPZnec Is Null")
                    Case eSQLEngineType.Aktualizovany_SQL
                        lUnitOfWork.ExecuteNonQuery("Update tPamMzdyVypocet set DopocetDoMinPreZPZnec = 0 Where DopocetDoMinPreZPZnec Is Null")
                    Case eSQLEngineType.PostgreSQL
                        Try
                            lUnitOfWork.ExecuteNonQuery("Update ""tPamMzdyVypocet"" set ""DopocetDoMinPreZPZnec"" = 0 Where ""DopocetDoMinPreZPZnec"" Is Null")
                        Catch ex As Exception

                        End Try
                End Select
            End Using
        End Function

    End Class
End Class

' Registers one conversion rule that, for the current application year, copies the Vytvoril column
' into VytvorilFA in the year-suffixed tDokladFS and tDokladOPF tables. The rule's Konvertuj
' builds one UPDATE per table and chooses the quoting by the engine the unit of work reports,
' while Validacia always passes. InicializaciaPravidiel runs the base initialization first and
' then adds the rule only if the rule list is still empty.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV2011
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The Count check means a second call adds no duplicate rule.
        If Pravidla.Count = 0 Then PridajPravidlo(new KonverznePravidloZmena1(oAplikaciaData), Me)

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.vzYMAXZMIN
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Rok is appended to the table names, so with Rok equal to 2024 the statements target
            ' tDokladFS_2024 and tDokladOPF_2024.
            Dim Rok As String = oAplikaciaData.ROT.AppRok.Rok

            Using uow = New UnitOfWorkEcoSun(oAplikaciaData)
                ' SQL Server and SQLite share the same unquoted statement. Any engine not listed
                ' runs no update, and the method still returns True.
                Select Case uow.SQLEngineType
                    Case eSQLEngineType.SqlServer
                        ' The concatenation yields "set VytvorilFA = Vytvoril", a column-to-column
                        ' copy with no WHERE, so every row of the year table is overwritten.
                        uow.ExecuteNonQuery(String.Format("Update tDokladFS_{0} set VytvorilFA = " + "Vytvoril", Rok))
                        uow.ExecuteNonQuery(String.Format("Update tDokladOPF_{0} set VytvorilFA = " + "Vytvoril", Rok))
                
                    Case eSQLEngineType.Sqlite
                        uow.ExecuteNonQuery(String.Format("Update tDokladFS_{0} set VytvorilFA = " + "Vytvoril", Rok))
                        uow.ExecuteNonQuery(String.Format("Update tDokladOPF_{0} set VytvorilFA = " + "Vytvoril", Rok))
                    
                    Case eSQLEngineType.Postgres
                        ' The doubled quotes inside the literals produce Update "tDokladFS_2024"
                        ' set "VytvorilFA" = "Vytvoril", keeping the mixed-case names exact on
                        ' Postgres.
                        uow.ExecuteNonQuery(String.Format("Update ""tDokladFS_{0}"" set """ + "VytvorilFA" + """ = """ + "Vytvoril" + """", Rok))
                        uow.ExecuteNonQuery(String.Format("Update ""tDokladOPF_{0}"" set """ + "VytvorilFA" + """ = """ + "Vytvoril" + """", Rok))
                End Select

            End Using
            Return True
        End Function
    End Class
End Class

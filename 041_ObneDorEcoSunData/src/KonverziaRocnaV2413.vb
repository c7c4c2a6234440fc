' Yearly conversion that sets gcrecord on rows of the current year's tKontrolnyVykazDetail table
' whose Riadok is null. Only the SqlNative and SqlOledb engines get a statement, and any other
' engine, PostgreNative included, runs nothing and still returns True.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV2413
    Inherits KonverzBase

    Sub New(lAplikaciaData As AplikaciaData)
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

        Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Rocna
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            ' The year suffix limits the update to the current year's table.
            Dim rok As String = oAplikaciaData.ROT.AppRok.Rok

            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                Select Case uow.SQLEngineType
                    Case eSQLEngineType.SqlNative
                        ' In XPO's deferred-deletion scheme a non-null GCRecord marks a row as
                        ' deleted, so rows without Riadok stop appearing in ordinary queries.
                        uow.ExecuteNonQuery($"Update tKontrolnyVykazDetail_{rok} set gcrecord = 123 where Riadok is null")
                    Case eSQLEngineType.SqlOledb
                        uow.ExecuteNonQuery($"Update tKontrolnyVykazDetail_{rok} set gcrecord = 123 where Riadok is null")
                End Select
            End Using

            Return True

        End Function

    End Class

End Class

' Registers one upgrade rule that fills Null Archivovane flags in tPripad and tUloha with false,
' then sets the framework's LimitKontrolyPamate setting to 50. The Null updates go through a
' short-lived UnitOfWorkEcoSun, with the SQL chosen by engine. The setting is saved through the
' NastaveniaFw unit of work only after the first unit of work is disposed.
Imports ObneDor.Fw.Data

Partial Public Class KonverziaV1855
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

#Region "1. Zmena na tTypPravo"
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.KonverziaUpgrade
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Using lUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
                ' MySQL gets the literal False, while MSSQL and PostgreSQL get 0. Any other engine
                ' type matches no Case and skips both updates.
                Select Case lUnitOfWork.SQLEngineType
                    Case eSQLEngineType.MSSQL
                        lUnitOfWork.ExecuteNonQuery("Update tPripad set Archivovane = 0 Where Archivovane Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tUloha set Archivovane = 0 Where Archivovane Is Null")
                    Case eSQLEngineType.MySQL
                        lUnitOfWork.ExecuteNonQuery("Update tPripad set Archivovane = False Where Archivovane Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update tUloha set Archivovane = False Where Archivovane Is Null")
                    Case eSQLEngineType.PostgreSQL
                        ' Identifiers are double-quoted because PostgreSQL folds unquoted names to
                        ' lower case.
                        lUnitOfWork.ExecuteNonQuery("Update ""tPripad"" set ""Archivovane"" = 0 where ""Archivovane"" Is Null")
                        lUnitOfWork.ExecuteNonQuery("Update ""tUloha"" set ""Archivovane"" = 0 where ""Archivovane"" Is Null")
                End Select
            End Using

            ' The setting is changed on the NastaveniaFw object and persisted with that object's
            ' own CommitChanges, separately from the raw SQL above.
            oAplikaciaData.NastaveniaFw.Global.LimitKontrolyPamate = 50
            oAplikaciaData.NastaveniaFw.Uow.CommitChanges()

            Return True
        End Function
    End Class
#End Region
End Class

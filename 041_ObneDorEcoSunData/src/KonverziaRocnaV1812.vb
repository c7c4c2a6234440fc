' Yearly conversion that fills null LenPreEShop values with false in the current year's price list
' table. The table name carries the application year as a suffix, and both the SQL literal and the
' identifier quoting are chosen per database engine.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV1812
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
            MyBase.Druh = eDruhKonverzie.Rocna
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            ' The year string is spliced into the table name, so each year's table is converted
            ' separately.
            Dim rok As String = oAplikaciaData.ROT.AppRok.Rok

            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                Select Case uow.SQLEngineType
                    Case eSQLEngineType.SqlNative
                        ' Only rows that are still null are touched, so running the rule again
                        ' changes nothing. An engine type not listed here runs no statement, and
                        ' the rule still returns True.
                        uow.ExecuteNonQuery($"Update tCennik_{rok} set LenPreEShop = 0 Where LenPreEShop Is Null")
                    Case eSQLEngineType.SqlOledb
                        uow.ExecuteNonQuery($"Update tCennik_{rok} set LenPreEShop = False Where LenPreEShop Is Null")
                    Case eSQLEngineType.PostgreNative
                        uow.ExecuteNonQuery($"Update ""tCennik_{rok}"" set ""LenPreEShop"" = 0 where ""LenPreEShop"" Is Null")
                End Select
            End Using

            Return True
        End Function
    End Class

End Class

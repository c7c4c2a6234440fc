' Registers one conversion rule that, when the shared Alderio setting is on, replaces NULL with 0
' in the NakupZariadeniaPoZlave and ZlavaZNakupuZariadeniaPercento columns of the current year's
' tDokladCPCD table. Both updates run on one unit of work. Validation always passes, and Konvertuj
' returns True whether or not anything changed.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV2996
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then PridajPravidlo(new KonverznePravidloZmena1(oAplikaciaData), Me)

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.vzYMAXZMIN
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Runs only when Alderio is set. Otherwise nothing changes and the step still
            ' succeeds.
            If oAplikaciaData.SpolocneAppData.Alderio Then
                Dim Rok As String = oAplikaciaData.ROT.AppRok.Rok
                Using uow = New UnitOfWorkEcoSun(oAplikaciaData)
                    ' The IS NULL filter leaves rows that already hold a value untouched, so
                    ' running the step again changes nothing.
                    uow.ExecuteNonQuery(String.Format("UPDATE tDokladCPCD_{0} SET NakupZariadeniaPoZlave = 0 WHERE NakupZariadeniaPoZlave IS NULL", Rok))
                    ' Each column gets its own statement because a row may be NULL in one column
                    ' and not in the other.
                    uow.ExecuteNonQuery(String.Format("UPDATE tDokladCPCD_{0} SET ZlavaZNakupuZariadeniaPercento = 0 WHERE ZlavaZNakupuZariadeniaPercento IS NULL", Rok))
                End Using
            End If

            Return True
        End Function
    End Class
End Class

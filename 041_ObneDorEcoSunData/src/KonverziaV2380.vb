' Switches the AppJU licence flag off and commits the Licencie object's unit of work. This happens
' inside the single rule the class registers.
Imports System.Runtime.Caching
Imports System.Xml.Serialization
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV2380
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is registered only when Pravidla is still empty after base initialization.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV2380.KonverznePravidloZmena1(oAplikaciaData), Me)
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
            ' Any exception from the cast, the assignment or the commit is caught and discarded.
            ' Konvertuj therefore returns True even when the flag was not saved.
            Try
                CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU = False
                CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.Uow.CommitChanges()
            Catch ex As Exception

            End Try

            Return True
        End Function

    End Class
End Class

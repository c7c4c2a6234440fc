' Adds a rule that grants the IgnorovatOpravnenia permission with ePristup.RW to each tUzivatel
' except the one whose Oid equals oAplikaciaData.AdminOid. Users are loaded and changed in one
' unit of work and saved with a single commit.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Class KonverziaV3414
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

            Druh = eDruhKonverzie.enDatova

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function
        Public Overrides Function Konvertuj() As Boolean

            Dim lSuccess As Boolean = True

            Using oUnit As New UnitOfWorkEcoSun(oAplikaciaData)

                ' ToList runs the query once, before the loop. The admin is filtered out by its
                ' Oid, so that account's permissions are not touched here.
                Dim lodUzivatelia = (From x In oUnit.Query(Of tUzivatel)() Where x.Oid <> oAplikaciaData.AdminOid).ToList

                For Each lUzivatel In lodUzivatelia
                    lUzivatel.NastavOpravnenie("IgnorovatOpravnenia", ePristup.RW)
                Next

                ' The commit runs even when the list is empty. The rule returns True unless an
                ' exception leaves it first.
                oUnit.CommitChanges()
            End Using

            Return lSuccess
        End Function

    End Class
End Class

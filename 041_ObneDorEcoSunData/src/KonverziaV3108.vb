' Sets ObjExportovanieKategorie to StromMultikategorii on each tWebObchod whose
' KartyDoCategoryPosielatStromMultikatNamiestoSkupiny flag is true. The rule loads the matching
' objects through an XPO query on its own unit of work, changes them in memory and commits once.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class KonverziaV3108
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
            Dim lodWebObchody As List(Of tWebObchod)

            Using lUnit As New UnitOfWorkEcoSun(oAplikaciaData)

                ' XPQuery translates the Where clause, so only matching shops are loaded. The flag
                ' itself is left unchanged.
                lodWebObchody = (From x In New DevExpress.Xpo.XPQuery(Of tWebObchod)(lUnit) Where x.KartyDoCategoryPosielatStromMultikatNamiestoSkupiny).ToList

                ' With no matching shop nothing is committed. The rule returns True either way,
                ' because lSuccess is never cleared.
                If lodWebObchody.Count > 0 Then
                    For Each lWebObchod In lodWebObchody
                        lWebObchod.ObjExportovanieKategorie = tWebObchod.eExportovanieKategorie.StromMultikategorii
                    Next

                    lUnit.CommitChanges()
                End If
            End Using

            Return lSuccess
        End Function

    End Class
End Class

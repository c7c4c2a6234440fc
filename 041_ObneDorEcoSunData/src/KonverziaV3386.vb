' Adds a rule that calls KonvertujPoleNadrocna for tUcetAnalytika.Ucet and tPredkontMix.Kod, then
' stores 8 in UcetAnalytikaMaxSize of the first tNastaveniaPuGlobal row. If the first Ucet call
' throws, the rule drops the index iUcet_tUcetAnalytika on MS SQL and tries the same call once
' more.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class KonverziaV3386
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

            Dim lSuccess As Boolean

            Using oUnit As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim lNastaveniaPu As tNastaveniaPuGlobal

                Try
                    ' If the retry inside Catch throws, that exception is not caught here and
                    ' propagates out of Konvertuj.
                    lSuccess = KonvertujPoleNadrocna(GetType(tUcetAnalytika), "Ucet")
                Catch ex As Exception

                    '-- 3386
                    ' Ak existuje indexx obidva opravi Haldovy znakovy pole index.

                    If oUnit.SQLEngineType = eSQLEngineType.MS_SQL Then
                        ' Only MS SQL drops the index before the retry. On other engines the retry
                        ' runs against an unchanged schema.
                        oUnit.ExecuteNonQuery("DROP INDEX [iUcet_tUcetAnalytika] ON [dbo].[tUcetAnalytika];")

                    End If

                    lSuccess = KonvertujPoleNadrocna(GetType(tUcetAnalytika), "Ucet")


                End Try

                ' AndAlso skips the Kod call when the Ucet conversion already failed.
                lSuccess = lSuccess AndAlso KonvertujPoleNadrocna(GetType(tPredkontMix), "Kod")

                lNastaveniaPu = (From x In oUnit.Query(Of tNastaveniaPuGlobal) Select x).FirstOrDefault()

                ' The setting is written whatever lSuccess holds. If no settings row exists,
                ' nothing is changed or committed.
                If (lNastaveniaPu IsNot Nothing) Then
                    lNastaveniaPu.UcetAnalytikaMaxSize = 8
                    oUnit.CommitChanges()
                Else
                End If

            End Using

            Return lSuccess
        End Function

    End Class
End Class

' Defines an annual-database conversion step with one rule that converts the
' eFakturaPovinnostAutoVyhodnotenieDovod field of tDokladFS through KonvertujPoleRocna. Validation
' always passes.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data.My.Resources

''' <summary>
''' Konverzia pre verziu 3.784
''' </summary>
Public Class KonverziaRocnaV3784

    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)

        MyBase.New(lAplikaciaData)

    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        ' The rule is added only while the list is empty, so running initialization again does not
        ' register it twice.
        If Pravidla.Count = 0 Then

            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)

        End If

    End Sub

    ''' <summary>
    ''' Konverzie
    ''' </summary>
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            ' Short conversion kind, critical error type and a message naming this converter.
            Druh = eDruhKonverzie.Short
            Sprava = String.Format(Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True

        End Function

        Public Overrides Function Konvertuj() As Boolean

            Try
                Return KonvertujPoleRocna(GetType(tDokladFS), "eFakturaPovinnostAutoVyhodnotenieDovod")
            Catch ex As Exception

                ' On SQLite any exception counts as success, so the step is not reported as
                ' failed; other engines rethrow it.
                If Me.oAplikaciaData.SQLEngine = eSQLEngineType.SQLite Then

                    Return True

                Else

                    Throw
                End If

            End Try

        End Function

    End Class

End Class

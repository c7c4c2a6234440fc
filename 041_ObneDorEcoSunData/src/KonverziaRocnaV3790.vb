' Defines an annual-database conversion step with one rule that calls SkusOdstranitStlpec for
' three tVyrobnaOperacia columns, PouzivatVyrobneCislo, PanelPocetKusov and Box. Validation always
' passes.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data.My.Resources

''' <summary>
''' Konverzia pre verziu 3.790
''' </summary>
Public Class KonverziaRocnaV3790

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

            Druh = eDruhKonverzie.Short
            Sprava = String.Format(Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True

        End Function

        Public Overrides Function Konvertuj() As Boolean

            ' All three calls share one local unit of work, disposed afterwards; the rule returns
            ' True once they return.
            Using uowLocal As New UnitOfWorkEcoSun(oAplikaciaData)

                SkusOdstranitStlpec(uowLocal, GetType(tVyrobnaOperacia), "PouzivatVyrobneCislo")
                SkusOdstranitStlpec(uowLocal, GetType(tVyrobnaOperacia), "PanelPocetKusov")
                SkusOdstranitStlpec(uowLocal, GetType(tVyrobnaOperacia), "Box")

            End Using

            Return True

        End Function

    End Class

End Class

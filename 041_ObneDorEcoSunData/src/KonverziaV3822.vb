' Holds two conversions. KonverziaV3822 asks a unit of work to update the database schema for
' tSocPoistovnaOdvody. KonverziaV3823 clears the demo client ID and secret on every
' tNastaveniaOasisGlobal object. Each conversion registers its one rule only when Pravidla is
' empty after the base initialisation, and each rule opens and disposes its own unit of work.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Public Class KonverziaV3822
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

            Using lUnit As New UnitOfWorkEcoSun(oAplikaciaData)
                ' Only tSocPoistovnaOdvody is passed to UpdateSchema. The rule returns True unless
                ' that call throws.
                lUnit.UpdateSchema(GetType(EcoSun.Data.tSocPoistovnaOdvody))
            End Using

            Return True
        End Function

    End Class

End Class

''' <summary>
''' This second conversion is registered the same way as the first and has its own nested rule with
''' the same name.
''' </summary>
Public Class KonverziaV3823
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

            ' The failure message here is a fixed string, not the formatted resource the other
            ' rules use.
            Sprava = "Vynulovanie prihlasovacích údajov demo účtu eFaktúry neprebehlo."
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        ''' <summary>
        ''' There is no Validacia override here, so the base class version applies.
        ''' </summary>
        Public Overrides Function Konvertuj() As Boolean

            Using lUnit As New UnitOfWorkEcoSun(oAplikaciaData)
                ' Every settings object in the collection is cleared in memory, then a single
                ' commit saves them all.
                For Each lNastaveniaEfatura In New XPCollectionSun(Of tNastaveniaOasisGlobal)(lUnit)
                    lNastaveniaEfatura.eFakturaDemoClientID = Nothing
                    lNastaveniaEfatura.eFakturaDemoClientSecret = Nothing
                Next
                lUnit.CommitChanges()
            End Using

            Return True
        End Function

    End Class

End Class

' Registers one conversion rule that runs KonvertujPoleRocna on the ZdrojovySubor field of
' tDokladFS, tDokladOPF, tDokladCPCD, tVyrobnyPrikaz and tDokladInventura, in that order. Its
' validation always passes.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3074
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
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' Each call returns early on False. The first failing type stops the rule, later types
            ' are not converted, and the rule reports failure.
            If Not KonvertujPoleRocna(GetType(tDokladFS), "ZdrojovySubor") Then Return False
            If Not KonvertujPoleRocna(GetType(tDokladOPF), "ZdrojovySubor") Then Return False
            If Not KonvertujPoleRocna(GetType(tDokladCPCD), "ZdrojovySubor") Then Return False
            If Not KonvertujPoleRocna(GetType(tVyrobnyPrikaz), "ZdrojovySubor") Then Return False
            If Not KonvertujPoleRocna(GetType(tDokladInventura), "ZdrojovySubor") Then Return False

            ' True is reached only when all five field conversions succeeded.
            Return True
        End Function
    End Class
End Class

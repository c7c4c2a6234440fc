' Sets VpMatViSumovatPolozky to True in the GlobalOasis settings and commits them through their
' own unit of work. This is the only work of the single rule the class registers.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV2214
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV2214.KonverznePravidloZmena1(oAplikaciaData), Me)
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
            ' Both lines cast oAplikaciaData to AplikaciaDataEcosun, so the rule works only with
            ' that application data type; any other type makes CType throw.
            CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.VpMatViSumovatPolozky = True
            ' The flag change is written only by this commit of the settings' own Uow.
            CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.Uow.CommitChanges()
            Return True
        End Function

    End Class
End Class

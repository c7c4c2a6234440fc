' Turns on the PoUlozeniObjPrepocitatKarty setting in the GlobalOasis settings held by the
' application data, then commits that settings object's own unit of work. The class only registers
' the single rule that does this.
Imports System.Runtime.Caching
Imports System.Xml.Serialization
Imports DevExpress.Office.Model
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class KonverziaV1957
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverziaV1957.KonverznePravidloZmena1(oAplikaciaData), Me)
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
            ' The cast requires oAplikaciaData to be an AplikaciaDataEcosun; any other type makes
            ' CType throw InvalidCastException.
            CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PoUlozeniObjPrepocitatKarty = True
            ' The commit goes through the Uow owned by GlobalOasis rather than a new unit of work,
            ' so the change is saved in that object's session.
            CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.Uow.CommitChanges()
            Return True
        End Function

    End Class
End Class

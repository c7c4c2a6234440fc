' Holds the permission codes for creating and deleting orders and registers them as permission
' types for the wholesale cash application. The registration is skipped during a yearly
' conversion.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class EscOpravnenia

    Public Const OPR_Prikaz_Novy As String = "PRIKAZNOVY"
    Public Const OPR_Prikaz_Vymaz As String = "PRIKAZDEL"

    Public Shared Sub VytvorCiselnikOpravneni(ByVal lAplikaciaData As AplikaciaData,
                                       ByVal lenRocne As eRocneKonverzie)
        If lenRocne = eRocneKonverzie.Ano Then Return
        ' Both permission types go through this one unit of work, so the single CommitChanges at
        ' the end saves them together.
        Dim uow As New UnitOfWorkEcoSun(lAplikaciaData)
        Call Opravnenie.VytvorTypOpravnenia(uow, eAplikaciaTyp.PokladnicaVelkoobchodna, EscOpravnenia.OPR_Prikaz_Novy, "Zadávanie nových príkazov na SC", "Doklady", ePristup.Schvalovanie)
        Call Opravnenie.VytvorTypOpravnenia(uow, eAplikaciaTyp.PokladnicaVelkoobchodna, EscOpravnenia.OPR_Prikaz_Vymaz, "Výmaz príkaz na SC z tabuľky", "Doklady", ePristup.Schvalovanie)
        uow.CommitChanges()
    End Sub

End Class

' Registers the two ESC permission types for order entry and order deletion in one unit of work,
' then commits them both with a single call.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class EscOpravnenia

  Public Const OPR_Prikaz_Novy  As String = "PRIKAZNOVY"
  Public Const OPR_Prikaz_Vymaz As String = "PRIKAZDEL"

  Public Shared Sub VytvorCiselnikOpravneni(ByVal lAplikaciaData As AplikaciaData)

    Dim lUow As New UnitOfWorkEcoSun(lAplikaciaData)

    Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.ESC, OPR_Prikaz_Novy, "Zadávanie nových príkazov na SC", "Doklady", ePristup.Vykonavanie)
    Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.ESC, OPR_Prikaz_Vymaz, "Výmaz príkaz na SC z tabuľky", "Doklady", ePristup.Vykonavanie)

    ' The commit comes after both registrations, so the two types are saved in one step.
    lUow.CommitChanges()

  End Sub

End Class

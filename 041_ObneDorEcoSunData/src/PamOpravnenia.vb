Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class PamOpravnenia


 ''' <summary>
 ''' Shared entry point taking the application data; needs no instance.
 ''' </summary>
 Public Shared Sub VytvorCiselnikOpravneni(lAplikaciaData As AplikaciaData)
  ' The payroll rights the windows ask for (main window, MenuPAM, employments, payment orders).
  Dim lUow As New UnitOfWorkEcoSun(lAplikaciaData)
  Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Pam, "PristupAgendaPAM", "Prístup do agendy PAM", "PAM", ePristup.Povolené)
  Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Pam, "MzdoveVypocitane", "Výpočet a zmena vypočítaných miezd", "PAM", ePristup.Povolené)
  ' KonverziaV571 gives this one to the administrators afterwards: it is created refused.
  Opravnenie.VytvorTypOpravnenia(lUow, eAplikaciaTyp.Pam, "PAM_PRIKAZUHR", "Príkazy na úhradu z miezd", "PAM")
  lUow.CommitChanges()
 End Sub

End Class

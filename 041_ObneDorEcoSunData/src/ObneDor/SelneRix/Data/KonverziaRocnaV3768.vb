' Provides an annual conversion whose one rule removes columns that are no longer used: three from
' the tNastaveniaOasisGlobal table and Efaktura from tDokladVE. The base class fills the rule list
' first, and this rule is added only when that list is still empty, so initialising twice does not
' register it twice.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

''' <summary>
''' Tieto konverzie v tejto verzii nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaRocnaV3768
  Inherits KonverzBase

  Public Sub New(ByVal lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub

  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()

    If Me.Pravidla.Count = 0 Then
      PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
    End If
  End Sub

  '! NECHAT:  PRAVIDLO/A Musí byť/byť postupne od prvej zmeny po poslednu
  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

      MyBase.New(lAplikaciaData)

      Druh = eDruhKonverzie.tabulky
      Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    End Sub

    Public Overrides Function Validacia() As Boolean
      Return True
    End Function

    Public Overrides Function Konvertuj() As Boolean
      ' Each removal goes through SkusOdstranitStlpec on the same unit of work, and Konvertuj
      ' returns True whatever those calls report.
      Using Uow As New UnitOfWorkSelneRix(Me.oAplikaciaData)
        SkusOdstranitStlpec(Uow, GetType(tNastaveniaOasisGlobal), "EFakLHostURLEndPoint")
        SkusOdstranitStlpec(Uow, GetType(tNastaveniaOasisGlobal), "EFAkLHostClientId")
        SkusOdstranitStlpec(Uow, GetType(tNastaveniaOasisGlobal), "EFakLHostClientSecret")
        SkusOdstranitStlpec(Uow, GetType(tDokladVE), "Efaktura")
      End Using
      Return True
    End Function
  End Class
End Class

End Namespace

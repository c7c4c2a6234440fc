' Registers one procedural conversion rule that passes tAuditLog and its Uzivatel property to
' KonvertujPoleNadrocna and reports that call's result. The rule is added only when Pravidla is
' still empty after the base initialization.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.EcoSun.Data.My.Resources


Public Class KonverziaV955
  Inherits KonverzBase
  Public Sub New(lAplikaciaData As AplikaciaData)
    MyBase.New(lAplikaciaData)
  End Sub
  Public Overrides Sub InicializaciaPravidiel()
    MyBase.InicializaciaPravidiel()
    If Pravidla.Count = 0 Then
      PridajPravidlo(
          New KonverznePravidloZmena1(oAplikaciaData), Me)
    End If
  End Sub
  Public Class KonverznePravidloZmena1
    Inherits KonverznePravidlo
    Public Sub New(lAplikaciaData As AplikaciaData)
      MyBase.New(lAplikaciaData)
      Druh = eDruhKonverzie.eProcedura
      ' KonvertorName fills argument {0} of the resource message shown on failure.
      Sprava =
          String.Format(Konverzia_na_tabulke_0_neprebe, KonvertorName)
      TypChyby = ErrorType.Critical
    End Sub

    ''' <summary>
    ''' Always True, so the rule never fails validation.
    ''' </summary>
    Public Overrides Function Validacia() As Boolean
      Return True
    End Function
    Public Overrides Function Konvertuj() As Boolean
      If KonvertujPoleNadrocna(GetType(tAuditLog), "Uzivatel") Then
        Return True
      Else
        Return False
      End If
    End Function
  End Class
End Class

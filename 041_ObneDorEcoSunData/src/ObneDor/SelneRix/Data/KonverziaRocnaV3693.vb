' Defines one annual conversion whose single rule runs the shared KonvertujPoleRocna routine on
' the CisloOP field of three document tables, tDokladOPF, tDokladCPCD and tDokladFS.
' InicializaciaPravidiel adds that rule only when the inherited rule list is empty, and the rule
' reports False if any of the three field conversions does.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

''' <summary>
''' Tieto konverzie nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaRocnaV3693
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
      Dim lRet As Boolean
      lRet = True
      ' All three conversions run before any result is checked, so a failure on one table does not
      ' stop the other two from being attempted.
      Dim lRet1 As Boolean = KonvertujPoleRocna(GetType(tDokladOPF), "CisloOP")
      Dim lRet2 As Boolean = KonvertujPoleRocna(GetType(tDokladCPCD), "CisloOP")
      Dim lRet3 As Boolean = KonvertujPoleRocna(GetType(tDokladFS), "CisloOP")

      If Not lRet1 Or Not lRet2 Or Not lRet3 Then
        lRet = False
      End If
      Return lRet
    End Function
  End Class
End Class

End Namespace

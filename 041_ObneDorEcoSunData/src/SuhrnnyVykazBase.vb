''' <summary>
''' Computes a summary report's rows. Vypocet recycles them and, for the Riadne or Opravné state
''' only, has the overridable NaplnRiadky fill them, then clears PotrebnyPrepocet and commits the
''' report's unit of work. Progress reaches listeners through the Priebeh event.
''' </summary>
Public Class SuhrnnyVykazBase


  Public Event Priebeh(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

  Protected uow As UnitOfWorkEcoSun

  Protected AplikaciaDataEco As AplikaciaDataEcosun
  Protected Vykaz As tSuhrnnyVykaz

  Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData, lVykaz As tSuhrnnyVykaz)
    MyBase.New
    AplikaciaDataEco = CType(CObj(lAplikaciaData), AplikaciaDataEcosun)
    Vykaz = lVykaz
    ' The unit of work comes from the report, so CommitChanges saves changes made to that same
    ' report.
    uow = lVykaz.Uow
  End Sub

  Public Sub Vypocet()
    RaiseEvent Priebeh("Nápočet súhrnného výkazu", "Inicializácia", "1", -1, False, False)
    Vykaz.Riadky.Recykluj(Nothing)
    If Vykaz.StavSV = eSuhrnnyVykazStav.Riadne Or Vykaz.StavSV = eSuhrnnyVykazStav.Opravné Then
      NaplnRiadkyVykazu()
    End If
  End Sub

  Private Sub NaplnRiadkyVykazu()
    Dim Pocet As Integer = Vykaz.Riadky.Count
    RaiseEvent Priebeh("Nápočet súhrnného výkazu", String.Empty, Pocet.ToString, -10, False, False)
    NaplnRiadky(Pocet)
    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    Vykaz.PotrebnyPrepocet = False
    uow.CommitChanges()
  End Sub

  ''' <summary>
  ''' Empty here, so without an override the flag is still cleared and committed.
  ''' </summary>
  Protected Overridable Sub NaplnRiadky(pocet As Integer)

  End Sub

  Protected Sub ZobrazPriebeh(pocet As Integer, i As Integer)
    RaiseEvent Priebeh($"Načítanie dokladov {i}/{pocet}", String.Empty, String.Empty, i, True, False)
  End Sub

  ''' <summary>
  ''' Returns Nothing, meaning no criteria, unless a subclass overrides it.
  ''' </summary>
  Public Overridable Function GetCriteriaSuhrnnyVykazRiadok(riadok As tSuhrnnyVykazRiadok) As DevExpress.Data.Filtering.CriteriaOperator
    Return Nothing
  End Function
End Class

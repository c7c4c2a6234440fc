' Sets DemoRezim on stored sent and received e-invoices when any of their events points at one
' fixed test host. Konvertuj walks both tables in one unit of work and calls MaDemoUdalost on each
' record's Udalosti. It commits only if some record changed. Records that already have the flag
' are skipped, so running the rule again changes nothing.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

''' <summary>
''' Tieto konverzie v tejto verzii nie sú uvedené, alebo ich je mozné preskočiť
''' </summary>
Public Class KonverziaRocnaV3782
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
      Dim modified As Boolean

      Using Uow As New UnitOfWorkSelneRix(Me.oAplikaciaData)
        modified = False

        For Each rec As tEfakturaOdoslana In New XPCollectionSun(Of tEfakturaOdoslana)(Uow)
          If Not rec.DemoRezim AndAlso MaDemoUdalost(rec.Udalosti.Cast(Of tEfakturaUdalost)()) Then
            rec.WriteLog = False
            rec.DemoRezim = True
            modified = True
          End If
        Next

        For Each rec As tEfakturaPrijata In New XPCollectionSun(Of tEfakturaPrijata)(Uow)
          If Not rec.DemoRezim AndAlso MaDemoUdalost(rec.Udalosti.Cast(Of tEfakturaUdalost)()) Then
            rec.WriteLog = False
            rec.DemoRezim = True
            modified = True
          End If
        Next

        ' The commit is skipped when no record qualified, so a database with no matching events is
        ' left untouched.
        If modified Then
          Uow.CommitChanges()
        End If
      End Using

      Return True
    End Function

    ''' <summary>
    ''' Returns True at the first event whose FullURL parses as an absolute URI with exactly that
    ''' host, compared without regard to case. Relative or unparsable URLs, and an empty event list,
    ''' give False. For example, an event URL whose host is the test host written in upper case
    ''' still matches, while a URL on a subdomain of it does not.
    ''' </summary>
    Private Shared Function MaDemoUdalost(udalosti As IEnumerable(Of tEfakturaUdalost)) As Boolean
      For Each ud As tEfakturaUdalost In udalosti
        Dim uri As Uri = Nothing

        If Uri.TryCreate(ud.FullURL, UriKind.Absolute, uri) AndAlso
           String.Equals(uri.Host, "test-sapisk.datahosting.sk", StringComparison.OrdinalIgnoreCase) Then
          Return True
        End If
      Next

      Return False
    End Function
  End Class
End Class

End Namespace

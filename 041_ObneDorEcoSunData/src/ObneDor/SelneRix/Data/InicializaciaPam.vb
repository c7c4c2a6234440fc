' Seeds the data that the application's working data relies on. It ensures that a base planning
' calendar exists, clears the print-queue tables, and fills the health-status code list with fixed
' entries. Each routine works inside an XPO unit of work and commits its own changes.
' Health-status codes that already exist are left unchanged, so the seeding can run again without
' creating duplicates.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

  Partial Public Class InicializaciaPam


    ''' <summary>
    ''' Finds or creates the single base planning calendar, has it generate its work shifts, and
    ''' commits through the unit of work that the caller passes in.
    ''' </summary>
    Public Shared Sub KontrolaZaklPlanKalendara(ByVal lUow As UnitOfWorkSelneRix, Optional in_Zaciatok As Date = Nothing, Optional in_Koniec As Date = Nothing)
      Dim lZaklPlanKal As tPlanovacieKalendare

      ' Looks for the calendar flagged as base first. Only if none is flagged does it fall back to
      ' matching the fixed description text.
      lZaklPlanKal = lUow.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPlanovacieKalendare.Zakladny)), True))
      If lZaklPlanKal Is Nothing Then lZaklPlanKal = lUow.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPlanovacieKalendare.PopisKalendara)), "Základný plánovací kalendár"))
      If lZaklPlanKal Is Nothing Then
        ' A calendar created here is not marked as continuous operation and is flagged as the base
        ' calendar from the start.
        lZaklPlanKal = New tPlanovacieKalendare(lUow) With {.PopisKalendara = "Základný plánovací kalendár", .NepretrzitaPrevadzka = False, .Zakladny = True}
      Else
        ' pre istotu je potrebne aby to bol zakladny kalendar
        lZaklPlanKal.Zakladny = True
      End If

      If lZaklPlanKal Is Nothing Then Exit Sub

      ' ak su zmazane smeny, tak sa vygeneruju ak to je mozne
      ' startovacie hodnoty
      Dim Zaciatok, Koniec As Date
      If IsNothing(in_Zaciatok) Then Zaciatok = New Date(lUow.AplikaciaData.ROT.AppRok.Rok, 1, 1, 0, 0, 0) Else Zaciatok = in_Zaciatok
      If IsNothing(Koniec) Then Koniec = New Date(lUow.AplikaciaData.ROT.AppRok.Rok, 12, 31, 0, 0, 0) Else Koniec = in_Koniec

      ' An omitted optional Date parameter arrives as the default Date, which compares equal to
      ' Nothing. In that case the start falls back to the first day of the application year. For
      ' example, when AppRok.Rok is 2025 the start becomes 1 January 2025.
      If Zaciatok = Nothing Then Zaciatok = New Date(lUow.AplikaciaData.ROT.AppRok.Rok, 1, 1, 0, 0, 0)
      ' In the same way, a missing end falls back to the last day of the application year at
      ' midnight.
      If Koniec = Nothing Then Koniec = New Date(lUow.AplikaciaData.ROT.AppRok.Rok, 12, 31, 0, 0, 0)

      ' Dates before 1900 stop the routine before any shifts are generated or changes are
      ' committed.
      If Zaciatok.Year < 1900 OrElse Koniec.Year < 1900 Then Exit Sub

      lZaklPlanKal.GenerovaniePracovnychSmienKalendara()

      ' The commit also saves a new base calendar or a changed Zakladny flag together with the
      ' generated shifts.
      lUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Deletes every record of the three print-queue collections in one unit of work. The records
    ''' are deleted in this order: tTlacakPamPolozky first, then tTlacakPam, then tTlacak. All three
    ''' deletions are written by the single commit at the end.
    ''' </summary>
    Public Sub ZmazTlacakPam(ByVal lAplikaciaData As AplikaciaData)

      Using luow As New UnitOfWorkSelneRix(lAplikaciaData)
        Dim lPolozkyPam = New XPCollectionSun(Of tTlacakPamPolozky)(luow)
        luow.Delete(lPolozkyPam)

        Dim lTlacakPam = New XPCollectionSun(Of tTlacakPam)(luow)
        luow.Delete(lTlacakPam)

        Dim lTlacak = New XPCollectionSun(Of tTlacak)(luow)
        luow.Delete(lTlacak)
        luow.CommitChanges()
      End Using

    End Sub

    ''' <summary>
    ''' Adds each missing health-status code from 000, 001, 002, 003, 004 and 010, together with its
    ''' insurance-rate types and contribution flags.
    ''' </summary>
    Public Sub CiselnikZdravotnychStavov(ByVal lAplikaciaData As AplikaciaData)
      Dim lNovaPolozka As tCisZdravotnyStav = Nothing

      'na zaciatku sa musian vygenerovat polylozky
      Dim lPolozka As tCisZdravotnyStav
      ' The lookup is by code only, so an existing row keeps whatever texts and flags a user has
      ' given it.
      lPolozka = uow.FindObject(Of tCisZdravotnyStav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCisZdravotnyStav.ZdravotnyStavKod)), "000"))
      If IsNothing(lPolozka) Then
        lNovaPolozka = New tCisZdravotnyStav(uow) With {
            .ZdravotnyStavKod = "000",
            .ZdravotnyStav = "Dobrý",
            .Popis = "Dobrý zdravotný stav",
            .ZdravotneSadzby = enumSadzbyPoistneho.Základné,
            .SocialneSadzby = enumSadzbyPoistneho.Základné
        }
        NaplnPoistenieZdravotne(lNovaPolozka, True, True, True, True, True, True, True, True)
      End If

      lPolozka = Nothing
      lPolozka = uow.FindObject(Of tCisZdravotnyStav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCisZdravotnyStav.ZdravotnyStavKod)), "001"))
      If IsNothing(lPolozka) Then
        lNovaPolozka = New tCisZdravotnyStav(uow) With {
            .ZdravotnyStavKod = "001",
            .ZdravotnyStav = "Invalidný dôchodca 40 - 70 %",
            .Popis = "Poberateľ invalidného dôchodku s trvalým poškodením 40 - 70 %",
            .ZdravotneSadzby = enumSadzbyPoistneho.Znížené,
            .SocialneSadzby = enumSadzbyPoistneho.Základné
        }
        NaplnPoistenieZdravotne(lNovaPolozka, True, True, True, True, True, True, True, True)
      End If

      lPolozka = Nothing
      lPolozka = uow.FindObject(Of tCisZdravotnyStav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCisZdravotnyStav.ZdravotnyStavKod)), "002"))
      If IsNothing(lPolozka) Then
        lNovaPolozka = New tCisZdravotnyStav(uow) With {
            .ZdravotnyStavKod = "002",
            .ZdravotnyStav = "Invalidný dôchodca nad 70 %",
            .Popis = "Poberateľ invalidného dôchodku s trvalým poškodením nad 70 %",
            .ZdravotneSadzby = enumSadzbyPoistneho.Znížené,
            .SocialneSadzby = enumSadzbyPoistneho.Základné
        }
        ' For code 002, the fifth flag is False, so VNezamestnanosti is cleared while every other
        ' contribution stays on.
        NaplnPoistenieZdravotne(lNovaPolozka, True, True, True, True, False, True, True, True)
      End If

      lPolozka = Nothing
      lPolozka = uow.FindObject(Of tCisZdravotnyStav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCisZdravotnyStav.ZdravotnyStavKod)), "003"))
      If IsNothing(lPolozka) Then
        lNovaPolozka = New tCisZdravotnyStav(uow) With {
            .ZdravotnyStavKod = "003",
            .ZdravotnyStav = "Starobný dôchodca",
            .Popis = "Poberateľ starobného dôchodku",
            .ZdravotneSadzby = enumSadzbyPoistneho.Znížené,
            .SocialneSadzby = enumSadzbyPoistneho.Základné
        }
        ' For code 003, the fourth and fifth flags are False, so Invalidne and VNezamestnanosti
        ' are off.
        NaplnPoistenieZdravotne(lNovaPolozka, True, True, True, False, False, True, True, True)
      End If

      lPolozka = Nothing
      lPolozka = uow.FindObject(Of tCisZdravotnyStav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCisZdravotnyStav.ZdravotnyStavKod)), "004"))
      If IsNothing(lPolozka) Then
        lNovaPolozka = New tCisZdravotnyStav(uow) With {
            .ZdravotnyStavKod = "004",
            .ZdravotnyStav = "Predčasný starobný dôchodca",
            .Popis = "Poberateľ predčasného starobného dôchodku",
            .ZdravotneSadzby = enumSadzbyPoistneho.Znížené,
            .SocialneSadzby = enumSadzbyPoistneho.Základné
        }
        NaplnPoistenieZdravotne(lNovaPolozka, True, True, True, False, False, True, True, True)
      End If

      lPolozka = Nothing
      lPolozka = uow.FindObject(Of tCisZdravotnyStav)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCisZdravotnyStav.ZdravotnyStavKod)), "010"))
      If IsNothing(lPolozka) Then
        lNovaPolozka = New tCisZdravotnyStav(uow) With {
            .ZdravotnyStavKod = "010",
            .ZdravotnyStav = "ZPS - Zdravotné 1/2",
            .Popis = "ZPS - Zdravotné poistenie znížené",
            .ZdravotneSadzby = enumSadzbyPoistneho.Znížené,
            .SocialneSadzby = enumSadzbyPoistneho.Základné
        }
        NaplnPoistenieZdravotne(lNovaPolozka, True, True, True, True, True, True, True, True)
      End If

      If Not IsNothing(lNovaPolozka) Then lNovaPolozka.Save()
      uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Copies eight contribution flags onto the item. The order matters: the seventh argument sets
    ''' Garancne and the eighth sets RezervnyFond, even though the assignments below appear in the
    ''' opposite order.
    ''' </summary>
    Private Sub NaplnPoistenieZdravotne(ByRef lPolozka As tCisZdravotnyStav, ByVal lzdr As Boolean, ByVal lnem As Boolean, ByVal lst As Boolean, ByVal linv As Boolean, ByVal lpvn As Boolean, ByVal lur As Boolean, ByVal lga As Boolean, ByVal lrf As Boolean)
      lPolozka.Zdravotne = lzdr
      lPolozka.Nemocenske = lnem
      lPolozka.Starobne = lst
      lPolozka.Invalidne = linv
      lPolozka.VNezamestnanosti = lpvn
      lPolozka.Urazove = lur
      lPolozka.RezervnyFond = lrf
      lPolozka.Garancne = lga
    End Sub

  End Class

End Namespace

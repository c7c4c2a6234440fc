' Builds payroll deviation records from piece-work tickets for the application's current year and
' month. The constructor creates one unit of work, and the lookup is filled from it. On the
' generate click, tickets of type 0 in that month are summed per employment number. One deviation
' per employment is then created or updated for the chosen wage item. All changes are committed
' once after the loop.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class GenerujUkolOdchylky
  Private DefaultAdresar As String = String.Empty
  ''' <summary>
  ''' Shared by the lookup collection and the generation, so the selected wage item and the new
  ''' deviations belong to the same session.
  ''' </summary>
  Public ImpUow As UnitOfWorkEcoSun = Nothing

  Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    Me.InitializeComponent()
    ImpUow = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
    ' The lookup is bound only at run time, since filling it queries through ImpUow.
    If Not Systemove.IsDesignMode Then Call InitProperties()
  End Sub
  Private Sub InitProperties()
    ' Only wage items whose Kod is one of the five listed codes are offered.
    Dim Collection As New XPCollectionSun(Of tDefiniciaMzdovaPolozka)(ImpUow, CriteriaOperator.Parse(String.Format("{0} IN ('002', '20111', '2021', '2022', '3022')", "Kod")))
    SpolFun.BindXpoLookup(BLookUpEditXnoGenOdchylku, "CelyNazov", Collection, Nothing, {"CelyNazov"}, Nothing, 0)
  End Sub

  Private Sub BSimpleButtonKoniec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonKoniec.Click
    Me.Close()
  End Sub

  Private Sub BSimpleButtonGenerovať_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonGenerovať.Click
    Info.Cakaj(True, "Prebieha import odchýlok z minulého mesiaca!")
    Dim DatumOD As New Date(ExtensionsString.ToInteger(ImpUow.AplikaciaData.ROT.AppRok.Rok), ImpUow.AplikaciaData.ROT.Obdobie, 1)
    ' The upper bound is exclusive, and AddMonths moves Obdobie 12 into January of the next year.
    Dim DatumDO As Date = DatumOD.AddMonths(1)
    Dim UkoloveListky As New XPCollectionSun(Of tUkolovyListok)(ImpUow, CriteriaOperator.Parse(String.Format("{0}>=? And {1}<? And {2}=?", "Datum", "Datum", "Typ"), DatumOD, DatumDO, 0))
    If DataSpolFun.MaHodnotu(BLookUpEditXnoGenOdchylku.EditValue) Then
      If UkoloveListky.Count > 0 Then
        ' Tickets of 10.5 and 4.25 for employment 7 give one row: CisloPP 7, ciastka 14.75.
        Dim List = (From x In UkoloveListky Group x By x.CisloPracPomeru Into ukol = Group Select CisloPP = CisloPracPomeru, ciastka = ukol.Sum(Function(x) x.CenaHusler)).ToList()
        If List.Count > 0 Then
          Dim pPomer As tPamPracovnyPomer
          Dim PamOdchylky As tPamOdchylky
          Dim Odchylka As tDefiniciaMzdovaPolozka = CType(BLookUpEditXnoGenOdchylku.EditValue, tDefiniciaMzdovaPolozka)
          For i = 0 To List.Count - 1
            pPomer = ImpUow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", "Cislo"), List(i).CisloPP))
            ' Employment numbers with no matching employment record are skipped.
            If pPomer Is Nothing Then Continue For
            ' Including SposobZadania in the match means a rerun updates deviations that came from
            ' tickets. It leaves those entered another way untouched.
            PamOdchylky = ImpUow.FindObject(Of tPamOdchylky)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=? And {4}=?", "PracPomer", "Rok", "Mesiac", "Odchylka", "SposobZadania"),
                                                                                    pPomer.Oid, ExtensionsString.ToInteger(ImpUow.AplikaciaDataEcoSun.ROT.AppRok.Rok), ImpUow.AplikaciaDataEcoSun.ROT.Obdobie, Odchylka.Oid, enumSposobZadania.Ukolove_listy))
            If PamOdchylky Is Nothing Then
              PamOdchylky = New tPamOdchylky(ImpUow) With {.PracPomer = pPomer, .Odchylka = Odchylka, .SposobZadania = enumSposobZadania.Ukolove_listy,
                                                            .Rok = ExtensionsString.ToInteger(ImpUow.AplikaciaDataEcoSun.ROT.AppRok.Rok), .Mesiac = ImpUow.AplikaciaDataEcoSun.ROT.Obdobie, .GenerovanaProgramom = True}
            End If
            ' Overwrites rather than adds, and 0.125 rounds to 0.13.
            PamOdchylky.Hodnota1 = Math.Round(List(i).ciastka, 2, MidpointRounding.AwayFromZero)
          Next
          ImpUow.CommitChanges()
        End If
      Else
        Info.Cakaj(False, "Pracujem")
        Info.Vystraha("Tabuľka úkolových lístkov je prázdna!")
      End If
    Else
      Info.Cakaj(False, "Pracujem")
      Info.Vystraha("Pre generovanie je potrebné vybrať odchýlku!")
    End If
    ' Reached on every path, including after either warning.
    Info.Cakaj(False, "Pracujem")
    Info.Oznam("Generovanie odchýlok ukončené.")
    Me.Close()

  End Sub
End Class
End Namespace

' Prints a list of employment records filtered by a selection group and the current accounting
' month and year. On load, the month and year editors are filled from the application period and
' locked. Validator checks that both are nonzero. Tlac drives the print: it calls the base print,
' builds the main collection through PripravMainKolekciuPodlaTypu, sets the heading and
' description, then prepares the report. The collection's filter is chosen by the selected index
' of BRadioGroupES and is bound to the month built from the two editors.
Imports ObneDor.Fw.Base 
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering 
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
Public Class TlacakVyberES
   Inherits TlacakEcoSun
   ''' <summary>
   ''' Read once when the form is created; the load handler and Tlac both take the period from its
   ''' ROT.
   ''' </summary>
   Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

#Region "Konstruktor"
   Public Sub New()

      ' This call is required by the Windows Form Designer.
      InitializeComponent()


      ' Add any initialization after the InitializeComponent() call.
   End Sub

   Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
                  ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                  ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
      MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
      ' This call is required by the Windows Form Designer.
      InitializeComponent()
      ' Sets the print type on the base after the designer setup has run.
      MyBase.TypTlacenia = eTypTlaceniaTlacak.PamZamestnanci

      ' Add any initialization after the InitializeComponent() call.
      Me.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
   End Sub
#End Region

#Region "Methods Validator, PripravParametreReportu, PripravMainKolekciuPodlaTypu"
   Public Overrides Function Validator() As Boolean
      ' Month and year are required only when printing does not start from the panel; the panel
      ' path defers to the base check.
      If OdkialTlacim <> eGroupNastavenieTlace.gntPanel Then

         If CInt(BCalcEditMesiac.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu mesiac !")
            Return False
         End If
         If CInt(BCalcEditRok.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu rok !")
            Return False
         End If
         Return True
      Else
         Return MyBase.Validator
      End If
   End Function

   Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
      MyBase.PripravParametreReportu(odkial, lcotlacim)
      With oMemoryParametreRpt.otPrametreRPT
         ' The tree node name is only a fallback, so a heading already set by the base call is
         ' kept.
         If String.IsNullOrEmpty(.NadpisHlavny) Then
            .NadpisHlavny = oTlacakTree.NodeNazov
         End If
      End With
   End Sub

   Public Overrides Function PripravMainKolekciuPodlaTypu(ByVal odkial As Integer, ByVal lTypCollection As System.Type) As Boolean
      Dim KriteriumManualne As CriteriaOperator = Nothing
      Dim lSortProperty As SortProperty

      ' When the base preparation fails, the method returns True without building a collection.
      ' When month or year is zero, it exits with the base result, so MainCollection is left
      ' unchanged.
      PripravMainKolekciuPodlaTypu = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
      If PripravMainKolekciuPodlaTypu Then
         If CInt(BCalcEditMesiac.EditValue) = 0 OrElse CInt(BCalcEditRok.EditValue) = 0 Then Exit Function

         ' First day of the chosen month. Most cases select records that overlap that month:
         ' Koniec is null or on or after sdt, and Zaciatok is before the first of the next month.
         ' For example, month 3 and year 2024 give 1 Mar 2024 to 1 Apr 2024, so a record starting
         ' 15 Mar with no Koniec matches, while one ending 28 Feb does not.
         Dim sdt As Date = New DateTime(CInt(BCalcEditRok.EditValue), CInt(BCalcEditMesiac.EditValue), 1)

         lSortProperty = New SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)

         ' An index outside 0 to 8 leaves KriteriumManualne as Nothing.
         Select Case BRadioGroupES.SelectedIndex
            Case 0 'Pracovný pomer
               KriteriumManualne = CriteriaOperator.Parse("(Koniec IS NULL Or Koniec >= ?) And Zaciatok < ? And Parametre.DruhPracovnehoPomeru IN(10,20,30)", sdt, sdt.AddMonths(1))
            Case 1 'Materske dovolenky
               KriteriumManualne = CriteriaOperator.Parse($"{NameOf(PamPolozkaPP.MaterskaDovolenka)}=? And ({NameOf(PamPolozkaPP.Koniec)} IS NULL Or {NameOf(PamPolozkaPP.Koniec)}>=?) And {NameOf(PamPolozkaPP.Zaciatok)}<?", True, sdt, sdt.AddMonths(1))
            Case 2 'Rodicovske dovolenky
               KriteriumManualne = CriteriaOperator.Parse($"{NameOf(PamPolozkaPP.RodicovskaDovolenka)}=? And ({NameOf(PamPolozkaPP.Koniec)} IS NULL Or {NameOf(PamPolozkaPP.Koniec)}>=?) And {NameOf(PamPolozkaPP.Zaciatok)}<?", True, sdt, sdt.AddMonths(1))
            Case 3 'VP+DPC
               KriteriumManualne = CriteriaOperator.Parse("Parametre.DruhPracovnehoPomeru IN(50,60) And (Koniec IS NULL Or Koniec >= ?) And Zaciatok < ?", sdt, sdt.AddMonths(1))
            Case 4 'DPP
               KriteriumManualne = CriteriaOperator.Parse("Parametre.DruhPracovnehoPomeru = 40 And (Koniec IS NULL Or Koniec >= ?) And Zaciatok < ?", sdt, sdt.AddMonths(1))
            Case 5 'Funkcie
               KriteriumManualne = CriteriaOperator.Parse($"{NameOf(PamPolozkaPP.VykonFunkcie)}=? And ({NameOf(PamPolozkaPP.Koniec)} IS NULL Or {NameOf(PamPolozkaPP.Koniec)}>=?) And {NameOf(PamPolozkaPP.Zaciatok)}<?", True, sdt, sdt.AddMonths(1))
            Case 6 'Odnatia 
               KriteriumManualne = CriteriaOperator.Parse($"{NameOf(PamPolozkaPP.OdnatieSlobody)}=? And ({NameOf(PamPolozkaPP.Koniec)} IS NULL Or {NameOf(PamPolozkaPP.Koniec)}>=?) And {NameOf(PamPolozkaPP.Zaciatok)}<?", True, sdt, sdt.AddMonths(1))
            Case 7 'Dok. a mandatárske zmluvy
               KriteriumManualne = CriteriaOperator.Parse($"({NameOf(PamPolozkaPP.Koniec)} IS NULL Or {NameOf(PamPolozkaPP.Koniec)}>=?) And {NameOf(PamPolozkaPP.Zaciatok)}<? And {NameOf(PamPolozkaPP.DruhZamestnania)}.{NameOf(DatDruhZamestnania.DruhZamestnania)} IN('015','026')", sdt, sdt.AddMonths(1))
            Case 8
               ' Unlike the other cases, this one selects records whose Koniec lies before the
               ' month starts, while still requiring Zaciatok before the next month.
               KriteriumManualne = CriteriaOperator.Parse("(Koniec IS NOT NULL And Koniec < ?) And Zaciatok < ?", sdt, sdt.AddMonths(1))
         End Select

         MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, KriteriumManualne, lSortProperty)

      Else
         Return True

      End If
   End Function
#End Region

   Private Sub TlacakVyberES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      If oTlacakParametreEcoSun.Panel Is Nothing Then 'pre bOznacacTlac
      End If

      ' The editors are filled from the application period and disabled, so the user cannot pick
      ' another month or year on this form.
      BCalcEditMesiac.EditValue = AplikaciaData.ROT.Obdobie
      BCalcEditMesiac.Enabled = False
      BCalcEditRok.EditValue = AplikaciaData.ROT.AppRok.Rok
      BCalcEditRok.Enabled = False
   End Sub


   Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
      If MyBase.Tlac(odkial, cotlacim) Then
         ' The collection of tPamPracovnyPomer records is built before the headings are set.
         PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracovnyPomer))

         Dim Nadpis As String = String.Empty
         Dim i As Integer = 0
         i = BRadioGroupES.SelectedIndex
         ' The heading follows the selected radio item's description and falls back to the tree
         ' node name when that description is empty.
         Nadpis = BRadioGroupES.Properties.Items(i).Description

         If String.IsNullOrEmpty(Nadpis) Then
            parentTlacakParam.objtParametreReport.NadpisHlavny = oTlacakTree.NodeNazov
         Else
            parentTlacakParam.objtParametreReport.NadpisHlavny = $"Zoznam zamestnancov - {Nadpis}"
         End If

         parentTlacakParam.objtParametreReport.Popis = $"Účtovné obdobie {AplikaciaData.ROT.Obdobie.ToString()} / {AplikaciaData.ROT.AppRok.Rok}"

         MyBase.PripravReport("RPT_ZamestnanciPodlaES", oTlacakTree.NodeNazov)

      End If
      ' True is returned even when the base print call returns False.
      Return True

   End Function

End Class
End Namespace

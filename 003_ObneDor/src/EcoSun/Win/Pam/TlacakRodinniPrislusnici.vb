' Prints family-member and tax-bonus lists for one month and year, which the Load handler fixes to
' the current accounting period. Tlac checks the base class, then picks an entity type and calls
' PripravMainKolekciuPodlaTypu, which builds the filtered XPO MainCollection and counts matching
' rows into lPocetDB. PripravReport then runs the chosen stored procedure. PripravParametreReportu
' hands that count to the report as Parameter1, so the collection must be prepared first.
Imports System.Data.SqlClient
Imports Fw = ObneDor.Fw
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports eco = ObneDor.EcoSun
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class TlacakRodinniPrislusnici
  Inherits TlacakEcoSun

  ''' <summary>
  ''' Filled only by PripravMainKolekciuPodlaTypu; it stays 0 if no collection has been prepared.
  ''' </summary>
  Private lPocetDB As Integer = 0

  Private NoMainCollection As Boolean = False

  ''' <summary>
  ''' Read once when the form is constructed; the Load handler takes the month and year from it.
  ''' </summary>
  Private AplikaciaData As AplikaciaData = oAplikaciaWin.AplikaciaData

  Public Sub New()
    InitializeComponent()
  End Sub

  'Nove pre windows
  Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
    MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
    'Pridane
    InitializeComponent()
    Me.TypTlacenia = eTypTlaceniaTlacak.SpolocneParametre
    Me.Uow = New eco.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

    ' ObdobieRokMesiac is compared as a year-and-month number, so 202206 hides the variant option
    ' and 202207 or later shows it.
    If oAplikaciaWin.AplikaciaData.ROT.ObdobieRokMesiac < 202207 Then
      lciVariantyDB.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    Else
      lciVariantyDB.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End If


  End Sub

  Public Overrides Function Validator() As Boolean
    ' Printing started from the buttons skips the month and year checks and uses the base
    ' validation.
    If Me.OdkialTlacim = eGroupNastavenieTlace.Tlacidla Then
      ' Atrahovane kvoli tlacidla ostatne sestavy home cize SP cize tlacene priamo z navigacie
      Return MyBase.Validator()
    End If

    ' CDec turns an empty editor value into 0, so a blank month is rejected here like a zero.
    If CDec(Me.BCalcEditMesiac.EditValue) = 0 Then
      Info.Vystraha("Zadajte hodnotu mesiac !")
      Return False
    End If

    If CDec(Me.BCalcEditRok.EditValue) = 0 Then
      Info.Vystraha("Zadajte hodnotu rok !")
      Return False
    End If

    Return True
  End Function 'Validator

  Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
    MyBase.PripravParametreReportu(odkial, lcotlacim)

    ' Must run after PripravMainKolekciuPodlaTypu, or the report receives "0".
    oMemoryParametreRpt.otPrametreRPT.Parameter1 = Me.lPocetDB.ToString

  End Sub

  Public Overrides Function PripravMainKolekciuPodlaTypu(ByVal odkial As Integer, ByVal lTypCollection As Type) As Boolean
    Dim lPodmienkaImportDB As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Dim lajeOK As Boolean = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)

    ' Gives the last day of the chosen month: year 2024, month 2 gives 1 March, minus one day is
    ' 29 February. A month of 0 would make the DateTime constructor throw, so this relies on
    ' Validator having run.
    Dim do1809 As DateTime = New DateTime(CInt(Me.BCalcEditRok.EditValue), CInt(Me.BCalcEditMesiac.EditValue), 1).AddMonths(1)
    do1809 = do1809.AddDays(-1)

    If lajeOK Then
      ' Only tree index 8 gets a filtered collection; every other index gets an unfiltered one.
      If Me.oTlacakTree.Index = 8 Then
        If CBool(Me.BCheckEditVypisDanovehoBonusu.EditValue) OrElse Me.BCheckEditVariantyDB.Checked Then
          ' Matches rows with a nonzero DanovyBonus for exactly the chosen month and year, sorted
          ' by the employee's surname through PracPomer.
          Dim lPodmienka As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("DanovyBonus <> ? And Mesiac = ? And Rok = ?", 0, CDec(Me.BCalcEditMesiac.EditValue), CDec(Me.BCalcEditRok.EditValue))
          lPodmienkaImportDB = lPodmienka
          Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, lTypCollection, lPodmienka, {New DevExpress.Xpo.SortProperty("PracPomer.Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        Else
          Dim lPodmienka As CriteriaOperator = Nothing
          If CBool(Me.BCheckEditDanovyBonus.EditValue) = True Then
            ' And binds tighter than Or here, so a row matches when it has the flag, BonusOd on or
            ' before the first of the month and no BonusDo, or when its BonusDo is on or after the
            ' month's last day.
            lPodmienka = DevExpress.Data.Filtering.CriteriaOperator.Parse("DanovyBonus = ? And (BonusOd <= ? And Isnull(BonusDo)) Or BonusDo >= ?", CBool(True), New DateTime(CInt(Me.BCalcEditRok.EditValue), CInt(Me.BCalcEditMesiac.EditValue), 1), do1809)

            ' Also requires PamKmen.AktivnyPPpreML to be nonzero.
            Dim lPocetPP As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}<>?", "PamKmen", "AktivnyPPpreML"), 0)
            lPodmienka = DevExpress.Data.Filtering.GroupOperator.Combine(GroupOperatorType.And, lPodmienka, lPocetPP)
            lPodmienkaImportDB = lPodmienka
          Else
            ' The list is unfiltered, but the count below still includes only rows with
            ' DanovyBonus set.
            lPodmienka = Nothing
            lPodmienkaImportDB = DevExpress.Data.Filtering.CriteriaOperator.Parse("DanovyBonus = ?", True)
          End If

          Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, lTypCollection, lPodmienka, {New DevExpress.Xpo.SortProperty("Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        End If
      Else
        ' lPodmienkaImportDB stays Nothing here, so the count covers every row of the counted
        ' type.
        Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, lTypCollection, Nothing, {Nothing})
      End If

      ' The counted type is fixed by the checkboxes, not by lTypCollection.
      If CBool(Me.BCheckEditVypisDanovehoBonusu.EditValue) OrElse Me.BCheckEditVariantyDB.Checked Then
        Me.lPocetDB = CInt(Me.Uow.Evaluate(GetType(eco.Data.tPamMzdyVypocet), DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), lPodmienkaImportDB))
      Else
        Me.lPocetDB = CInt(Me.Uow.Evaluate(GetType(eco.Data.tPamRodina), DevExpress.Data.Filtering.CriteriaOperator.Parse("Count()"), lPodmienkaImportDB))
      End If
    Else
      ' A false result from the base is returned as True.
      lajeOK = True
    End If

    Return lajeOK
  End Function

  Private Sub TlacakVykazySP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    If Me.oTlacakParametreEcoSun.Panel Is Nothing Then
    End If

    ' Month and year are locked to the current period, so Validator's zero checks only catch an
    ' empty period.
    Me.BCalcEditMesiac.EditValue = AplikaciaData.ROT.Obdobie
    Me.BCalcEditMesiac.Enabled = False
    Me.BCalcEditRok.EditValue = AplikaciaData.ROT.AppRok.Rok
    Me.BCalcEditRok.Enabled = False

  End Sub

  Public Overloads Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

    ' When the base Tlac returns False, nothing more is printed and True is still returned.
    If MyBase.Tlac(odkial, cotlacim) = False Then
      Return True
    End If

    Me.NoMainCollection = True

    'Pridane 20201127 kvoli prvemu tlacenie
    Dim ParentIndex As Integer = oTlacakTree.ParentIndex
    ' Report selection applies only under the RodinniPrislusnici parent node.
    If ParentIndex = eTlacakTree.RodinniPrislusnici Then

      Dim sProcedura As String
      Dim sNazovHlavny As String


      ' The variant option takes precedence over the tax-bonus listing checkbox.
      If Me.BCheckEditVariantyDB.Checked Then
        'oddelit PripravMainKolekciuPodlaTypu
        PripravMainKolekciuPodlaTypu(odkial, GetType(eco.Data.tPamMzdyVypocet))
        Me.parentTlacakParam.objtParametreReport.Popis = "vyplatený daňový bonus v účtovnom období : " & Me.BCalcEditMesiac.EditValue & " / " & Me.BCalcEditRok.EditValue
        Me.parentTlacakParam.objtParametreReport.NadpisHlavny = "Daňový bonus"
        sProcedura = "RPT_RodinniPrislusnici5"
        sNazovHlavny = "Zoznam zamestnancov s vyplateným daňovým bonusom"
        Me.PripravReport(sProcedura, sNazovHlavny, Nothing, Nothing, Nothing, Nothing, False)

      Else
        If CBool(Me.BCheckEditVypisDanovehoBonusu.EditValue) Then
          'oddelit PripravMainKolekciuPodlaTypu
          PripravMainKolekciuPodlaTypu(odkial, GetType(eco.Data.tPamMzdyVypocet))
          Me.parentTlacakParam.objtParametreReport.Popis = "vyplatený daňový bonus v účtovnom období : " & Me.BCalcEditMesiac.EditValue & " / " & Me.BCalcEditRok.EditValue
          Me.parentTlacakParam.objtParametreReport.NadpisHlavny = "Rodinní príslušníci"

          ' Periods after 202206 use procedure 4; 202206 and earlier use procedure 3.
          Select Case DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac
            Case > 202206
              sProcedura = "RPT_RodinniPrislusnici4"
              sNazovHlavny = "Zoznam zamestnancov s vyplateným daňovým bonusom"
              Me.PripravReport(sProcedura, sNazovHlavny, Nothing, Nothing, Nothing, Nothing, False)
            Case Else

              sProcedura = "RPT_RodinniPrislusnici3"
              sNazovHlavny = "Zoznam zamestnancov s vyplateným daňovým bonusom"
              Me.PripravReport(sProcedura, sNazovHlavny, Nothing, Nothing, Nothing, Nothing, False)
          End Select

        Else 'zoznam rodinnych prislusnikov
          ' The plain family-member list is counted from tPamRodina.
          PripravMainKolekciuPodlaTypu(odkial, GetType(eco.Data.tPamRodina))
          Me.parentTlacakParam.objtParametreReport.NadpisHlavny = "Rodinní príslušníci"
          Me.parentTlacakParam.objtParametreReport.Popis = "Účtovné obdobie : " & Me.BCalcEditMesiac.EditValue & " / " & Me.BCalcEditRok.EditValue
          sProcedura = "RPT_RodinniPrislusnici2"
          sNazovHlavny = "Zoznam rodinných príslušníkov"

          Me.PripravReport(sProcedura, sNazovHlavny, Nothing, Nothing, Nothing, Nothing, False)
        End If
      End If

    End If

    Return True

  End Function

End Class
End Namespace

' Computes payroll helper totals for the selected period and stores them in class fields. It
' combines sums over loaded records, payroll calculation items and stored monthly overviews, and
' the month argument only bounds the last two totals.
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Win.Pu
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakSelneRix


#Region "POMOCNE HODNOTY 2019"
        Private Sub VypocitajPomocneHodnoty2019(in_Mesiac As Integer)
            ' Only rows of dcx_pmv that match the application's current year and period feed the
            ' bonus and premium totals.
            With (From xPV In dcx_pmv.Where(Function(a) (a.Rok = CInt(Uow.AplikaciaData.ROT.AppRok.Rok) AndAlso a.Mesiac = Uow.AplikaciaData.ROT.Obdobie))
                      Select xPV.Rok, xPV.Mesiac, xPV.PracPomer, xPV.VymeriavaciZakladDane, xPV.Dan, xPV.RocneZuctovanieDane, xPV.DanovyBonus, xPV.DanovyBonusRZD, xPV.M3_964, xPV.ZamestnaneckaPremia).ToList
                ' Both the monthly tax bonus and the bonus from annual tax settlement count toward
                ' one total.
                lDanovyBonusSpolu = .Sum(Function(a) a.DanovyBonus) + .Sum(Function(a) a.DanovyBonusRZD)
                ' The premium and the interest overpayment below are negated, so a summed value of
                ' 50 becomes -50.
                lZamestnaneckaPremia = .Sum(Function(a) a.ZamestnaneckaPremia) * -1
            End With

            ' Items are matched only by period and item code "M2_966", with no year filter.
            lPreplatokNaUrokoch = New XPQuery(Of tPamMzdyVypocetPolozky)(Uow).Where(Function(a) (
                                                                                     a.Mesiac = Uow.AplikaciaDataSelneRix.ROT.Obdobie _
                                                                                     And a.MzdovaPolozka.Kod = "M2_966")).Sum(Function(x) x.Ciastka) * -1

            ' Sums the monthly overview records of all earlier months, so with in_Mesiac = 4,
            ' months 1 to 3 count.
            lPreplatokNaDanovomBonuse = CDec(Uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "PreplatokNaDanBonuse")), _
                        CriteriaOperator.Parse(String.Format("{0} < ?", "Mesiac"), in_Mesiac)))

            lPreplatokNaZamPremii = CDec(Uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("Sum({0})", "PreplatokNaZamPremii")), _
                        CriteriaOperator.Parse(String.Format("{0} < ?", "Mesiac"), in_Mesiac)))
        End Sub
#End Region

End Class
End Namespace

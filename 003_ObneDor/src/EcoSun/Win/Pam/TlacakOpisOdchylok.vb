' Prints a monthly listing of either deviations (tPamOdchylky) or absences (tPamNepritomnost) for
' one month and year, grouped per employee or per kind and sorted by the chosen order. The
' constructor binds the three enum combos and sets their defaults, PoShowGroup binds the
' deviation-code lookup once, and Load fills the period from application data and locks it. Tlac
' runs the base print step, then PripravMainKolekciuPodlaTypu builds MainCollection for the type
' picked by the deviation/absence combo, and then a named report layout is prepared.
' PripravParametreReportu sets the titles from the same combo values, which every step reads as
' integers.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win


Imports ObneDor.Fw.Utils
Imports System
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Pam
Public Class TlacakOpisOdchylok
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Application data taken from the global oAplikaciaWin when the form is created; Load reads
    ''' the current period from it.
    ''' </summary>
    Private AplikaciaData As AplikaciaData = DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each SetParams call ties a combo to its enum type before its default is assigned, so the
    ''' defaults are per employee, sorted by number, deviations.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        BEnumGridLookUpEditOpisPodla.SetParams(Nothing, Nothing, GetType(enumOpisPodla), False)
        Me.BEnumGridLookUpEditOpisPodla.EditValue = enumOpisPodla.Podľa_zamestnanca
        BEnumGridLookUpEditTriedenie.SetParams(Nothing, Nothing, GetType(enumTriedenieCisloZamestnanec), False)
        Me.BEnumGridLookUpEditTriedenie.EditValue = enumTriedenieCisloZamestnanec.Čísla_PP
        BEnumGridLookUpEditOdchNepr.SetParams(Nothing, Nothing, GetType(enumOdchylkaNepritomnost), False)
        Me.BEnumGridLookUpEditOdchNepr.EditValue = enumOdchylkaNepritomnost.Odchýlky
        Me.TypTlacenia = eTypTlaceniaTlacak.Report
        Me.Uow = New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData)
    End Sub

    ''' <summary>
    ''' When OdkialTlacim is 0 only the base check applies; otherwise month and year must be
    ''' non-zero, and an empty EditValue also fails because CDec(Nothing) is 0.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Me.OdkialTlacim = 0 Then
            Return MyBase.Validator()
        End If
        If CDec(Me.BCalcEditMesiac.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu mesiac !")
            Return False
        End If
        If CDec(Me.BCalcEditRok.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu rok !")
            Return False
        End If
        Return True
    End Function

    Public Overrides Function PripravMainKolekciuPodlaTypu(ByVal odkial As Integer, ByVal lTypCollection As System.Type) As Boolean
        Dim Sort As New SortingCollection
        Dim Filtre As CriteriaOperator = Nothing

        ' The HS number is always the first sort key; every key added below only orders rows
        ' within it.
        Sort.Add(New SortProperty("PracPomer.Parametre.HS.Cislo", 0))
        Dim BolVer As Boolean = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
        If BolVer Then
            ' If month or year is zero, MainCollection is left as the base call built it and True
            ' is still returned.
            If (CDec(Me.BCalcEditMesiac.EditValue) <> 0) AndAlso (CDec(Me.BCalcEditRok.EditValue) <> 0) Then
                If CInt(BEnumGridLookUpEditOdchNepr.EditValue) = 0 Then
                    ' In deviation mode a selected deviation code narrows the rows to that code;
                    ' with no code, every deviation of the month is listed.
                    If DataSpolFun.MaHodnotu(Me.BLookUpKodOdchylky.EditValue) Then
                        Filtre = CriteriaOperator.Parse("Mesiac=? And Rok=? And Odchylka=?", Me.BCalcEditMesiac.EditValue, Me.BCalcEditRok.EditValue, Me.BLookUpKodOdchylky.EditValue)
                    Else
                        Filtre = CriteriaOperator.Parse("Mesiac=? And Rok=?", Me.BCalcEditMesiac.EditValue, Me.BCalcEditRok.EditValue)
                    End If
                Else

                    ' Absences span periods, so a row is kept when it overlaps the month: for
                    ' month 3 it must start before the first day of month 4 and end on or after
                    ' the first day of month 3, or have no end. For month 12, AddMonths rolls over
                    ' to January of the next year.
                    Filtre = CriteriaOperator.Parse("ObdobieOd < ? And (ObdobieDo >= ? Or Isnull(ObdobieDo))", New DateTime(CInt(Me.BCalcEditRok.EditValue), CInt(Me.BCalcEditMesiac.EditValue), 1).AddMonths(1), New DateTime(CInt(Me.BCalcEditRok.EditValue), CInt(Me.BCalcEditMesiac.EditValue), 1))
                End If
                If DataSpolFun.MaHodnotu(Me.BEnumGridLookUpEditTriedenie.EditValue) Then
                    ' A value of 1 sorts by employment number alone; any other value sorts by name
                    ' and then number, keeping equal names in a stable order.
                    If CInt(BEnumGridLookUpEditTriedenie.EditValue) = 1 Then
                        Sort.Add(New SortProperty("PracPomer.Cislo", 0))
                    Else
                        Sort.Add(New SortProperty("PracPomer.Zamestnanec.PriezviskoMenoTitul", 0))
                        Sort.Add(New SortProperty("PracPomer.Cislo", 0))
                    End If
                    ' Absence rows get their start date as the last key, so one person's absences
                    ' print in time order.
                    If CInt(BEnumGridLookUpEditOdchNepr.EditValue) = 1 Then
                        Sort.Add(New SortProperty("ObdobieOd", 0))
                    End If
                Else
                    ' With no sort choice, rows fall back to employment number after HS.
                    Sort.Add(New SortProperty("PracPomer.Cislo", 0))
                End If
                ' The collection uses the form's current Uow, which PoShowGroup may already have
                ' replaced.
                MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, Filtre)
                MainCollection.Sorting.Add(Sort)
                Return True
            End If
        End If
        ' Returns True even when the base preparation failed, so callers cannot tell the two cases
        ' apart.
        Return True
    End Function


    Private Sub TlacakVykazySP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.oTlacakParametreEcoSun.Panel Is Nothing Then
        End If
        ' The period comes from the application's current settings, and both editors are disabled
        ' so the printout always covers that period.
        BCalcEditMesiac.EditValue = AplikaciaData.ROT.Obdobie
        BCalcEditMesiac.Enabled = False
        BCalcEditRok.EditValue = AplikaciaData.ROT.AppRok.Rok
        BCalcEditRok.Enabled = False
    End Sub

    ''' <summary>
    ''' The Boolean from PripravMainKolekciuPodlaTypu is ignored here, and the method returns True
    ''' on every path, including an invalid layout choice.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        If MyBase.Tlac(odkial, cotlacim) Then
            ' Deviations have four layouts, one for each grouping and sort pair; absences grouped
            ' by kind have a single layout whatever the sort order.
            If CInt(BEnumGridLookUpEditOdchNepr.EditValue) = 0 Then
                PripravMainKolekciuPodlaTypu(odkial, GetType(tPamOdchylky))
                Select Case CType(BEnumGridLookUpEditOpisPodla.EditValue, enumOpisPodla)
                    Case enumOpisPodla.Podľa_zamestnanca
                        If CInt(BEnumGridLookUpEditTriedenie.EditValue) = 1 Then
                            PripravReport("RPT_OpisOdchylokCisZamestnanec", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            PripravReport("RPT_OpisOdchylokZamestnanec", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End If
                    Case enumOpisPodla.Podľa_druhu
                        If CInt(BEnumGridLookUpEditTriedenie.EditValue) = 1 Then
                            PripravReport("RPT_OpisOdchylokDruhCislo", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            PripravReport("RPT_OpisOdchylokDruh", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End If
                    Case Else
                        Info.Vystraha("Chyba výberu zostavy!")
                End Select
            Else
                PripravMainKolekciuPodlaTypu(odkial, GetType(tPamNepritomnost))
                Select Case CType(BEnumGridLookUpEditOpisPodla.EditValue, enumOpisPodla)
                    Case enumOpisPodla.Podľa_zamestnanca
                        If CInt(BEnumGridLookUpEditTriedenie.EditValue) = 1 Then
                            PripravReport("RPT_OpisNepritomnostCisZamestnanec", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            PripravReport("RPT_OpisNepritomnostZamestnanec", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End If
                    Case enumOpisPodla.Podľa_druhu
                        PripravReport("RPT_OpisNepritomnostDruh", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case Else
                        Info.Vystraha("Chyba výberu zostavy!")
                End Select

            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' NadpisHlavny is first set from the tree title, but both branches overwrite it with a fixed
    ''' heading.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = oTlacakTree.OknoNadpis
        If CInt(BEnumGridLookUpEditOdchNepr.EditValue) = 0 Then
            oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Opis odchýlok"
            If CInt(BEnumGridLookUpEditOpisPodla.EditValue) = 0 Then
                ' For example, month 3 and year 2024 give "... obdobie 3 / 2024", using the locked
                ' editor values.
                oMemoryParametreRpt.otPrametreRPT.Popis = String.Format("Opis odchýlok po zamestnancoch za účtovné obdobie {0} / {1}", Me.BCalcEditMesiac.EditValue, Me.BCalcEditRok.EditValue)
            Else
                oMemoryParametreRpt.otPrametreRPT.Popis = String.Format("Opis odchýlok po druhoch odchýlok za účtovné obdobie {0} / {1}", Me.BCalcEditMesiac.EditValue, Me.BCalcEditRok.EditValue)
            End If
        Else
            oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Opis neprítomnosti"
            If CInt(BEnumGridLookUpEditOpisPodla.EditValue) = 0 Then
                oMemoryParametreRpt.otPrametreRPT.Popis = String.Format("Opis neprítomnosti po zamestnancoch za účtovné obdobie {0} / {1}", Me.BCalcEditMesiac.EditValue, Me.BCalcEditRok.EditValue)
            Else
                oMemoryParametreRpt.otPrametreRPT.Popis = String.Format("Opis neprítomnosti po druhoch odchýlok za účtovné obdobie {0} / {1}", Me.BCalcEditMesiac.EditValue, Me.BCalcEditRok.EditValue)
            End If
        End If
        ' The HS-page checkbox state is passed to the report as its text form in Parameter1.
        oMemoryParametreRpt.otPrametreRPT.Parameter1 = Me.BCheckEditHSStranka.EditValue.ToString()
    End Sub

    ''' <summary>
    ''' The UzInitializoval guard runs this body only until initialisation is recorded, so the unit
    ''' of work and the lookup binding are not rebuilt on later shows.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        If Not UzInitializoval Then
            MyBase.PoShowGroup()
            ' The new unit of work replaces the one from the constructor, and the lookup below and
            ' later collections share it.
            Me.Uow = New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData)
            ' Only wage-item definitions with Viditelnost 20 are offered; the lookup stores Kod,
            ' which is the value the Odchylka filter compares against.
            Dim lserv As New XPServerCollectionSourceSun(Me.Uow, GetType(tDefiniciaMzdovaPolozka), CriteriaOperator.Parse("Viditelnost=?", CInt(20)), False)
            SpolFun.BindXpoLookup(BLookUpKodOdchylky, "CelyNazov", lserv, "Kod", New String() {"Kod", "Nazov"}, Nothing, 0)
        End If
    End Sub

    ''' <summary>
    ''' The deviation-code field is visible only in deviation mode when the grouping value is
    ''' non-zero; every other case, including empty values, hides it.
    ''' </summary>
    Private Sub BEnumGridLookUpEditOpisPodla_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BEnumGridLookUpEditOpisPodla.EditValueChanged
        If DataSpolFun.MaHodnotu(BEnumGridLookUpEditOdchNepr.EditValue) Then
            If CInt(BEnumGridLookUpEditOdchNepr.EditValue) = 0 Then
                If DataSpolFun.MaHodnotu(BEnumGridLookUpEditOpisPodla.EditValue) Then
                    If CInt(BEnumGridLookUpEditOpisPodla.EditValue) = 0 Then
                        lcDruhOdchylky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Else
                        lcDruhOdchylky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If
                Else
                    lcDruhOdchylky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If
                ' Set only in deviation mode, whatever the field's visibility.
                BLookUpKodOdchylky.VypniTriBodkyTlacitka = True
            Else
                lcDruhOdchylky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Else
            lcDruhOdchylky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
End Class
End Namespace

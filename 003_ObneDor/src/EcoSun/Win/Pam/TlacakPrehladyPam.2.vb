' Sets up a report print form whose month and year are fixed to the application's current period,
' and shows or hides layout items by the tree item's ParentIndex. The parameterized constructor
' prepares the sorting editor and the unit of work. Load then reads the period, adjusts
' visibility, stores Mesiac, Rok and ObdobieRokMesiac, and binds the form's controls. Validator
' checks month and year unless OdkialTlacim is Je_Nezadane_Nic.
Imports System.Windows.Forms
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraSpreadsheet
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrehladyPam
    Inherits TlacakEcoSun

    Public lInitPAM As New InicializaciaPam
    Dim AdresarDialog As New FolderBrowserDialog
    Dim DictZamestnanec As New Dictionary(Of Guid, String)
    ''' <summary>
    ''' Set from oAplikaciaWin when the instance is created, before the constructor body runs; Load
    ''' reads the period through it.
    ''' </summary>
    Private AplikaciaData As Fw.Data.AplikaciaData = oAplikaciaWin.AplikaciaData


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        BImageComboBoxEditTriedenie.SetParams(Nothing, Nothing, GetType(enumTriedeniePriemery), False)
        ' The sorting editor lists enumTriedeniePriemery values and starts on the member whose
        ' value is 2.
        BImageComboBoxEditTriedenie.EditValue = CType(2, enumTriedeniePriemery)
        TypTlacenia = Win.eTypTlaceniaTlacak.Tlacak
        ' Load reads Mesiac, Rok and ObdobieRokMesiac through this unit of work, so it has to
        ' exist before the form loads.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        ' Load hides this item again and then re-shows it in its case for this index, so both
        ' places keep it visible.
        If MyBase.oTlacakTree.ParentIndex = 52 Then lciCielovyPriecinok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub

    Public Overrides Function Validator() As Boolean

        ' With Je_Nezadane_Nic the base class decides. Otherwise month and year must both be
        ' nonzero. Month is checked first, so at most one warning is shown.
        If OdkialTlacim = eGroupNastavenieTlace.Je_Nezadane_Nic Then
            Return MyBase.Validator()
        End If

        ' CInt of an empty EditValue gives 0, so a blank editor also fails here.
        If CInt(BCalcEditMesiac.EditValue) = 0 Then
            ObneDor.Fw.Win.Info.Vystraha("Zadajte hodnotu mesiac !")
            Return False
        ElseIf CInt(BCalcEditRok.EditValue) = 0 Then
            ObneDor.Fw.Win.Info.Vystraha("Zadajte hodnotu rok !")
            Return False
        End If

        Return True

    End Function


    Private Sub TlacakVykazySP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If oTlacakParametreEcoSun.Panel Is Nothing Then

        End If

        ' Month and year are copied from the current period and locked, so Validator always checks
        ' these values rather than user input.
        BCalcEditMesiac.EditValue = AplikaciaData.ROT.Obdobie
        BCalcEditMesiac.Enabled = False
        BCalcEditRok.EditValue = CInt(AplikaciaData.ROT.AppRok.Rok)
        BCalcEditRok.Enabled = False

        ' Optional items are hidden first. The Select below re-shows only what the matching case
        ' needs, and an index with no case keeps them hidden.
        lciCielovyPriecinok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        lciOpatrenieVlady.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        lciAktualnyMesiac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        lcgKurzarbeit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never


        Select Case MyBase.oTlacakTree.ParentIndex

            Case 52 ' EPP II
                lcgPrvaPomoc.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciCielovyPriecinok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case 53 ' Zamestnanci
                lcgPrvaPomoc.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciCielovyPriecinok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case 54 ' Kurzarbeit
                lcgPrvaPomoc.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lcgKurzarbeit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciCielovyPriecinok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Case 2530 'Prva pomoc
                lciTriedenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciOpatrenieVlady.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                blcgPomocPlus.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case 2540, 2542 'Prva pomoc lebo nie s vyplenymi 
                blcgPomocPlus.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciAktualnyMesiac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        End Select

        Mesiac = Uow.AplikaciaData.ROT.Obdobie
        Rok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger
        ' The year and the zero-padded month are concatenated. For example, year 2020 and month 9
        ' give 202009, which is below 202010, so the item below is hidden and its check box
        ' cleared.
        ObdobieRokMesiac = Uow.AplikaciaData.ROT.AppRok.Rok & Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c)
        If ObdobieRokMesiac < 202010 Then
            'nech je to aj do v menu , ak ano tak sa pobuje hlasenie 522 az od Oktobra
            lciPrvaPomocPlus.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BCheckEditPrvaPomocPlus.Checked = False
        End If
        ' Runs last, after the period values and layout visibility have been set.
        BindovaniePrvkovFormulara()
    End Sub

End Class
End Namespace

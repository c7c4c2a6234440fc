' Edits the global payroll meal-allowance settings. Load takes the settings object from the
' application data and binds the amounts, three level ranges, absence check boxes and interval
' combo to its properties, so edits go straight into that object. The end button saves the
' settings, then commits a unit of work created on load. Two change handlers stop the "with wage"
' check box and interval value 3 from being set together by resetting the other control.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class NastavenieFinPrispNaStravu

    Inherits bXtraForm

    ''' <summary>
    ''' InitializeComponent must run here so the designer controls exist before the Load handler
    ''' binds them.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Created fresh in Load and committed only by the end button; closing the form any other way
    ''' skips the commit.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Every binding in Load targets this object, so control edits change it directly rather than a
    ''' local buffer.
    ''' </summary>
    Dim NastaveniePAM As tNastaveniaPamGlobal

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        ' The settings are saved before the unit of work is committed; if either call throws,
        ' Close is never reached and the form stays open.
        NastaveniePAM.SaveAndCommit()
        uow.CommitChanges()
        Me.Close()
    End Sub

    Private Sub NastavenieFinancnehoPrispevku_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        uow = New UnitOfWorkEcoSun(AplikaciaData)

        NastaveniePAM = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

        ' The True argument turns on formatting, so EditValue is converted to and from the
        ' property type.
        BCalcEditPrispevokZmestnavatel.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuZamtel", True)
        BCalcEditPrispevokSF.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuSF", True)
        BCalcEditDoplatokNaStravu.DataBindings.Add("EditValue", NastaveniePAM, "DoplatokStravnyListok", True)


        ' Each of the three levels binds a lower bound, a value and an upper bound.
        BCalcEditUroven1Od.DataBindings.Add("EditValue", NastaveniePAM, "Uroven1Od", True)
        BCalcEditUroven1Hodnota.DataBindings.Add("EditValue", NastaveniePAM, "Uroven1Hodnota", True)
        BCalcEditUroven1Do.DataBindings.Add("EditValue", NastaveniePAM, "Uroven1Do", True)

        BCalcEditUroven2Od.DataBindings.Add("EditValue", NastaveniePAM, "Uroven2Od", True)
        BCalcEditUroven2Hodnota.DataBindings.Add("EditValue", NastaveniePAM, "Uroven2Hodnota", True)
        BCalcEditUroven2Do.DataBindings.Add("EditValue", NastaveniePAM, "Uroven2Do", True)

        BCalcEditUroven3Od.DataBindings.Add("EditValue", NastaveniePAM, "Uroven3Od", True)
        BCalcEditUroven3Hodnota.DataBindings.Add("EditValue", NastaveniePAM, "Uroven3Hodnota", True)
        BCalcEditUroven3Do.DataBindings.Add("EditValue", NastaveniePAM, "Uroven3Do", True)

        ' Changing this check box also raises the CheckedChanged handler below, which may reset
        ' the interval.
        BCheckEditPrispevokSVyplatou.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuSoMzdou", True)

        ' Each of these check boxes maps one absence type to its own Boolean setting.
        BCheckEditNarokDovolenka.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuDovolenka", True)
        BCheckEditPVsNahradou.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuPVsNahradou", True)
        BCheckEditPVsNahradouNesled.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuPVsNahrNesl", True)
        BCheckEditSprevClenaRodiny.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuSprevClenaRod", True)
        BCheckEditNemoc.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuNemoc", True)
        BCheckEditOCR14.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuOCR14", True)
        BCheckEditOCR90.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuOCR90", True)
        BCheckEditOCRBezObmedzenia.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuOCRBezObmedz", True)
        BCheckEditPracovnyUraz.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuPracUraz", True)
        BCheckEditNemocBezNP.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuNemBezNahr", True)
        BCheckEditNahradneVolno.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuNahrVolno", True)
        BCheckEditNahrVolnoBezNahrady.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuNahVolBezNah", True)
        BCheckEditSkolskeVolno.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuSkolskeVolno", True)
        BCheckEditKlzaveVolno.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuKlzaveVolno", True)
        BCheckEditSviatok.DataBindings.Add("EditValue", NastaveniePAM, "PrispNaStravuSviatok", True)

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditInterval, GetType(enumIntervalFinPrispevokNaStravu), "IntervalFinPrispStrava", NastaveniePAM, False)

    End Sub

    Private Sub BCheckEditPrispevokSVyplatou_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPrispevokSVyplatou.CheckedChanged
        If BCheckEditPrispevokSVyplatou.Checked Then
            ' The IsDBNull test keeps CInt away from DBNull. An EditValue of Nothing passes the
            ' test, CInt gives 0, and no message is shown.
            If Not IsDBNull(BImageComboBoxEditInterval.EditValue) AndAlso CInt(BImageComboBoxEditInterval.EditValue) = 3 Then
                Info.Oznam("Príspevky na stravu s výplatou je možné používať iba mesačný cyklus!")
            End If
            ' The property is set before the combo. Writing the combo can raise
            ' SelectedIndexChanged, but with value 0 that handler does nothing, so the two
            ' handlers do not loop.
            NastaveniePAM.IntervalFinPrispStrava = 0
            BImageComboBoxEditInterval.EditValue = NastaveniePAM.IntervalFinPrispStrava
        End If
    End Sub

    Private Sub BImageComboBoxEditInterval_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditInterval.SelectedIndexChanged

        ' This uses the same DBNull guard and value 3 as the check box handler, so whichever
        ' control changes last wins.
        If Not IsDBNull(BImageComboBoxEditInterval.EditValue) AndAlso CInt(BImageComboBoxEditInterval.EditValue) = 3 Then
            If NastaveniePAM.PrispNaStravuSoMzdou Then
                Info.Oznam("Pri štvrťročnom intervale nie je možné zasielať príspevky spolu so mzdou!")
            End If
            ' Setting Checked to False raises CheckedChanged, which ignores unchecked states, so
            ' the interval chosen here is kept.
            NastaveniePAM.PrispNaStravuSoMzdou = False
            BCheckEditPrispevokSVyplatou.Checked = NastaveniePAM.PrispNaStravuSoMzdou
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handed to the shared reset routine instead of being handled per
        ' form.
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace

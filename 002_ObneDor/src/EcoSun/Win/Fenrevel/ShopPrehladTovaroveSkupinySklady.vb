' Collects report parameters in a modal dialog: a date range, two checkbox flags and an optional
' fiscal register code. The caller reads them from the read-only properties once the dialog
' returns OK. Load sets the defaults and fills the register lookup. The OK handler copies the
' editor values into the backing fields, then validates the date range.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class ShopPrehladTovaroveSkupinySklady
    Inherits bXtraFormEcoSun

    Public ReadOnly Property DatumOd As Date
    Public ReadOnly Property DatumDo As Date
    Public ReadOnly Property PoSkladoch As Boolean
    Public ReadOnly Property Sumarne As Boolean
    ''' <summary>
    ''' Set to an empty string when no register is selected.
    ''' </summary>
    Public ReadOnly Property DKP As String

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal pAppWin As Fw.Win.AplikaciaWin, pParentForm As Form)
        MyBase.New(pAppWin)
        InitializeComponent()
        Me.Icon = pParentForm.Icon
    End Sub

    Private Sub ShopUzavierkaIntervalova_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tZaciatokMesiaca As Date
        tZaciatokMesiaca = New Date(Now.Year, Now.Month, 1)
        BDateEditOd.EditValue = tZaciatokMesiaca
        ' The default range is the current month: opened on 15 March, it gives 1 March to 31
        ' March, because adding a month and then subtracting a day always lands on the month's
        ' last day.
        BDateEditDo.EditValue = tZaciatokMesiaca.AddMonths(1).AddDays(-1)


        Dim UnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
        Dim xpcTFiskalPokladna As XPCollectionSun
        ' The criterion matches both active and inactive registers, so every register is offered.
        xpcTFiskalPokladna = New XPCollectionSun(UnitOfWork,
                                                 GetType(tFiskalPokladna),
                                                 DevExpress.Data.Filtering.CriteriaOperator.Parse("Aktivna = True OR Aktivna = False"),
                                                 New DevExpress.Xpo.SortProperty() {})
        Dim tempNazvy = {"DKP", "Popis"}

        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditDKP, NameOf(tFiskalPokladna.DKP),
                                     xpcTFiskalPokladna,
                                     "Oid", tempNazvy, Nothing, 0)
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        _DatumOd = CDate(BDateEditOd.EditValue)
        _DatumDo = CDate(BDateEditDo.EditValue)
        _PoSkladoch = BCheckEditSklady.Checked
        _Sumarne = BCheckEditSumar.Checked


        If BLookUpEditDKP.EditValue Is Nothing Then
            _DKP = ""
        Else
            Dim v_tFiskalPokladna As tFiskalPokladna = CType(BLookUpEditDKP.EditValue, tFiskalPokladna)
            _DKP = v_tFiskalPokladna.DKP
        End If

        ' The properties are already assigned before this check, so a rejected range leaves them
        ' holding the invalid values while the dialog stays open.
        If DatumOd = Nothing Or DatumDo = Nothing Or DatumOd > DatumDo Then
            Info.Vystraha("Chybný rozsah dátumov!")
            Exit Sub
        End If

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Closing here never sets DialogResult to OK, so callers should ignore the properties.
        Close()
    End Sub

End Class
End Namespace

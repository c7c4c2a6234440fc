' Edit form for one record: text fields, paired OD/DO point and reward ranges and a rich-text
' field, all bound to the edited object. After binding, SpocitajBody sums the five point ranges
' into two total editors and decides which point inputs are editable. It runs once at construction
' and again after any point editor validates. Points come either from the four component pairs or
' from the direct BodyOD/BodyDO pair: a nonzero value on one side locks the other.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Commands
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Partial Public Class EditPlatovaKategoria
    Inherits _frmEditDetail

    ''' <summary>
    ''' Does no binding and no point calculation; only the constructor taking EditDetailParametre
    ''' does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties must follow InitializeComponent, because the editors it binds and changes
        ' are created there.
        If systemove.IsDesignMode = False Then InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditKod, "KodKategorie")
        BindXpoTextEdit(BTextEditNazov, "NazovKategorie")
        BindXpoTextEdit(BCalcEditZlozitostOD, "ZlozitostBodyOD")
        BindXpoTextEdit(BCalcEditZlozitostDO, "ZlozitostBodyDO")
        BindXpoTextEdit(BCalcEditZodpovednostOD, "ZodpovednostBodyOD")
        BindXpoTextEdit(BCalcEditZodpovednostDO, "ZodpovednostBodyDO")
        BindXpoTextEdit(BCalcEditNarocnostOD, "NarocnostBodyOD")
        BindXpoTextEdit(BCalcEditNarocnostDO, "NarocnostBodyDO")
        BindXpoTextEdit(BCalcEditPracPormOD, "PracPodmBodyOD")
        BindXpoTextEdit(BCalcEditPracPormDO, "PracPodmBodyDO")
        BindXpoTextEdit(BCalcEditBodyOD, "BodyOD")
        BindXpoTextEdit(BCalcEditBodyDO, "BodyDO")
        BindXpoTextEdit(BCalcEditOdmenaOD, "OdmenaOD")
        BindXpoTextEdit(BCalcEditOdmenaDO, "OdmenaDO")
        BindXpoTextEdit(BMemoEditPoznamka, "Charakteristika")
        BindXpoRtfPanel(RtFpanelMzdoveNaroky, "MzdoveNaroky")

        ' Runs last, so the totals and read-only states reflect the values just loaded into the
        ' editors.
        SpocitajBody()
    End Sub

    Private Sub PrepocitavajBody(ByVal sender As Object, ByVal e As EventArgs) Handles BCalcEditZlozitostOD.Validated, BCalcEditNarocnostOD.Validated, BCalcEditZodpovednostOD.Validated, BCalcEditPracPormOD.Validated, BCalcEditZlozitostDO.Validated, BCalcEditNarocnostDO.Validated, BCalcEditZodpovednostDO.Validated, BCalcEditPracPormDO.Validated, BCalcEditBodyOD.Validated, BCalcEditBodyDO.Validated
        ' BeginInvoke queues the recalculation on the UI message loop, so it runs after the
        ' current Validated handling has finished rather than inside it.
        Me.BeginInvoke(New InvokeDelegate(AddressOf SpocitajBody))
    End Sub

    Private Sub SpocitajBody()
        ' The totals are read from the bound object, while the locking decision below reads the
        ' editors' EditValue.
        Dim BUD As tPamPlatovaKategoria = EditObject
        ' Example: BodyOD 0, NarocnostBodyOD 10, ZodpovednostBodyOD 20, ZlozitostBodyOD 15,
        ' PracPodmBodyOD 5 gives a total of 50.
        BCalcEditSpoluBodyOD.EditValue = BUD.BodyOD + BUD.NarocnostBodyOD + BUD.ZodpovednostBodyOD + BUD.ZlozitostBodyOD + BUD.PracPodmBodyOD
        BCalcEditSpoluBodyDO.EditValue = BUD.BodyDO + BUD.NarocnostBodyDO + BUD.ZodpovednostBodyDO + BUD.ZlozitostBodyDO + BUD.PracPodmBodyDO

        ' An empty EditValue converts to 0 through CType. When all ten editors are zero, nothing
        ' has been chosen yet, so both ways of entering points stay open.
        If CType(BCalcEditZlozitostOD.EditValue, Decimal) = 0 AndAlso CType(BCalcEditZlozitostDO.EditValue, Decimal) = 0 AndAlso CType(BCalcEditZodpovednostOD.EditValue, Decimal) = 0 AndAlso CType(BCalcEditZodpovednostDO.EditValue, Decimal) = 0 AndAlso CType(BCalcEditNarocnostOD.EditValue, Decimal) = 0 AndAlso CType(BCalcEditNarocnostDO.EditValue, Decimal) = 0 AndAlso CType(BCalcEditPracPormOD.EditValue, Decimal) = 0 AndAlso CType(BCalcEditPracPormDO.EditValue, Decimal) = 0 AndAlso CType(BCalcEditBodyOD.EditValue, Decimal) = 0 AndAlso CType(BCalcEditBodyDO.EditValue, Decimal) = 0 Then
            BCalcEditZlozitostOD.ReadOnly = False
            BCalcEditZlozitostDO.ReadOnly = False
            BCalcEditZodpovednostOD.ReadOnly = False
            BCalcEditZodpovednostDO.ReadOnly = False
            BCalcEditNarocnostOD.ReadOnly = False
            BCalcEditNarocnostDO.ReadOnly = False
            BCalcEditPracPormOD.ReadOnly = False
            BCalcEditPracPormDO.ReadOnly = False

            BCalcEditBodyOD.ReadOnly = False
            BCalcEditBodyDO.ReadOnly = False
        ElseIf CType(BCalcEditBodyOD.EditValue, Decimal) <> 0 OrElse CType(BCalcEditBodyDO.EditValue, Decimal) <> 0 Then
            BCalcEditZlozitostOD.ReadOnly = True
            BCalcEditZlozitostDO.ReadOnly = True
            BCalcEditZodpovednostOD.ReadOnly = True
            BCalcEditZodpovednostDO.ReadOnly = True
            BCalcEditNarocnostOD.ReadOnly = True
            BCalcEditNarocnostDO.ReadOnly = True
            BCalcEditPracPormOD.ReadOnly = True
            BCalcEditPracPormDO.ReadOnly = True

            BCalcEditBodyOD.ReadOnly = False
            BCalcEditBodyDO.ReadOnly = False
        Else
            BCalcEditZlozitostOD.ReadOnly = False
            BCalcEditZlozitostDO.ReadOnly = False
            BCalcEditZodpovednostOD.ReadOnly = False
            BCalcEditZodpovednostDO.ReadOnly = False
            BCalcEditNarocnostOD.ReadOnly = False
            BCalcEditNarocnostDO.ReadOnly = False
            BCalcEditPracPormOD.ReadOnly = False
            BCalcEditPracPormDO.ReadOnly = False

            BCalcEditBodyOD.ReadOnly = True
            BCalcEditBodyDO.ReadOnly = True
        End If

        BCalcEditSpoluBodyOD.Refresh()
        BCalcEditSpoluBodyDO.Refresh()
    End Sub

    ''' <summary>
    ''' Used only to hand SpocitajBody to BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

End Class

End Namespace

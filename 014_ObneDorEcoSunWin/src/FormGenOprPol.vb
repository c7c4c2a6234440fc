' A dialog collects booking parameters: debit and credit accounts, document type, organization, a
' due-date range or invoice-number range, a closing date, a document number, and three day and
' percentage values. It checks them before closing with OK. The constructor stores the unit of
' work before the lookups are bound to views read from it. Three radio buttons each show or hide
' their own filter inputs and clear them on every switch. The OK handler runs its checks in a
' fixed order and stops at the first failure, so the dialog stays open.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class FormGenOprPol
#Region "Variables"
    ''' <summary>
    ''' Stored by the constructor and read only by InitValues to build the lookup data sources, so
    ''' it must be set before InitValues runs.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun

#End Region

#Region "Constructors"
    Sub New(lAplikaciawin As Fw.Win.AplikaciaWin, lUow As UnitOfWorkEcoSun)

        ' Order matters: the base form is built first, then uow is stored, then
        ' InitializeComponent creates the controls that InitValues binds.
        MyBase.New(lAplikaciawin)

        uow = lUow

        InitializeComponent()

        InitValues()

    End Sub

#End Region

#Region "Methods"
    Private Sub InitValues()
        'inicializacia
        'ucty md dl
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditUcetMD, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetMD!", {"Ucet", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditUcetDL, "Ucet", DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet, Nothing), "UcetDL!", {"Ucet", "Nazov"}, Nothing, 0, -1, "EditValueObject")

        'typ uctovneho dokladu
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditUctovnyDoklad, "Druh", DataSpolFun.GetView(Of tDruhUctDokladu)(uow, Nothing, Nothing), "DruhDokladu!", {"Druh", "Nazov"}, Nothing, 0, -1, "EditValueObject")

        'organizacia
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditFirma, "Nazov", DataSpolFun.GetView(Of tOrganizacia)(uow, Nothing, Nothing), "Organizacia!", {"Nazov"}, Nothing, 0, -1, "EditValueObject")

        'nastavenie pociatocnych hodnot
        RadioButtonDatumSplat.Checked = True

        ' The date fields are only cleared here, while the firm and invoice items below are also
        ' hidden, so the due-date range is the only filter input left on screen at start.
        BDateEditDatum1.EditValue = Nothing
        BDateEditDatum2.EditValue = Nothing

        BLookUpEditFirma.EditValue = Nothing
        BLayoutControlItemLUFirma.ContentVisible = False

        BTextEditCisloFa1.EditValue = Nothing
        BTextEditCisloFa2.EditValue = Nothing
        BLayoutControlItemLUCisloFA1.ContentVisible = False
        BLayoutControlItemLUCisloFA2.ContentVisible = False
        BLayoutControlItemPomlcka1.ContentVisible = False
    End Sub
#End Region

#Region "EventHandlers"
    ''' <summary>
    ''' The date check compares against Nothing, which for DateTime is its default value. It also
    ''' requires the start not to be after the end: 1.3 to 31.3 or the same day twice passes, but
    ''' 31.3 to 1.3 fails.
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        'spravna volba a konkretne typy datumov
        If RadioButtonDatumSplat.Checked = True AndAlso ((BDateEditDatum1.DateTime = Nothing) _
            Or (BDateEditDatum2.DateTime = Nothing) _
            Or (BDateEditDatum1.DateTime > BDateEditDatum2.DateTime)) Then
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadaný datum splatnosti."})
            Return
        End If

        'spravna volba a konkretne cislo faktury
        If RadioButtonFaktura.Checked = True AndAlso (BTextEditCisloFa1.Text.IsEmpty _
                                                      Or BTextEditCisloFa2.Text.IsEmpty _
                                                      Or Not Integer.TryParse(BTextEditCisloFa1.Text, Nothing) _
                                                      Or Not Integer.TryParse(BTextEditCisloFa2.Text, Nothing)) Then
            ' Both invoice numbers must be non-empty and parse as Integer: "12" passes, "12a"
            ' fails.
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadané číslo faktúry."})
            Return
        End If

        'vybrana firma ak je nastavena volba podla nej zobrazovat
        If RadioButtonFirma.Checked = True AndAlso BLookUpEditFirma.EditValue Is Nothing Then
            Fw.Win.Info.Vystraha(New String() {"Nesprávne vybratá firma."})
            Return
        End If

        'datum uctovnej uzavierky
        If BDateEditDatumUctovnejUzavierky.DateTime = Nothing Then
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadaný dátum účtovnej uzávierky."})
            Return
        End If

        'nastavenie uctov MD DL
        If BLookUpEditUcetMD.EditValue Is Nothing Or BLookUpEditUcetDL.EditValue Is Nothing Then
            ' Or evaluates both sides, and a missing debit or a missing credit account alone is
            ' enough to fail.
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadaný účet."})
            Return
        End If

        'nastavenie druh dokladu uzavierky
        If BLookUpEditUctovnyDoklad.EditValue Is Nothing Then
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadaný účtovný doklad."})
            Return
        End If

        'cislo dokladu
        If BTextEditCisloDokladu.Text.IsEmpty Or Not Integer.TryParse(BTextEditCisloDokladu.Text, Nothing) Then
            ' The document number must parse as Integer, not just be non-empty.
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadané číslo dokladu."})
            Return
        End If

        'datum dokladu
        If BDateEditDatumDokladu.DateTime = Nothing Then
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadaný dátum dokladu."})
            Return
        End If

        'dni a percenta
        If Not Integer.TryParse(BTextEditDni1.Text, Nothing) Or Not Integer.TryParse(BTextEditDni2.Text, Nothing) Or Not Integer.TryParse(BTextEditDni3.Text, Nothing) OrElse ((CInt(BTextEditDni1.Text) >= CInt(BTextEditDni2.Text)) OrElse (Not CInt(BTextEditDni2.Text) < CInt(BTextEditDni3.Text))) Then
            ' The three Or terms bind before OrElse, so a failed parse short-circuits before any
            ' CInt runs. The days must strictly increase: 30, 60, 90 passes; 30, 30, 90 fails the
            ' first comparison; 30, 90, 60 fails the second.
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadaný počet dní."})
            Return
        End If

        If Not Integer.TryParse(BTextEditPercenta1.Text, Nothing) Or Not Integer.TryParse(BTextEditPercenta2.Text, Nothing) Or Not Integer.TryParse(BTextEditPercenta3.Text, Nothing) Then
            ' Percentages only need to parse, so any Integer, negative included, passes.
            Fw.Win.Info.Vystraha(New String() {"Nesprávne zadané percentá."})
            Return
        End If

        ' Reached only after every check above passes. The cancel button closes without setting
        ' OK, so the caller can tell the two apart.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub RadioButtonFirma_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonFirma.CheckedChanged
        If RadioButtonFirma.Checked = True Then
            ' The value is cleared in both branches, so a firm picked earlier does not survive
            ' hiding and the option always reopens empty.
            BLookUpEditFirma.EditValue = Nothing
            BLayoutControlItemLUFirma.ContentVisible = True
        Else
            BLookUpEditFirma.EditValue = Nothing
            BLayoutControlItemLUFirma.ContentVisible = False
        End If
    End Sub

    Private Sub RadioButtonDatumSplat_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonDatumSplat.CheckedChanged
        If RadioButtonDatumSplat.Checked = True Then
            ' As with the firm option, both dates are reset whichever way the option switches, and
            ' the dash item is shown or hidden with them.
            BDateEditDatum1.EditValue = Nothing
            BDateEditDatum2.EditValue = Nothing
            BLayoutControlItemLUDatum1.ContentVisible = True
            BLayoutControlItemLUDatum2.ContentVisible = True
            BLayoutControlItemPomlcka2.ContentVisible = True
        Else
            BDateEditDatum1.EditValue = Nothing
            BDateEditDatum2.EditValue = Nothing
            BLayoutControlItemLUDatum1.ContentVisible = False
            BLayoutControlItemLUDatum2.ContentVisible = False
            BLayoutControlItemPomlcka2.ContentVisible = False
        End If
    End Sub

    Private Sub RadioButtonFaktura_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonFaktura.CheckedChanged
        If RadioButtonFaktura.Checked = True Then
            ' The invoice-number pair and its dash follow the same pattern: cleared on every
            ' switch and visible only while this option is checked.
            BTextEditCisloFa1.EditValue = Nothing
            BTextEditCisloFa2.EditValue = Nothing
            BLayoutControlItemLUCisloFA1.ContentVisible = True
            BLayoutControlItemLUCisloFA2.ContentVisible = True
            BLayoutControlItemPomlcka1.ContentVisible = True
        Else
            BTextEditCisloFa1.EditValue = Nothing
            BTextEditCisloFa2.EditValue = Nothing
            BLayoutControlItemLUCisloFA1.ContentVisible = False
            BLayoutControlItemLUCisloFA2.ContentVisible = False
            BLayoutControlItemPomlcka1.ContentVisible = False
        End If
    End Sub
#End Region

End Class

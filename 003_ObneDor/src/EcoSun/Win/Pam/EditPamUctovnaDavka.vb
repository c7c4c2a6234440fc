' Edit form for one tPamUctovnaDavka record, which the user generates from calculated payroll
' periods. InitProperties binds the note, document number, date and document-type fields, and the
' Load handler lists the available year/month periods in the period combo. Choosing a period sets
' the batch's month-end date, year and month. The save button is relabelled to generate, and
' clicking it runs VygenerujUctovnuDavku. The batch's Priebeh event is routed to the application
' progress display from BeforeEditObjectSave until the form closes.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Linq

Namespace EcoSun.Win.Pam
Public Class EditPamUctovnaDavka

    Dim lPU As Integer = 0

    ''' <summary>
    ''' Queries over the edit object's session, created in the constructor; NastavMesiacRok and
    ''' ExistujeCisloDatum both need them, so they must exist before Load runs.
    ''' </summary>
    Dim dc_MzdyVypocet As XPQuery(Of tPamMzdyVypocet) = Nothing
    Private Function EditObjectDavka() As tPamUctovnaDavka
        Return DirectCast(EditObject, tPamUctovnaDavka)
    End Function

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            'Natiahni Initproperties
            InitProperties()
        End If
        dc_MzdyVypocet = New XPQuery(Of tPamMzdyVypocet)(EditObject.Session)
        dc_UctovnaDavka = New XPQuery(Of tPamUctovnaDavka)(EditObject.Session)
        UcStyriEditTlacitka1.cmdUlozit.Text = "Generovať"

    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditPoznamka, "Poznamka")
        BindXpoTextEdit(BCalcEditCisDok, "CisloDokladu")
        BindXpoTextEdit(BDateEditDatum, "Datum")
        BindXpoLookupView(BLookUpEditDruhDokladu, "Druh", GetView(Of tDruhUctDokladu)(Nothing, Nothing), "DruhDokladu!", {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, 0)
    End Sub

    Private Sub EditPamUctovnaDavka_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' FindObject with no criteria returns any definition record, so Nothing means none exists
        ' and the form cannot be used.
        If IsNothing(EditObject.Session.FindObject(GetType(tPamDefinicieZauctovania), Nothing)) Then
            Vystraha("Nie sú vyplnené definície zaúčtovaní. Najskôr vyplňte definície zaúčtovaní!")
            Me.Close()
            Exit Sub
        End If
        NastavMesiacRok()
    End Sub

    Private Sub NastavMesiacRok()
        ' Only periods of the application year that already have calculation records are offered.
        Dim lstItem = From a In dc_MzdyVypocet Where a.Rok = CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) Order By a.Rok, a.Mesiac

        Dim lstItemD = (From a In lstItem Select a.Rok, a.Mesiac).Distinct.ToList

        Dim lRetIndex As Integer = -1
        Dim lIndex As Integer = 0
        For Each rPer In lstItemD
            BComboBoxEditObdobie.Properties.Items.Add(rPer.Mesiac & " / " & rPer.Rok)
            ' A batch that already has a date preselects its own stored period, while a new one
            ' preselects the application's current period; if nothing matches, the index stays -1
            ' and nothing is selected.
            If (EditObjectDavka.Datum > Date.MinValue) Then
                If ((rPer.Rok.ToString() = EditObjectDavka.Rok.ToString()) AndAlso (rPer.Mesiac.ToString() = EditObjectDavka.Mesiac.ToString())) Then
                    lRetIndex = lIndex
                End If
            Else
                If ((rPer.Rok.ToString() = AplikaciaData.ROT.AppRok.Rok) AndAlso (rPer.Mesiac.ToString() = AplikaciaData.ROT.Obdobie.ToString())) Then
                    lRetIndex = lIndex
                End If
            End If

            lIndex += 1
        Next
        If BComboBoxEditObdobie.Properties.Items.Count = 0 Then
            Vystraha("Najskôr spustite výpočet miezd!")
            Me.Close()
        Else
            ' Setting the index raises EditValueChanged; for an existing batch that handler exits
            ' while Loaded is false, so stored values are not overwritten or re-prompted.
            BComboBoxEditObdobie.SelectedIndex = lRetIndex
        End If
    End Sub

    Private Sub BComboBoxEditObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditObdobie.EditValueChanged
        If (EditMod = EditMod.enExistingObject) And (Not Loaded) Then Exit Sub
        If BComboBoxEditObdobie.Properties.Items.Count > 0 Then
            ' Items have the form "Mesiac / Rok", so part 0 is the month and part 1 the year; CInt
            ' accepts the surrounding spaces.
            Dim lstrArr As String() = BComboBoxEditObdobie.SelectedItem.ToString.Split("/"c)

            ' Builds the last day of the month, e.g. "3 / 2024" gives 1.3.2024, then 1.4.2024,
            ' then 31.3.2024.
            Dim ldatPrev As DateTime = New DateTime(CInt(lstrArr(1)), CInt(lstrArr(0)), 1)
            ldatPrev = ldatPrev.AddMonths(1)
            Dim lDat As DateTime = ldatPrev.AddDays(-1)

            If ExistujeCisloDatum(lDat) = True Then
                If (EditMod = EditMod.enNewObject) Then
                    Dim lVysl = MsgBox("Účtovná dávka za vybrané obdobie už existuje! Chcete existujúcu dávku zrušiť a vytvoriť novú?", vbYesNo, "UPOZORNENIE")
                    If lVysl = vbYes Then
                        ' Every batch dated that month-end is deleted through the session.
                        Dim lstItem As XPCollectionSun(Of tPamUctovnaDavka) = New XPCollectionSun(Of tPamUctovnaDavka)(EditObject.Session, CriteriaOperator.Parse("Datum=?", lDat))
                        EditObject.Session.Delete(lstItem)
                    Else
                        Me.Close()
                        Exit Sub
                    End If
                End If

            End If

            ' Date, year and month are written only after any conflict has been resolved or the
            ' form closed.
            EditObjectDavka.Datum = lDat
            BDateEditDatum.EditValue = lDat
            EditObjectDavka.Rok = CInt(lstrArr(1))
            EditObjectDavka.Mesiac = CInt(lstrArr(0))
        End If
    End Sub
    Dim dc_UctovnaDavka As XPQuery(Of tPamUctovnaDavka) = Nothing
    Private Function ExistujeCisloDatum(in_datum As DateTime) As Boolean
        ' The record's own Oid is excluded, so an existing batch does not conflict with itself.
        Dim lstItem = (From a In dc_UctovnaDavka Where a.Datum = in_datum And a.Oid <> EditObjectDavka.Oid Select a.Datum).ToList
        Return lstItem.Count > 0
    End Function

    Private Sub EditPamUctovnaDavka_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Detaches the progress handler attached in BeforeEditObjectSave and refreshes the parent
        ' list.
        RemoveHandler EditObjectDavka.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        ParentPanel.BarButtonItemRefresh.PerformClick()
    End Sub

    Private Sub EditPamUctovnaDavka_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        AddHandler EditObjectDavka.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

    ''' <summary>
    ''' Runs before the button's own action; for the save button it asks before regenerating when
    ''' journal items already exist.
    ''' </summary>
    Protected Sub UcStyriEditTlacitka1_SkokPredUloz(coStlacil As ucStyriEditTlacitka.eTlacitko, ByRef VykonajTlacitko As Boolean) Handles UcStyriEditTlacitka1.PredVykonanimClickTlacitka
        If coStlacil = ucStyriEditTlacitka.eTlacitko.Uloz Then
            If (EditObjectDavka.DennikPolozky.Count > 0) Then
                If Not Yn("Účtovná dávka už existuje.", "Prepísať?") Then Exit Sub
            End If
            EditObjectDavka.VygenerujUctovnuDavku()
            Oznam("Účtovná dávka PAM bola vygenerovaná.")
        End If
    End Sub
End Class
End Namespace

' Edit form for a tSaldo record. The constructor calls InitializeComponent before Inicializuj so
' that the controls exist when Inicializuj binds them to the record's fields. Inicializuj also
' limits the bank-account lookup to the record's organization and shows currency fields only when
' the record uses a foreign currency. A button rebuilds the installment calendar from the amount
' still outstanding, the installment count and the day, month and yearly settings. All reads and
' writes go through EdittSaldo, which exposes the form's EditObject.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout

Partial Public Class EditSaldo
    Inherits _frmEditDetail

    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        ' The organization is cleared here and set again in Inicializuj only when the record has
        ' one. The flag is cleared so the bank-account change handler stays inactive.
        lorganizacia = Nothing
        UzNabehol = False

        InitializeComponent()

        Inicializuj()

        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorSaldo
    End Sub

    Private Sub Inicializuj()
        If Systemove.IsDesignMode Then Exit Sub

        ' The calendar grid cannot copy, create or delete rows by hand. Its rows come only from
        ' the generate and remove buttons.
        UPanelGridSplKalendar.VypniCopy()

        UPanelGridSplKalendar.NovyDisabled = True
        UPanelGridSplKalendar.VymazDisabled = True

        UPanelGridPolozky.InitAsChildEdit(EdittSaldo, "Polozky", GetType(EditSaldoUhrada), AplikaciaWin)
        UPanelGridSplKalendar.InitAsChildEdit(EdittSaldo, "SplatkovyKalendar", GetType(EditSplatkovyKalendar), AplikaciaWin)

        BindXpoTextEdit(BCalcEditPredpis, "Predpis")
        BindXpoTextEdit(BCalcEditUhrada, "Uhrada")
        BindXpoTextEdit(BCalcEditRozdiel, "Rozdiel")
        BindXpoTextEdit(BCalcEditPoslane, "Poslane")
        BindXpoTextEdit(BCalcEditPoslanePocstav, "PoslanePocStav")
        BindXpoTextEdit(BDateEditPoslanePocstav, "PoslanePocstavDatum")


        BindXpoTextEdit(BCalcEditPredpisCM, "CmPredpis")
        BindXpoTextEdit(BCalcEditUhradaCm, "CmUhrada")
        BindXpoTextEdit(BCalcEditRozdielCm, "CmRozdiel")

        BindXpoTextEdit(BTextEditVarSymbol, "VarSymbol")
        BindXpoTextEdit(BTextEditCisloDokladu, "CisloDokladu")

        BindXpoTextEdit(BCalcEditNulSplat, "NultaSplatka")
        BindXpoTextEdit(BDateEditDatNulSpla, "NultaSplatkaDatum")

        BindXpoTextEdit(BSpinEditPocSplat, "PocetSplatok")
        BindXpoTextEdit(BSpinEditMesiacSplatky, "MesiacSplatky")
        BindXpoCheckEdit(BCheckEditRocnaSplatka, "RocnaSplatka")

        BindXpoTextEdit(BSpinEditDenSplatky, "DenSplatky")
        BindXpoTextEdit(BTextEditCisloOP, "CisloOP")

        BTextEditAgenda.EditValue = EdittSaldo.Agenda.ToString

        ' The view starts with no filter. It gets an organization criterion only when the record
        ' has an organization, so without one the lookup lists every bank account.
        _BankUctyOrg = New XpViewSun(EditUnitOfWork, GetType(tBankovyUcet))

        If EdittSaldo.Organizacia IsNot Nothing Then
            BTextEditOrganizacia.EditValue = CType(EdittSaldo.Organizacia, tOrganizaciaBase).Nazov & "  (" & EdittSaldo.Organizacia.ICO & ")"
            If EdittSaldo.Organizacia IsNot Nothing Then
                lorganizacia = EdittSaldo.Organizacia
                _BankUctyOrg.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ?", lorganizacia.Oid)
            End If
        End If

        BindXpoLookupView(BLookUpZodpovedny, "LoginMeno", XpViewPlatniUzivatelia(), "Zodpovedny!", {"LoginMeno"})
        BindXpoLookupView(BLookUpEditStav, "Nazov", GetView(Of tStavSaldo)(, ), "Stav!", {"Nazov"})

        BindXpoRtfPanel(RtFpanelPoznamka, "Poznamka")

        BindXpoLookupView(BLookUpEditXpcBankUcet, "IBANformat", _BankUctyOrg, "BankovyUcet!", {"IBANformat", "CisloUctu", "BankUstav.Kod", "Popis", "BankUstav.Nazov"})
        ' The lookup's parent is Nothing when the record has no organization.
        BLookUpEditXpcBankUcet.ParentObject = lorganizacia

        ' CudziaMena is bound with a plain WinForms binding instead of the BindXpo helpers used
        ' for the other fields.
        BCheckEditCudziaMena.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditObject, "CudziaMena", True))

        BindXpoTextEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BDateEditDatSplat, "DatumSplatnosti")
        BindXpoCheckEdit(BCheckEditNedavatDoPrikazu, "NedavatDoPrikazu")
        BindXpoCheckEdit(BCheckEditNepocitatPenale, "NepocitatPenale")

        ' Rate, currency code and rounding are set up only for foreign-currency records, so those
        ' controls stay unbound for domestic ones.
        If EdittSaldo.CudziaMena Then
            BindXpoTextEdit(BCalcEditKurz, "Kurz")

            BTextEditMena.EditValue = EdittSaldo.Mena?.KodMeny

            ' This default rounding applies only when the record has no currency.
            Dim lzaokruhlenie As eZaokruhlenie = 4
            If EdittSaldo.Mena IsNot Nothing Then lzaokruhlenie = EdittSaldo.Mena.ZaokruhleniePredajnychCienCM

            BCalcEditUhradaCm.NastavZaokruhlenie(lzaokruhlenie, EdittSaldo.Mena?.KodMeny)
            BCalcEditPredpisCM.NastavZaokruhlenie(lzaokruhlenie, EdittSaldo.Mena?.KodMeny)
        End If

        ObnovBankUstav()
        NastavViditelnostMesiacaSplatky()
    End Sub

    Private Sub BLookUpEditXpcBankUcet_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcBankUcet.EditValueChanged
        ' The flag is cleared while the handler runs so that the account assignment and refresh
        ' below do not re-enter it. It is set again afterwards, so the handler does nothing while
        ' UzNabehol is False.
        If UzNabehol Then
            UzNabehol = False
            If DataSpolFun.MaHodnotu(BLookUpEditXpcBankUcet.EditValueObject) Then
                If BLookUpEditXpcBankUcet.EditValue IsNot Nothing Then
                    EdittSaldo.BankovyUcet = CType(BLookUpEditXpcBankUcet.EditValueObject, tBankovyUcet)
                    ObnovBankUstav()
                End If
            End If
            UzNabehol = True
        End If
    End Sub

    Private Sub ObnovBankUstav()
        ' The null-conditional operators let an account with no bank still show the separator,
        ' with empty name and code.
        If EdittSaldo.BankovyUcet IsNot Nothing Then BTextEditBanUstav.EditValue = EdittSaldo.BankovyUcet.BankUstav?.Nazov & " - " & EdittSaldo.BankovyUcet.BankUstav?.Kod
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdstranKalendar.Click

        ' Removes every installment and clears the flag, leaving the record with no calendar.
        EditUnitOfWork.Delete(EdittSaldo.SplatkovyKalendar)
        EdittSaldo.MaSplatkovyKalendar = False

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovatSplatky.Click
        If EdittSaldo.PocetSplatok <= 0 Then
            Info.Vystraha("Počet splátok musí byť väčší ako nula!")
            BSpinEditPocSplat.Focus()
            Exit Sub
        End If
        ' The calendar covers only what is still owed: billed amount minus paid amount.
        Dim lZostatokSKDPH As Decimal = EdittSaldo.Predpis - EdittSaldo.Uhrada

        ' Old installments are deleted first, so a regenerated calendar replaces the previous one
        ' instead of adding to it.
        EditUnitOfWork.Delete(EdittSaldo.SplatkovyKalendar)
        EdittSaldo.MaSplatkovyKalendar = True
        Dim lSplKal As tSplatkovyKalendar
        Dim lZostatok As Decimal
        lZostatok = Nothing

        Dim lDatumSplatky As Date = EdittSaldo.Datum
        Dim ldatum As Date = Now
        Dim lUhradene As Decimal
        lUhradene = Nothing
        Dim lporadie As Integer = 0

        lZostatok = lZostatokSKDPH

        If EdittSaldo.NultaSplatka <> 0 Then

            ' The zero installment needs a day for the regular installments that follow, so a
            ' missing day defaults to the 1st.
            If EdittSaldo.DenSplatky = 0 Then EdittSaldo.DenSplatky = 1

            lSplKal = New tSplatkovyKalendar(EditUnitOfWork)
            lSplKal.Saldo = EdittSaldo
            lSplKal.Datum = EdittSaldo.NultaSplatkaDatum
            lSplKal.PorCisSplatky = lporadie
            lSplKal.Ciastka = EdittSaldo.NultaSplatka

            ' The zero installment is never dated before the record's own date.
            If lSplKal.Datum < EdittSaldo.Datum Then lSplKal.Datum = EdittSaldo.Datum

            lDatumSplatky = lSplKal.Datum
            lUhradene = lSplKal.Ciastka

            EdittSaldo.SplatkovyKalendar.Add(lSplKal)

            lZostatok -= lSplKal.Ciastka

            'Mesacny rozostup
            lDatumSplatky = lDatumSplatky.AddMonths(1)
        End If

        ' Each regular installment is rounded to cents with Decimal.Round, which uses banker's
        ' rounding. For example, 100 owed over 3 installments gives 33.33 each.
        Dim lVyskaSplatky As Decimal = Decimal.Round(lZostatok / EdittSaldo.PocetSplatok, 2)
        Dim lRoundKor As Decimal
        lRoundKor = Nothing

        ldatum = lDatumSplatky


        Dim lpom As Integer = 0
        For i = 1 To EdittSaldo.PocetSplatok
            lporadie += 1

            ' In monthly mode each installment falls on DenSplatky of the current month. Days
            ' above 28 are capped at the month's last day, so day 31 in a 30-day month becomes the
            ' 30th.
            If Not EdittSaldo.RocnaSplatka Then
                'pozor, na ošetrenie posunu mesiaca ak den byt vacsi nez koncí mesiaca
                If EdittSaldo.DenSplatky <= 28 Then
                    ldatum = New Date(ldatum.Year, ldatum.Month, EdittSaldo.DenSplatky)
                Else
                    'posun dnov
                    Dim part As New Date(ldatum.Year, ldatum.Month, 1)
                    part = part.AddMonths(1)
                    ldatum = part.AddDays(-1)
                    lpom = ldatum.Day
                    If lpom >= EdittSaldo.DenSplatky Then
                        ldatum = New Date(ldatum.Year, ldatum.Month, EdittSaldo.DenSplatky)
                    Else
                        ldatum = New Date(ldatum.Year, ldatum.Month, lpom)
                    End If
                End If
            Else

                ' In yearly mode the date is rebuilt from MesiacSplatky and DenSplatky. A year is
                ' added when that date falls before the start date, so the first yearly
                ' installment is never earlier than the record date or the month after the zero
                ' installment.
                ldatum = New Date(ldatum.Year, EdittSaldo.MesiacSplatky, EdittSaldo.DenSplatky)

                'hooodnoty pridaj vacsie ako pred
                If ldatum < lDatumSplatky Then ldatum = ldatum.AddYears(1)

            End If

            lSplKal = New tSplatkovyKalendar(EditUnitOfWork)
            lSplKal.Datum = ldatum
            lSplKal.Ciastka = lVyskaSplatky
            lSplKal.PorCisSplatky = lporadie
            lSplKal.Saldo = EdittSaldo

            ' The running total includes the zero installment, so the correction below balances
            ' the whole calendar against the outstanding amount.
            lUhradene += lSplKal.Ciastka

            If i = EdittSaldo.PocetSplatok Then
                ' The last installment absorbs the rounding difference so the installments add up
                ' exactly to the amount owed. For example, 100 − 99.99 = 0.01, so the third
                ' installment becomes 33.34.
                lRoundKor = lZostatokSKDPH - lUhradene
                lSplKal.Ciastka += lRoundKor
            End If

            EdittSaldo.SplatkovyKalendar.Add(lSplKal)

            ' Moves to the next period. In yearly mode the year carries into the next iteration,
            ' where month and day are set again.
            If EdittSaldo.RocnaSplatka Then
                ldatum = ldatum.AddYears(1)
            Else
                ldatum = ldatum.AddMonths(1)
            End If

        Next

        ' Called once, after the full list of installments has been added.
        EdittSaldo.VybavSplatkovyKalendar()
    End Sub

    ''' <summary>
    ''' Typed view of EditObject. Every handler reads and writes the record through this property.
    ''' </summary>
    ReadOnly Property EdittSaldo As tSaldo
        Get
            Return EditObject
        End Get
    End Property
End Class

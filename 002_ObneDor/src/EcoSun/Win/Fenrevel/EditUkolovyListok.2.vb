' Drives the task-sheet edit form: on load it fills in defaults, and while the user edits, each
' lookup change narrows or refills the dependent fields. The chain runs production order → product
' → operation: choosing an order limits the product list to its items' catalogue entries, and
' choosing a product limits the operations to that product's norms or general ones. Several
' handlers act only once the form is Loaded, so the values an edited record arrives with are not
' overwritten during start-up. The Velvorix totals are computed in two handlers and must stay in
' step.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditUkolovyListok
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Every lookup gets DajLenPrezeranie set to True except the operation lookup, which is
    ''' explicitly set to False.
    ''' </summary>
    Private Sub InicializaciaDesign()

        BGridLookUpEditZmena.DajLenPrezeranie = True
        BGridLookUpEditStredisko.DajLenPrezeranie = True
        BGridLookUpEditPracovnik.DajLenPrezeranie = True
        BGridLookUpEditVyrobnyPrikaz.DajLenPrezeranie = True
        BGridLookUpEditZakazka.DajLenPrezeranie = True

        BGridLookUpEditVyrobok.DajLenPrezeranie = True
        BGridLookUpEditOperacia.DajLenPrezeranie = False

    End Sub

    Private Sub EditUkolovyListok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        ' Data initialisation runs before the design settings, and both run before any defaulting
        ' below.
        InicializaciaData()
        InicializaciaDesign()

        If AplikaciaData.SpolocneAppData.Zalsania Then
            EnterKlavesControlsInicializacia(BLayoutControlMain)
        End If

        ' A new sheet opened from a production order inherits that order and its item's catalogue
        ' entry; the null-conditional leaves Vyrobok as Nothing when the item has no stock card.
        If EditMod = EditMod.Create AndAlso TypeOf ParentObject Is tVyrobnyPrikaz Then
            With CType(ParentObject, tVyrobnyPrikaz)
                EditObjektUkolovyListok.VyrobnyPrikaz = CType(ParentObject, tVyrobnyPrikaz)
                EditObjektUkolovyListok.Vyrobok = .Polozka.SkladKarta?.Katalog
            End With
        End If

        ' An unset date defaults to the current moment, and focus then starts on the date field.
        If EditObjektUkolovyListok.Datum = Nothing Then
            EditObjektUkolovyListok.Datum = Now
        End If
        ActiveControl = BDateEditDatum
    End Sub


    Private Sub BTextEditNorma_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditNorma.EditValueChanged
        If DataSpolFun.MaHodnotu(BTextEditNorma.EditValue) Then
            Dim hodnota = CType(BTextEditNorma.EditValue, Decimal)

            ' Bands run top-down, so 100 or more is dark green, 95 gets the custom dark colour,
            ' exactly 90 is orange and exactly 60 is red.
            If hodnota >= 100 Then
                BTextEditNorma.ForeColor = Color.DarkGreen
            ElseIf hodnota > 90 Then
                BTextEditNorma.ForeColor = Color.FromArgb(32, 31, 53)
            ElseIf hodnota > 60 Then
                BTextEditNorma.ForeColor = Color.Orange
            Else
                BTextEditNorma.ForeColor = Color.Red
            End If

        End If
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Restricts the product lookup to the catalogue Oids of the selected order's items; with no
    ''' order the fixed filter is cleared rather than emptied.
    ''' </summary>
    Private Sub BGridLookUpEditVyrobnyPrikaz_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditVyrobnyPrikaz.EditValueChanged
        Dim out As tVyrobnyPrikaz = Nothing
        Dim vyrobkyKriteria() As Guid = {}
        Dim criteria As CriteriaOperator
        If DataSpolFun.MaHodnotu(BGridLookUpEditVyrobnyPrikaz.EditValue) Then
            out = TryCast(BGridLookUpEditVyrobnyPrikaz.EditValue, tVyrobnyPrikaz)
        End If
        If out IsNot Nothing Then
            For Each polozka As tVyrobnyPrikazPol In out.PolozkyVP
                If Not vyrobkyKriteria.Contains(polozka.SkladKarta.Katalog.Oid) Then
                    vyrobkyKriteria.Add(polozka.SkladKarta.Katalog.Oid)
                End If
            Next

            criteria = New InOperator("Oid", vyrobkyKriteria)
        Else
            criteria = Nothing
        End If
        xpVyrobky.FixedFilterCriteria = criteria
        ' The reference comparison skips re-assignments of the same object, and the Loaded check
        ' keeps start-up from replacing the saved product and contract.
        If Loaded And BGridLookUpEditVyrobnyPrikaz.OldEditValue IsNot BGridLookUpEditVyrobnyPrikaz.EditValue Then
            BGridLookUpEditVyrobok.EditValue = xpVyrobky.NajdiObjekt(criteria)
            BGridLookUpEditZakazka.EditValue = If(out?.Zakazka, Nothing)
        End If
    End Sub

    Private Sub BGridLookUpEditVyrobok_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditVyrobok.EditValueChanged
        Dim out As tKatalog = Nothing
        Dim criteria As CriteriaOperator
        If DataSpolFun.MaHodnotu(BGridLookUpEditVyrobok.EditValue) Then
            out = TryCast(BGridLookUpEditVyrobok.EditValue, tKatalog)
        End If
        If out IsNot Nothing Then
            ' Lists norms tied to this product plus those with no product at all.
            criteria = CriteriaOperator.Parse(String.Format("{0} = ? or isnull({1})", NameOf(tVykonovaNorma.Vyrobok), NameOf(tVykonovaNorma.Vyrobok)), out.Oid)
        Else
            ' With no product the criterion is a constant false, so the operation list shows
            ' nothing.
            criteria = CriteriaOperator.Parse(False.ToString())
        End If
        ' After load, changing the product clears the chosen operation, which may not fit the new
        ' filter.
        If Loaded And BGridLookUpEditVyrobok.EditValue IsNot BGridLookUpEditVyrobok.OldEditValue Then
            BGridLookUpEditOperacia.EditValue = Nothing
        End If
        xpOperacie.FixedFilterCriteria = criteria
    End Sub

    Private Function RozsirenaVyroba() As Boolean
        Return AplikaciaData.Nastavenia.Global.FenrevelModulyRozsirenaVyroba
    End Function

    Private Sub BGridLookUpEditOperacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditOperacia.EditValueChanged
        ' Any selection that is not a production operation yields zero unit values; totals are
        ' unit value times quantity, e.g. NormoEura 2.50 with quantity 4 gives 10.00.
        If ADE.SpolocneAppData.Velvorix Then
            BCalcEditNormoEura.EditValue = If(TypeOf (BGridLookUpEditOperacia.EditValue) Is tVyrobnaOperacia, CType(BGridLookUpEditOperacia.EditValue, tVyrobnaOperacia).NormoEura, Decimal.Zero)
            BCalcEditNormoMinuty.EditValue = If(TypeOf (BGridLookUpEditOperacia.EditValue) Is tVyrobnaOperacia, CType(BGridLookUpEditOperacia.EditValue, tVyrobnaOperacia).VfpNm, Decimal.Zero)
            Dim cena As Decimal = (BCalcEditNormoEura.EditValue?.ToString()).ToDecimal()
            Dim minuty As Decimal = (BCalcEditNormoMinuty.EditValue?.ToString()).ToDecimal()
            Dim mnozstvo As Decimal = (CalcEditMnozstvoVelvorix.EditValue?.ToString()).ToDecimal()
            BCalcEditCenaVelvorix.EditValue = cena * mnozstvo
            BCalcEditMinutyVelvorix.EditValue = minuty * mnozstvo
        End If
    End Sub

    ''' <summary>
    ''' Repeats the total calculation from the operation handler so a quantity change alone updates
    ''' both totals.
    ''' </summary>
    Private Sub CalcEditMnozstvoVelvorix_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEditMnozstvoVelvorix.EditValueChanged
        If ADE.SpolocneAppData.Velvorix Then
            Dim cena As Decimal = (BCalcEditNormoEura.EditValue?.ToString()).ToDecimal()
            Dim minuty As Decimal = (BCalcEditNormoMinuty.EditValue?.ToString()).ToDecimal()
            Dim mnozstvo As Decimal = (CalcEditMnozstvoVelvorix.EditValue?.ToString()).ToDecimal()
            BCalcEditCenaVelvorix.EditValue = cena * mnozstvo
            BCalcEditMinutyVelvorix.EditValue = minuty * mnozstvo
        End If
    End Sub

    Private Sub BGridLookUpEditPracPomer_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditPracPomer.EditValueChanged
        Dim x = CType(BGridLookUpEditPracPomer.EditValue, tPamPracovnyPomer)
        ' Clearing the selection leaves the previously copied number and worker on the record.
        If x IsNot Nothing Then
            CType(EditObject, tUkolovyListok).CisloPracPomeru = x.Cislo
            CType(EditObject, tUkolovyListok).Pracovnik = x.Zamestnanec
        End If
    End Sub
End Class
End Namespace

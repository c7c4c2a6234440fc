' Runs payment settlement on a cash voucher form and warns about flag mismatches between items.
' When the income or expense amount is validated, ZapisUhradu loads the selected posting template
' and, if its ZapisDoNorritec equals eSaldoPolTyp.Zapocitat, asks SaldoHelper to settle or show
' the balance. The simplified and ERP checkboxes share the Manualne field: a click sets it, and
' the next value change on a voucher with more than one item warns and clears it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class EditPokladnicnyDoklad
    Inherits EditPokladnicnyDokladBase

#Region "Rozpracovane"

#End Region

#Region "Subs"

    Private Sub ZapisUhradu()
        Dim lPredkont As tPredkontaciaPU

        ' When AZ is set, no settlement is attempted.
        If AplikaciaData.SpolocneAppData.AZ Then
            Exit Sub
        End If

        If BLookUpEditPredkont?.EditValue IsNot Nothing Then
            ' EditValue holds the template's Guid key, loaded through the form's own unit of work.
            lPredkont = EditUnitOfWork.GetObjectByKey(Of tPredkontaciaPU)(CType(BLookUpEditPredkont.EditValue, Guid))
            'Teraz mame nacitanu 321 a vieme kuknut ci ma zapisovat do norritec alebo nie. Ak ano, tak tu spustime troochu upravenu logiku na vyrovnavani pre pokladnicny doklad
            If CBool(lPredkont?.ZapisDoNorritec = eSaldoPolTyp.Zapocitat) Then
                ' A missing template makes the comparison Nothing, which CBool turns into False,
                ' so settling is skipped.
                SaldoHelper?.UrobAleboZobrazSaldo()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Both amount fields run the same settlement check once their value is validated.
    ''' </summary>
    Private Sub BCalcEditPrijem_Validated(sender As Object, e As EventArgs) Handles BCalcEditPrijem.Validated
        ZapisUhradu()
    End Sub

    Private Sub BCalcEditVydaj_Validated(sender As Object, e As EventArgs) Handles BCalcEditVydaj.Validated
        ZapisUhradu()
    End Sub

    Private Sub BCheckEditZjednoduseny_Click(sender As Object, e As EventArgs) Handles BCheckEditZjednoduseny.Click
        Manualne = True
    End Sub

    Private Sub BCheckEditERP_Click(sender As Object, e As EventArgs) Handles BCheckEditERP.Click
        Manualne = True
    End Sub

    Private Sub BCheckEditZjednoduseny_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZjednoduseny.EditValueChanged
        ' With Polozky Nothing the comparison is Nothing and counts as False; a single item cannot
        ' mismatch.
        If EditObjectDoklad.Polozky?.Count > 1 Then
            If Manualne Then
                ' Under WelvaTor the warning is suppressed, but the flag is still cleared.
                If Not AplikaciaData.SpolocneAppData.WelvaTor Then
                    Info.Oznam({"Pozor, položky nemajú zhodu v príznaku zjednodušený doklad, na doklade sa uplatní pravidlo podľa poslednej položky."})
                End If
                ' Clearing the flag limits the warning to one per click.
                Manualne = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' Same rule as the simplified flag, applied to the ERP flag.
    ''' </summary>
    Private Sub BCheckEditERP_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditERP.EditValueChanged
        If EditObjectDoklad.Polozky?.Count > 1 Then
            If Manualne Then
                If Not AplikaciaData.SpolocneAppData.WelvaTor Then
                    Info.Oznam({"Pozor, položky nemajú zhodu v príznaku ERP, na doklade sa uplatní pravidlo podľa poslednej položky."})
                End If
                Manualne = False
            End If
        End If
    End Sub

#End Region

End Class

' Writes a payment of a balance item into this cash journal record. If RozuctovanieUhradyJU
' accepts the record, it does the whole write. Otherwise the record gets an expense or income
' side, the payment date, a document number, VAT data scaled by the paid share, and the remaining
' fields copied from the balance.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPenaznyDennik
    Inherits XpoEcoSunRocna

#Region "vlastnosti tabulky"

#Region " - na zapis cez FormModuly "


#Region " - FormModul Uhrada na zapis "

    Public Sub ZapisUhraduDoDennika(pUhrada As tSaldoPol, pSaldo As tSaldo)

        ' When this check passes, Zapis does the whole write and the steps below are skipped.
        If RozuctovanieUhradyJU.PouzitNovy(Me, pSaldo) Then
            RozuctovanieUhradyJU.Zapis(Me, pUhrada, pSaldo)
            Exit Sub
        End If

        If DennikDoklad.AgendaDennik.Devizova Then
        End If

        ' The share of the balance that is paid, e.g. 50 paid on 200 gives 0.25, scales the VAT.
        Dim PomerSald As Decimal = pUhrada.Uhrada / pSaldo.Predpis

        ' Only liabilities and liability proforma invoices are written as expenses; every other
        ' type is written as income.
        If pSaldo.Typ = eTypNorritec.Záväzky Or pSaldo.Typ = eTypNorritec.PredfaktúryZáväzky Then
            UhradaVydaj(pUhrada)
        Else
            UhradaPrijem(pUhrada)
        End If
        Datum = pUhrada.Datum
        DennikDoklad.NastavDruhCislo()
        NastavDphPlnenia()
        UhradaDPH(pSaldo, PomerSald)
        UhradaOstatne(pSaldo, True)
        ' na zaver obsadim chybu Nothingom
        pUhrada.ChybaRozuctovaniaJU = Nothing
    End Sub

    Private Sub UhradaOstatne(pSaldo As tSaldo, Optional ZapisatPoznamku As Boolean = True)
        ' potrebne priznaky
        If ZapisatPoznamku Then Poznamka = pSaldo.DajPoznamkuUhrady()

        ' An organization from another unit of work is looked up by Oid in this one.
        If Uow Is pSaldo.Uow Then
            Organizacia = pSaldo.Organizacia
        Else
            Organizacia = Uow.FindObjectByOid(Of tOrganizacia)(pSaldo.Organizacia.Oid, False)
        End If

        ' pohyb clenenia
        Dim PohybClenenieTmp As tPohybCleneniePenaznyDennik = Uow.FindObjectByOid(Of tPohybCleneniePenaznyDennik)(pSaldo.PohybClenenieOid, False)
        ' If no match is found, the current PohybClenenie is kept.
        If PohybClenenieTmp IsNot Nothing Then PohybClenenie = PohybClenenieTmp

        VS = pSaldo.VarSymbol

        ' Komu stays Nothing when there is no organization.
        Komu = Organizacia?.Nazov
        ' clenenie
        HS = pSaldo.HS
        ' zakazka
        Zakazka = pSaldo.Zakazka
    End Sub
#End Region

#End Region

#End Region

End Class

' Reads the current state of the print dialog's filter controls and converts it into typed values:
' warehouse ids and entities, grid row scope, movement types, document type codes, goods groups,
' an optional date range, an enum choice and print flags. Each getter reads only its own control.
' None of them change state. Option Compare Text makes the Select Case on movement-type tokens
' case-insensitive, so "ve" matches "VE".
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakKarta
    Inherits TlacakEcoSun

    ''' <summary>
    ''' When no warehouse is checked, GetCheckedValues returns Nothing and every warehouse Oid in
    ''' Uow is returned. Otherwise only Oids that appear among the checked values are kept.
    ''' </summary>
    Private Function DajZvoleneSkladyOid() As List(Of Guid)
        Dim ze = BCheckedComboBoxSklady.GetCheckedValues(True, False, False) Is Nothing
        If ze Then
            Dim vsetky = (From s In New DevExpress.Xpo.XPQuery(Of tSklad)(Uow) Select s.Oid).ToList()
            Return vsetky
        Else
            Dim vybrane = (From s In New DevExpress.Xpo.XPQuery(Of tSklad)(Uow)
                           Where BCheckedComboBoxSklady.GetCheckedValues(True, False, False).Cast(Of Guid)().Contains(s.Oid)
                           Select s.Oid).ToList()
            Return vybrane
        End If
    End Function
    ''' <summary>
    ''' Because an empty check list already yields every Oid, the flag is also true when nothing is
    ''' checked.
    ''' </summary>
    Private Function DajZvoleneSklady() As (jeVybraneVsetky As Boolean, zoznam As List(Of tSklad))
        Dim emp = DajZvoleneSkladyOid()
        Dim query = From s In New DevExpress.Xpo.XPQuery(Of tSklad)(Uow) Select s
        Dim vybrane = query.Where(Function(s) emp.Contains(s.Oid)).ToList()
        ' For example, with 5 warehouses in Uow and 5 selected, the flag is true. With 3 of 5
        ' selected, it is false.
        Dim jeVybraneVsetky = query.Count = vybrane.Count
        Return (jeVybraneVsetky, vybrane)
    End Function

    ''' <summary>
    ''' Falls back to marked rows unless the custom-selection switch is on.
    ''' </summary>
    Private Function DajZvolenyVyberZGridu() As Fw.Win.eAkeZaznamyGridu
        If jeVyberZGriduVlastny Then
            Return lObjektRadioVybery.VyberZGridu
        Else
            Return Fw.Win.eAkeZaznamyGridu.OznaceneRiadky
        End If
    End Function

    Private Function DajZvoleneTypyPohybov() As List(Of TlacakPohybySkladKarta.eTypPohybuPolozky)
        Dim lTypy As New List(Of TlacakPohybySkladKarta.eTypPohybuPolozky)
        Dim lString = BCheckedComboBoxEditTypPohybu.EditValue.ToString()
        ' An empty EditValue means no filter, so every eTypPohybuPolozky value is added.
        If String.IsNullOrEmpty(lString) Then
            lTypy.AddRange([Enum].GetValues(GetType(TlacakPohybySkladKarta.eTypPohybuPolozky)).Cast(Of TlacakPohybySkladKarta.eTypPohybuPolozky)())
        Else
            ' For example, "VE, pi" splits to "VE" and " pi". After trimming, these yield [VE,
            ' PI]. Unrecognised tokens are skipped silently.
            Dim lArray = lString.Split(","c)
            For Each lHodnota In lArray
                Select Case lHodnota.Trim()
                    Case "VE"
                        lTypy.Add(TlacakPohybySkladKarta.eTypPohybuPolozky.VE)
                    Case "PE"
                        lTypy.Add(TlacakPohybySkladKarta.eTypPohybuPolozky.PE)
                    Case "VI"
                        lTypy.Add(TlacakPohybySkladKarta.eTypPohybuPolozky.VI)
                    Case "PI"
                        lTypy.Add(TlacakPohybySkladKarta.eTypPohybuPolozky.PI)
                End Select
            Next
        End If
        Return lTypy
    End Function

    Private Function DajZvoleneTypyVE() As String()
        Return DajEmptyIfNothing(BCheckedComboBoxEditTypyVE.GetCheckedValues(False, False, False))
    End Function
    Private Function DajZvoleneTypyVI() As String()
        Return DajEmptyIfNothing(BCheckedComboBoxEditTypyVI.GetCheckedValues(False, False, False))
    End Function
    Private Function DajZvoleneTypyPE() As String()
        Return DajEmptyIfNothing(BCheckedComboBoxEditTypyPE.GetCheckedValues(False, False, False))
    End Function
    Private Function DajZvoleneTypyPI() As String()
        Return DajEmptyIfNothing(BCheckedComboBoxEditTypyPI.GetCheckedValues(False, False, False))
    End Function
    Private Function DajZvoleneTovaroveSkupiny() As String()
        Return DajEmptyIfNothing(BCheckedComboBoxEditTovSkupiny.GetCheckedValues(False, True, False))
    End Function
    ''' <summary>
    ''' Turns Nothing into an empty array so that callers can iterate without checking for null.
    ''' Each checked value must be a String, or the Cast fails.
    ''' </summary>
    Private Function DajEmptyIfNothing(x As IEnumerable(Of Object)) As String()
        Return If(x Is Nothing, New String() {}, x.Cast(Of String).ToArray())
    End Function
    Private Function DajJeZapnutePouzitDatumOdDo() As Boolean
        Return BCheckEditPouzitOdDoDatumy.Checked
    End Function
    Private Function DajZvolenyDatumOd() As Date
        ' Date.MinValue marks "no range" whenever the use-dates checkbox is cleared, whatever the
        ' date editors hold.
        If Not DajJeZapnutePouzitDatumOdDo() Then Return Date.MinValue
        Return CDate(BDateEditDatumOd.EditValue)
    End Function
    Private Function DajZvolenyDatumDo() As Date
        If Not DajJeZapnutePouzitDatumOdDo() Then Return Date.MinValue
        Return CDate(BDateEditDatumDo.EditValue)
    End Function
    Private Function DajZvolenyTypZaznamuOPrijmeAVydaji() As eTypZaznamuOPrijmeAVydaji
        Dim val = BRadioGroupZaznamOPrijmeAVydaji.EditValue
        If val IsNot Nothing AndAlso TypeOf (val) Is eTypZaznamuOPrijmeAVydaji Then Return CType(val, eTypZaznamuOPrijmeAVydaji)
        ' Because the return type is an enum, Nothing yields its zero value, not a null reference.
        Return Nothing
    End Function
    Private Function DajJeZapnuteTlacitCeny() As Boolean
        Return BCheckEditTlacitCeny.Checked
    End Function
    Private Function DajJeZapnuteTlacitStraty() As Boolean
        Return BCheckEditTlacitStraty.Checked
    End Function
    Private Function DajNetlacitKartySNulovymStavom() As Boolean
        Return BCheckEditNetlacitKartySNulovymStavom.Checked
    End Function
End Class
End Namespace

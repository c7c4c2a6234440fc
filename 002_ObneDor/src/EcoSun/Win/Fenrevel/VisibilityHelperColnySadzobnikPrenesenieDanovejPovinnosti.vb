' Works out which customs tariff, country of origin and reverse-charge VAT details to show on a
' document print. The constructor reads the current document row from rptFVDL once and caches
' every flag in read-only fields, so a helper reflects the row that was current when it was built.
' The three document-level properties combine those flags. The two per-item functions first
' require the matching document-level property and only then inspect the tPolFS item.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class VisibilityHelperColnySadzobnikPrenesenieDanovejPovinnosti

    Private ReadOnly tlacitColnySadzobnik As Boolean
    Private ReadOnly tlacitKrajinuPovodu As Boolean
    Private ReadOnly jeMojDokument As Boolean
    Private ReadOnly jePlatcaDph As Boolean
    Private ReadOnly mamPolozkuSkomoditou As Boolean
    Private ReadOnly neuplatnovatRezimDphKomodita As Boolean

    Public Sub New(ByVal rcp As rptFVDL)
        Dim dok = DirectCast(rcp.GetCurrentRow(), tDokladVE)

        Dim typDokladu = dok.Typ
        Dim icdph = dok.ICDPH

        tlacitColnySadzobnik = rcp.RptParDoklad.TlacitColnySadzobnik
        tlacitKrajinuPovodu = rcp.RptParDoklad.TlacitKrajinuPovodu

        Dim mojDokument As Boolean
        ' Only movement type code 200 marks the document as its own; every other code gives False.
        Select Case typDokladu.TypPohybu.Kod
            Case 200
                mojDokument = True
            Case Else
                mojDokument = False
        End Select
        jeMojDokument = mojDokument
        ' The comparison yields Nothing when ICDPH is Nothing, and Nothing = True is not True, so
        ' a missing VAT number counts as not a VAT payer.
        jePlatcaDph = icdph?.StartsWith("SK") = True
        mamPolozkuSkomoditou = dok.MaPolozku_S_Komoditou
        neuplatnovatRezimDphKomodita = typDokladu.NeuplatnovatRezimDphKomodita
    End Sub

    Public ReadOnly Property ZobrazColnySadzobnik As Boolean
        Get
            ' Shown either when the print parameter asks for it or for an own document of an SK
            ' VAT payer, even with the parameter off.
            Return tlacitColnySadzobnik Or (jeMojDokument And jePlatcaDph)
        End Get
    End Property

    Public ReadOnly Property ZobrazKrajinuPovodu As Boolean
        Get
            Return tlacitKrajinuPovodu Or (jeMojDokument And jePlatcaDph)
        End Get
    End Property

    Public ReadOnly Property ZobrazPrenesenieDanovejPovinnosti As Boolean
        Get
            Return jeMojDokument And jePlatcaDph And mamPolozkuSkomoditou And Not neuplatnovatRezimDphKomodita
        End Get
    End Property

    Public Function DajMozemZobrazColnySadzobnik(polozka As tPolFS) As Boolean
        If ZobrazColnySadzobnik Then
            Dim colnySadzobnik = polozka.Katalog?.ColnySadzobnik
            If colnySadzobnik IsNot Nothing Then
                Dim maKod = String.IsNullOrEmpty(colnySadzobnik.Kod) = False
                Dim jeKomodita = colnySadzobnik.Komodita
                ' maKod is required in both branches, so with tlacitColnySadzobnik set the result
                ' is just maKod. Example: Kod "x" and Komodita False gives True when printing is
                ' requested and False otherwise. Without the parameter, the tariff must also be a
                ' commodity and the document type must not exclude the commodity VAT regime.
                Return maKod And If(tlacitColnySadzobnik, jeKomodita Or maKod, jeKomodita And Not neuplatnovatRezimDphKomodita)
            End If
        End If
        Return False
    End Function

    Public Function DajMozemZobrazKrajinuPovodu(polozka As tPolFS) As Boolean
        If ZobrazKrajinuPovodu Then
            Dim krajinaPovoduZPolFS = polozka.IntrastatKrajinaPovodu
            Dim krajinaPovoduzKatalogu = polozka?.SkladKarta?.Katalog?.KrajinaPovodu
            ' The item's own Intrastat country takes precedence, and the catalogue country is only
            ' a fallback when the item has none.
            If krajinaPovoduZPolFS IsNot Nothing Then
                Dim maKrajinu = String.IsNullOrEmpty(krajinaPovoduZPolFS.Skratka2) = False
                ' Both branches still require tlacitKrajinuPovodu, so an own SK document alone
                ' never shows a per-item country.
                Return maKrajinu And tlacitKrajinuPovodu
            ElseIf krajinaPovoduzKatalogu IsNot Nothing Then
                Dim maKrajinu = String.IsNullOrEmpty(krajinaPovoduzKatalogu.Skratka2) = False
                Return maKrajinu And tlacitKrajinuPovodu
            End If
        End If
        Return False
    End Function
End Class

End Namespace

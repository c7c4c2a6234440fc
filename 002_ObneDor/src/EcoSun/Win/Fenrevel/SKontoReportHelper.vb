' Builds the cash-discount sentence printed on an invoice report. The constructor takes the
' report's current row as the document and resolves the currency code once. ZobrazSKonto tells the
' report whether to show the text, and DajSKontoText sums the item totals, picks a deadline and
' formats the discount amounts.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Pomocná trieda určená pre generovanie textovej informácie o skonte.
''' V  zadaní sa požaduje generovať takú informáciu v reporty faktúry.
''' Táto informácia sa má generovať iba v prípade, že doklad pod eviduje
''' na zľavu spĺňajúcu určené podmienky.
'''
''' </summary>
Public Class SKontoReportHelper
    Private ReadOnly mena As String
    Private ReadOnly doklad As tDoklad


    Public Sub New(ByVal rcp As Fw.Win.rptData, Optional mena As String = "€")
        doklad = CType(rcp.GetCurrentRow(), tDoklad)
        Dim shopDoklad = CType(doklad, tDokladFenrevelShop)
        Dim modina = shopDoklad.Mena
        ' The document's own currency code wins; the optional argument is used only when that code
        ' is null or empty.
        Me.mena = If(String.IsNullOrEmpty(modina?.KodMeny), mena, modina?.KodMeny)
    End Sub

    Public ReadOnly Property ZobrazSKonto() As Boolean
        Get
            ' A discount percentage of exactly zero hides the sentence.
            Return doklad.Typ.SkontoPercento <> 0.00D
        End Get
    End Property


    Public Function DajSKontoText() As String
        ' Generovania textovej informácie o výške skontovanej čiastky a čiastky bez skonta.


        Dim suma As Decimal
        Dim DPH As Decimal

        Dim skontoPercento As Decimal
        Dim skontoDni As Integer
        Dim sumaSkonto As Double
        Dim sumaSkontoDPH As Double
        Dim datumDoKedy As Date
        Dim polozky = doklad.PolozkyBase.Cast(Of tPol)()

        ' Foreign-currency documents sum the Zah item columns instead of the base ones.
        If Not CType(doklad, tDokladFenrevelShop).ZadavatVCudzejMene Then
            suma = polozky.Sum(Function(p) p.CelkomBezDph)
            DPH = polozky.Sum(Function(p) p.CelkomDph)
        Else
            suma = polozky.Sum(Function(p) p.CelkomBezDphZah)
            DPH = polozky.Sum(Function(p) p.CelkomDphZah)
        End If


        With doklad.Typ
            skontoDni = .SkontoDni
            skontoPercento = .SkontoPercento

        End With
        ' A positive day count counts from the document date, so 14 days from 1 March gives 15
        ' March; otherwise the payment date is used.
        datumDoKedy = If(skontoDni > 0, CType(doklad, tDokladFenrevelShop).Datum.AddDays(skontoDni), DajDatumUhrady())
        ' Both amounts are percentages of the summed totals: 200 at 2 % gives 200 / 100 * 2 = 4.
        sumaSkonto = Convert.ToDouble(suma) / 100.0 * Convert.ToDouble(skontoPercento)
        sumaSkontoDPH = Convert.ToDouble(DPH) / 100.0 * Convert.ToDouble(skontoPercento)

        Return String.Format("Pri platbe do {0:d}, máte nárok na skonto {1:n2}% t.j. {2:n2} {3} zo sumy bez DPH, {4:n2} {5} zo sumy s DPH.", datumDoKedy, skontoPercento, sumaSkonto, mena, sumaSkontoDPH, mena)

    End Function


    ''' <summary>
    ''' Takes DatumUhrady for tDokladVE and tDokladODPFV documents, and the document date for all
    ''' others.
    ''' </summary>
    Private Function DajDatumUhrady() As Date
        If TypeOf doklad Is tDokladVE Then Return CType(CType(doklad, tDokladVE), tDokladPEVE).DatumUhrady
        If TypeOf doklad Is tDokladODPFV Then Return CType(CType(doklad, tDokladODPFV), tDokladOPF).DatumUhrady
        Return CType(doklad, tDokladFenrevelShop).Datum
    End Function
End Class
End Namespace

' Holds receipt data with its line items, the issuing organization and the selling unit, and
' renders a receipt as Slovak-language plain text. ResponseData wraps one ReceiptData.
' ReceiptData.ToString reads Organization, Unit and Items, so these must be set before it is
' called. The text starts with headers and identifiers, then gives a per-VAT-rate summary computed
' from item prices, then lists each item.
Option Strict On
Option Explicit On
Imports System.Globalization
Imports System.Text
Imports System.Xml.Serialization


''' <summary>
''' One receipt line. ToString groups lines by VatRate and prints Price under the with-VAT heading,
''' summing Price per rate for the summary.
''' </summary>
Public Class ReceiptItemData

    Public Property Name As String
    Public Property ItemType As String
    Public Property Quantity As Decimal
    Public Property VatRate As Decimal
    Public Property Price As Decimal



End Class




Public Class OrganizationData

    Public Property BuildingNumber As String
    Public Property Country As String
    Public Property Dic As String
    Public Property IcDph As String
    Public Property Ico As String
    Public Property Municipality As String
    Public Property Name As String
    Public Property PostalCode As String
    Public Property PropertyRegistrationNumber As String
    Public Property StreetName As String
    Public Property VatPayer As Boolean
End Class


Public Class UnitData

    Public Property CashRegisterCode As String
    Public Property BuildingNumber As String
    Public Property Country As String
    Public Property Municipality As String
    Public Property PostalCode As String
    Public Property PropertyRegistrationNumber As String
    Public Property StreetName As String
    Public Property Name As String
    Public Property UnitType As String

End Class


Public Class ReceiptData

    ''' <summary>
    ''' Only UF is used, and only by comparing its name text with the string Type. The comparison is
    ''' case-sensitive, so "uf" does not match.
    ''' </summary>
    Private Enum eTypBlocku

        PD

        UF

    End Enum

    Public Property ReceiptId As String

    Public Property Ico As String

    Public Property CashRegisterCode As String

    Public Property IssueDate As String
    Public Property CreateDate As String

    Public Property CustomerId As String
    Public Property Dic As String

    Public Property IcDph As String

    Public Property InvoiceNumber As String

    Public Property Okp As String


    Public Property Paragon As Boolean

    Public Property ParagonNumber As String

    Public Property Pkp As String

    Public Property ReceiptNumber As Integer

    Public Property Type As String

    Public Property TaxBaseBasic As Nullable(Of Double)
    Public Property TaxBaseReduced As Nullable(Of Double)

    Public Property TotalPrice As Double

    Public Property FreeTaxAmount As Nullable(Of Double)
    Public Property VatAmountBasic As Nullable(Of Double)
    Public Property VatAmountReduced As Nullable(Of Double)

    Public Property VatRateBasic As Nullable(Of Double)
    Public Property VatRateReduced As Nullable(Of Double)

    Public Property Items As List(Of ReceiptItemData)

    Public Property Organization As OrganizationData

    Public Property Unit As UnitData

    ''' <summary>
    ''' Organization and Unit are dereferenced before any check, so a receipt missing either throws
    ''' NullReferenceException instead of returning an error text.
    ''' </summary>
    Public Overrides Function ToString() As String

        Dim CLang = CultureInfo.CreateSpecificCulture("sk-SK")

        Dim vystup As New StringBuilder()

        vystup.AppendLine(Organization.Name)
        vystup.AppendLine($"{Organization.StreetName} {Organization.BuildingNumber}, {Organization.PostalCode} {Organization.Municipality}, {Organization.Country}")
        vystup.AppendLine()
        vystup.AppendLine("Predajné miesto:")
        vystup.AppendLine($"{Unit.StreetName} {Unit.BuildingNumber}, {Unit.PostalCode} {Unit.Municipality}, {Unit.Country}")

        vystup.AppendLine()
        vystup.AppendLine($"DIČ: {Dic}")
        vystup.AppendLine($"IČ DPH: {IcDph}")
        vystup.AppendLine($"IČO: {Ico}")
        vystup.AppendLine()
        vystup.AppendLine($"Kód pokladnice: {CashRegisterCode}")
        vystup.AppendLine($"Dátum a čas vyhotovenia: {CreateDate}")
        vystup.AppendLine($"Poradové číslo dokladu: {ReceiptNumber}")


        ' A UF receipt never yields the receipt text. The lines built so far are discarded, and
        ' one of two error strings is returned depending on whether InvoiceNumber is set.
        If Type = eTypBlocku.UF.ToString() Then

            If InvoiceNumber Is Nothing Then

                Return "Chyba - bloček je typu UF a nemá číslo faktúry"

            End If

            Return "Chyba - bloček je typu UF"


        ElseIf Items Is Nothing Then

            ' Reached only when Type is not UF. An empty but non-null list passes this check and
            ' prints header rows with no entries under them.
            Return "Chyba - bloček nemá položky"
        End If
        vystup.AppendFormat($"Celková suma dokladu: {TotalPrice:C}{Environment.NewLine}")


        vystup.AppendLine()
        vystup.AppendLine($"{"Sadzba:",-10}{"Bez DPH:",10}{"DPH:",10}")

        ' Items sharing a VatRate form one row, highest rate first. For example, prices 10 and 2
        ' at rate 20 plus 5 at rate 10 give a 20% row summing to 12, then a 10% row of 5.
        Dim vSadzby As IOrderedEnumerable(Of IGrouping(Of Decimal, ReceiptItemData)) = Items.GroupBy(Function(i) i.VatRate).OrderByDescending(Function(g) g.Key)
        For Each sadzba In vSadzby
            Dim taxRate As Decimal = sadzba.Key
            Dim sTaxRate = $"{taxRate:N0}%"
            Dim sumVatItems As Decimal = Aggregate i In sadzba Into Sum(i.Price)
            ' The VAT column is the group's gross sum minus the amount DajCenaBezDph returns for
            ' it, so the two printed values add up to that sum.
            Dim sumNonVatItems As Decimal = DajCenaBezDph(sumVatItems, taxRate)

            ' The -10 width left-aligns the rate in ten characters and the 10 width right-aligns
            ' each amount, matching the header row.
            vystup.AppendFormat(CLang, $"{sTaxRate,-10}{sumNonVatItems,10:C}{sumVatItems - sumNonVatItems,10:C}{Environment.NewLine}")
        Next

        vystup.AppendLine($"{Environment.NewLine}Položky:          Spolu s DPH:")

        For Each polozka In Items
            vystup.AppendLine($"{polozka.Name}")
            ' Quantity is printed with two decimals and a trailing x, while the rate below is
            ' printed with none.
            Dim sQuantity = $"{polozka.Quantity:N2}x"
            Dim sTaxRate = $"{polozka.VatRate:N0}%"
            vystup.AppendFormat(CLang, $"{sQuantity,-10}{sTaxRate,10}{polozka.Price,10:C}{Environment.NewLine}{Environment.NewLine}")
        Next
        Return vystup.ToString()

    End Function

End Class

''' <summary>
''' Carries a single receipt under the Receipt property.
''' </summary>
Public Class ResponseData

    Public Property Receipt As ReceiptData

End Class

' Maps the payment-instruction and document-level allowance and charge parts of a Peppol BIS 3
' document onto UBL XML elements, as classes nested inside PeppolBis3Document. XmlSerializer
' attributes give each property its element name and namespace, and DataAnnotations attributes
' carry the checks run during validation. Payee bank accounts are held in an ignored list and
' serialized through a single-item proxy property, so each payment instruction carries at most one
' account. A card account without an explicit network ID falls back to a computed placeholder, so
' its Required check passes once card data is present.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data.Extensions
Imports System.ComponentModel.DataAnnotations
Imports System.Xml.Serialization
Imports System.Xml

Namespace Global.ObneDor.EcoSun.Data
Partial Public Class Peppol
Inherits PeppolBase

    Partial Public MustInherit Class PeppolBis3Document
        Implements IXmlSerializable

        Partial Public Class PeppolPaymentMeans
            ''' <summary>
            ''' Holds the code as element text and its name as an attribute of the same element.
            ''' </summary>
            <XmlElement("PaymentMeansCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property PaymentMeansCode As PeppolPaymentMeansPaymentMeansCodeValue

            ''' <summary>
            ''' CustomValidationAttribute resolves the named method on Peppol by its string name, so
            ''' renaming that method silently breaks this check.
            ''' </summary>
            <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDatum")>
            <XmlElement("PaymentDueDate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P008_BT9_PaymentDueDate As String

            <XmlElement("PaymentID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
            Public Property P112_BT83_PaymentID As String

            ''' <summary>
            ''' Excluded from XML and used by the code as the real store, so callers work with a
            ''' list while the wire format allows a single element.
            ''' </summary>
            <XmlIgnore>
            Public Property PayeeFinancialAccount As List(Of PeppolPaymentMeansPayeeFinancialAccount)

            ''' <summary>
            ''' Proxy that XmlSerializer reads and writes in place of the list, exposing at most its
            ''' first entry.
            ''' </summary>
            <XmlElement("PayeeFinancialAccount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property PayeeFinancialAccountXml As PeppolPaymentMeansPayeeFinancialAccount
                Get
                    ' Throws rather than quietly dropping accounts, because serializing two or
                    ' more would otherwise emit only the first; the message asks for each further
                    ' account to be given as a separate payment instruction.
                    If PayeeFinancialAccount IsNot Nothing AndAlso PayeeFinancialAccount.Count > 1 Then Throw New InvalidOperationException("Jedna platobná inštrukcia môže obsahovať najviac jeden bankový účet. Ďalší účet zadajte ako samostatnú platobnú inštrukciu (BG-17).")
                    ' Returns Nothing both when the list is Nothing and when it is empty, so no
                    ' element is written in either case.
                    Return PayeeFinancialAccount?.FirstOrDefault
                End Get
                Set(value As PeppolPaymentMeansPayeeFinancialAccount)
                    ' Always replaces the list, so after deserialization or any assignment it
                    ' holds zero or one entries and is never Nothing.
                    PayeeFinancialAccount = New List(Of PeppolPaymentMeansPayeeFinancialAccount)
                    ' Assigning Nothing leaves an empty list rather than a list holding Nothing.
                    If value IsNot Nothing Then PayeeFinancialAccount.Add(value)
                End Set
            End Property

            <XmlElement("CardAccount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property CardAccount As PeppolPaymentMeansCardAccount

            <XmlElement("PaymentMandate", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
            Public Property PaymentMandate As PeppolPaymentMeansPaymentMandate

            ''' <summary>
            ''' Anonymous, so no named schema type is produced for this nested value class; the same
            ''' applies to the other nested classes here.
            ''' </summary>
            <XmlType(AnonymousType:=True)>
            Public Class PeppolPaymentMeansPaymentMeansCodeValue
                ''' <summary>
                ''' The element's text content, checked both by the named method on Peppol and by
                ''' Required, which rejects a missing value.
                ''' </summary>
                <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolFormuUhrady")>
                <Required(ErrorMessage:="Údaj Kód typu spôsobu platby (BT81) musí byť vyplnený")>
                <XmlText>
                Public Property P110_BT81_PaymentMeansCode As String

                <XmlAttribute("name")>
                Public Property P111_BT82_name As String

            End Class

            <XmlType(AnonymousType:=True)>
            Public Class PeppolPaymentMeansPayeeFinancialAccount
                ''' <summary>
                ''' Excluded from serialization and carries no data into the XML; the same holds for
                ''' the matching ignored properties in the card, mandate and allowance/charge
                ''' classes.
                ''' </summary>
                <XmlIgnore>
                Public Property P117_BG17_totoJeLenInfoZeP117JeLenGroupANevyplnaSa As String

                ''' <summary>
                ''' Required makes validation fail for an account entry that has no identifier, even
                ''' though the element itself is optional on PaymentMeans.
                ''' </summary>
                <Required(ErrorMessage:="Údaj Identifikátor platobného účtu (BT84) musí byť vyplnený")>
                <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P118_BT84_ID As String

                <XmlElement("Name", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P119_BT85_Name As String

                <XmlElement("FinancialInstitutionBranch", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property FinancialInstitutionBranch As PeppolPaymentMeansPayeeFinancialAccountFinancialInstitutionBranch

                <XmlType(AnonymousType:=True)>
                Public Class PeppolPaymentMeansPayeeFinancialAccountFinancialInstitutionBranch
                    <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P120_BT86_ID As String

                End Class

            End Class

            <XmlType(AnonymousType:=True)>
            Public Class PeppolPaymentMeansCardAccount
                <XmlIgnore>
                Public Property P121_BG18_totoJeLenInfoZeP121JeLenGroupANevyplnaSa As String

                <Required(ErrorMessage:="Údaj Číslo primárneho účtu platobnej karty (BT87) musí byť vyplnený")>
                <XmlElement("PrimaryAccountNumberID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P122_BT87_PrimaryAccountNumberID As String

                ''' <summary>
                ''' Backing field for NetworkID; it stays Nothing until a value is assigned
                ''' explicitly or read from XML.
                ''' </summary>
                Private cardNetworkID As String
                ''' <summary>
                ''' Because the getter can fill in a default, Required only fails when no network ID
                ''' is set and no card data is present.
                ''' </summary>
                <Required(ErrorMessage:="Použitý CardAccount musí obsahovať NetworkID")>
                <XmlElement("NetworkID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property NetworkID As String
                    Get
                        ' An explicitly set, non-blank value always wins.
                        If Not String.IsNullOrWhiteSpace(cardNetworkID) Then Return cardNetworkID
                        ' With card data but no network ID, "NA" is returned; for example, setting
                        ' only the primary account number serializes NetworkID as NA.
                        If Not String.IsNullOrWhiteSpace(P122_BT87_PrimaryAccountNumberID) OrElse Not String.IsNullOrWhiteSpace(P123_BT88_HolderName) Then Return "NA"
                        ' With no network ID and no card data the element is omitted, and Required
                        ' reports the error.
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Stores the value as given; a blank value is treated as unset by the
                        ' getter.
                        cardNetworkID = value
                    End Set
                End Property

                <XmlElement("HolderName", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P123_BT88_HolderName As String

            End Class

            <XmlType(AnonymousType:=True)>
            Public Class PeppolPaymentMeansPaymentMandate
                <XmlIgnore>
                Public Property P124_BG19_totoJeLenInfoZeP124JeLenGroupANevyplnaSa As String

                <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                Public Property P125_BT89_ID As String

                ''' <summary>
                ''' Optional nested account of the payer; when Nothing, no element is written.
                ''' </summary>
                <XmlElement("PayerFinancialAccount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>
                Public Property PayerFinancialAccount As PeppolPaymentMeansPaymentMandatePayerFinancialAccount

                <XmlType(AnonymousType:=True)>
                Public Class PeppolPaymentMeansPaymentMandatePayerFinancialAccount
                    <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>
                    Public Property P127_BT91_ID As String

                End Class

            End Class

        End Class

        <XmlType(AnonymousType:=True)>
        Public Class PeppolAllowanceCharge
            <XmlIgnore>
            Public Property P128_BG20_totoJeLenInfoZeP128JeLenGroupANevyplnaSa As String

            ''' <summary>
            ''' Order values fix the element sequence: ChargeIndicator, reason code, reason,
            ''' multiplier, Amount, BaseAmount, TaxCategory. XmlSerializer requires Order on every
            ''' serialized member once any member uses it.
            ''' </summary>
            <XmlElement("ChargeIndicator", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>
            Public Property ChargeIndicator As String = "false"

            ''' <summary>
            ''' Required on a reference type only checks that the amount object exists, not its
            ''' contents.
            ''' </summary>
            <Required(ErrorMessage:="Údaj Suma zrážky na úrovni dokladu (BT92) musí byť vyplnený")>
            <XmlElement("Amount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=4)>
            Public Property P129_BT92_Amount As PeppolAmountValue

            <XmlElement("BaseAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=5)>
            Public Property P130_BT93_BaseAmount As PeppolAmountValue

            ''' <summary>
            ''' Kept as a string, so the numeric text is written exactly as supplied.
            ''' </summary>
            <XmlElement("MultiplierFactorNumeric", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>
            Public Property P131_BT94_MultiplierFactorNumeric As String

            <XmlElement("TaxCategory", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=6)>
            Public Property TaxCategory As PeppolAllowanceChargeTaxCategory

            <XmlElement("AllowanceChargeReason", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>
            Public Property P134_BT97_AllowanceChargeReason As String

            <XmlElement("AllowanceChargeReasonCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>
            Public Property P135_BT98_AllowanceChargeReasonCode As String

            <XmlType(AnonymousType:=True)>
            Public Class PeppolAllowanceChargeTaxCategory
                ''' <summary>
                ''' The category identifier is mandatory whenever a tax category is attached, while
                ''' TaxCategory itself carries no Required check.
                ''' </summary>
                <Required(ErrorMessage:="Údaj Kód kategórie DPH pre zrážku na úrovni dokladu (BT95) musí byť vyplnený")>
                <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>
                Public Property P132_BT95_ID As String

                ''' <summary>
                ''' Percent is kept as text and written exactly as given.
                ''' </summary>
                <XmlElement("Percent", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>
                Public Property P133_BT96_Percent As String

                <XmlElement("TaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=2)>
                Public Property TaxScheme As PeppolTaxScheme

            End Class

        End Class

        <XmlType(AnonymousType:=True)>
        Partial Public Class PeppolChargeAllowanceCharge
            <XmlIgnore>
            Public Property P136_BG21_totoJeLenInfoZeP136JeLenGroupANevyplnaSa As String

            ''' <summary>
            ''' Defaults to "true", which marks the same UBL element as a charge, the counterpart of
            ''' the allowance class above.
            ''' </summary>
            <XmlElement("ChargeIndicator", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>
            Public Property ChargeIndicator As String = "true"

            ''' <summary>
            ''' Same ordering scheme as the allowance class, so both produce elements in the same
            ''' sequence.
            ''' </summary>
            <Required(ErrorMessage:="Údaj Suma prirážky na úrovni dokladu (BT99) musí byť vyplnený")>
            <XmlElement("Amount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=4)>
            Public Property P137_BT99_Amount As PeppolAmountValue

            <XmlElement("BaseAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=5)>
            Public Property P138_BT100_BaseAmount As PeppolAmountValue

            ''' <summary>
            ''' Written third, after the reason elements, because of its Order value.
            ''' </summary>
            <XmlElement("MultiplierFactorNumeric", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>
            Public Property P139_BT101_MultiplierFactorNumeric As String

        End Class

    End Class

End Class
End Namespace

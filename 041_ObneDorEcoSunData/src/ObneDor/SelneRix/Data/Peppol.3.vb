Imports ObneDor.EcoSun.Data
Imports System.Xml.Serialization
Imports System.ComponentModel.DataAnnotations

Namespace Global.ObneDor.EcoSun.Data
Partial Public Class Peppol
    Inherits PeppolBase

    Partial Public MustInherit Class PeppolBis3Document
        Implements Xml.Serialization.IXmlSerializable

        ''' <summary>Zľava alebo prirážka na úrovni dokladu</summary>
        Partial Public Class PeppolChargeAllowanceCharge
            ''' <summary>Kategória DPH pre zľavu alebo prirážku na úrovni dokladu</summary>
            <XmlElement("TaxCategory", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=6)> _
            Public Property TaxCategory As PeppolChargeAllowanceChargeTaxCategory

            ''' <summary>BT-104 | E-faktúra | 0..1 | Dôvod zľavy alebo prirážky na úrovni dokladu</summary>
            <XmlElement("AllowanceChargeReason", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)> _
            Public Property P151_BT104_AllowanceChargeReason As String

            ''' <summary>BT-105 | E-faktúra | 0..1 | Kód dôvodu zľavy alebo prirážky na úrovni dokladu</summary>
            <XmlElement("AllowanceChargeReasonCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)> _
            Public Property P152_BT105_AllowanceChargeReasonCode As String

            ''' <summary>Kategória DPH pre zľavu alebo prirážku na úrovni dokladu</summary>
            <XmlType(AnonymousType:=True)> _
            Public Class PeppolChargeAllowanceChargeTaxCategory
                ''' <summary>BT-102 | E-faktúra | 1x | Kód kategórie DPH pre prirážku na úrovni dokladu | Hodnota musí byť vyplnená</summary>
                <Required(ErrorMessage:="Údaj Kód kategórie DPH pre prirážku na úrovni dokladu (BT102) musí byť vyplnený")> _
                <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)> _
                Public Property P140_BT102_ID As String

                ''' <summary>BT-103 | E-faktúra | 0..1 | Sadzba DPH pre prirážku na úrovni dokladu</summary>
                <XmlElement("Percent", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)> _
                Public Property P150_BT103_Percent As String

                ''' <summary>Schéma dane</summary>
                <XmlElement("TaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=2)> _
                Public Property TaxScheme As PeppolTaxScheme

            End Class

        End Class

        ''' <summary>Údaje o celkových súčtoch dokladu vo formáte PEPPOL BIS 3 (Standard N)</summary>
        <XmlType(AnonymousType:=True)> _
        Public Class PeppolLegalMonetaryTotal
            ''' <summary>
            ''' znacka ze jde o buttom nebo o prazdnou group ve E-faktura
            ''' </summary>
            <XmlIgnore()> _
            Public Property P153_BG22_totoJeLenInfoZeP153JeLenGroupANevyplnaSa As String

            ''' <summary>BT-106 | E-faktúra | 1x | Súčet čistých súm riadkov eFaktúry | Hodnota musí byť vyplnená</summary>
            <Required(ErrorMessage:="Údaj Súčet čistých súm riadkov eFaktúry (BT106) musí byť vyplnený")> _
            <CustomValidation(GetType(Peppol), "CustomValidation_ValidujPeppolDesatinneCislo")> _
            <XmlElement("LineExtensionAmount", Order:=0, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P154_BT106_LineExtensionAmount As PeppolAmountValue

            ''' <summary>BT-107 | E-faktúra | 0..1 | Súčet zliav uvedených na úrovni dokladu | Suma celkových zliav dokladu, bez príslušného DPH</summary>
            <XmlElement("AllowanceTotalAmount", Order:=3, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P155_BT107_AllowanceTotalAmount As PeppolAmountValue

            ''' <summary>BT-108 | E-faktúra | 0..1 | Súčet prirážok uvedených na úrovni dokladu | Suma celkových príplatkov dokladu, bez príslušného DPH</summary>
            <XmlElement("ChargeTotalAmount", Order:=4, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P156_BT108_ChargeTotalAmount As PeppolAmountValue

            ''' <summary>BT-109 | E-faktúra | 1x | Celková suma eFaktúry bez DPH | Hodnota musí byť vyplnená</summary>
            <Required(ErrorMessage:="Údaj Celková suma eFaktúry bez DPH (BT109) musí byť vyplnený")> _
            <XmlElement("TaxExclusiveAmount", Order:=1, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P157_BT109_TaxExclusiveAmount As PeppolAmountValue

            ''' <summary>BT-112 | E-faktúra | 1x | Celková suma eFaktúry vrátane DPH | Hodnota musí byť vyplnená</summary>
            <Required(ErrorMessage:="Údaj Celková suma eFaktúry vrátane DPH (BT112) musí byť vyplnený")> _
            <XmlElement("TaxInclusiveAmount", Order:=2, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P160_BT112_TaxInclusiveAmount As PeppolAmountValue

            ''' <summary>BT-113 | E-faktúra | 0..1 | Suma vopred uhradených súm</summary>
            <XmlElement("PrepaidAmount", Order:=5, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P161_BT113_PrepaidAmount As PeppolAmountValue

            ''' <summary>BT-114 | E-faktúra | 0..1 | Suma zaokrúhľovania</summary>
            <XmlElement("PayableRoundingAmount", Order:=6, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P162_BT114_PayableRoundingAmount As PeppolAmountValue

            ''' <summary>BT-115 | E-faktúra | 1x | Splatná suma na úhradu | Hodnota musí byť vyplnená</summary>
            <Required(ErrorMessage:="Údaj Splatná suma na úhradu (BT115) musí byť vyplnený")> _
            <XmlElement("PayableAmount", Order:=7, Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P163_BT115_PayableAmount As PeppolAmountValue

        End Class


        ''' <summary>Údaje o odoslaní doplňujúceho dokumentu</summary>
        <XmlType(AnonymousType:=True)> _
        Partial Public Class PeppolAdditionalDocumentReference
            ''' <summary>
            ''' znacka ze jde o buttom nebo o prazdnou group ve E-faktura
            ''' </summary>
            <XmlIgnore()> _
            Public Property P172_BG24_totoJeLenInfoZeP172JeLenGroupANevyplnaSa As String

            ''' <summary>Odkaz na podporný dokument.</summary>
            <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property ID As PeppolAdditionalDocumentReferenceIDValue


            ''' <summary>BT-123 | E-faktúra | 0..1 | Opis dokumentu</summary>
            <XmlElement("DocumentDescription", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P174_BT123_DocumentDescription As String

            ''' <summary>Príloha s podporným dokumentom (vložený dokument alebo externý odkaz)</summary>
            <XmlElement("Attachment", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property Attachment As PeppolAdditionalDocumentReferenceAttachment

            ''' <summary>Odkaz na podporný dokument.</summary>
            <XmlType(AnonymousType:=True)> _
            Public Class PeppolAdditionalDocumentReferenceIDValue
                ''' <summary>BT-122 | E-faktúra | 1x | Odkaz na podporný dokument | Hodnota musí byť vyplnená</summary>
                <Required(ErrorMessage:="Údaj Odkaz na podporný dokument (BT122) musí byť vyplnený")> _
                <XmlText()> _
                Public Property P173_BT122_ID As String

            End Class

            ''' <summary>Príloha s podporným dokumentom (vložený dokument alebo externý odkaz)</summary>
            <XmlType(AnonymousType:=True)> _
            Partial Public Class PeppolAdditionalDocumentReferenceAttachment
                ''' <summary>
                ''' znacka ze jde o buttom nebo o prazdnou group ve E-faktura
                ''' </summary>
                <XmlIgnore()> _
                Public Property P176_BT125_totoJeLenInfoZeP176JeLenGroupANevyplnaSa As String


                ''' <summary>BT-125 | E-faktúra | 0..1 | Vložený podporný dokument</summary>
                <XmlElement("EmbeddedDocumentBinaryObject", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property EmbeddedDocumentBinaryObject As PeppolAdditionalDocumentReferenceAttachmentEmbeddedDocumentBinaryObjectValue


                ''' <summary>Externý odkaz na podporný dokument</summary>
                <XmlElement("ExternalReference", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
                Public Property ExternalReference As PeppolAdditionalDocumentReferenceAttachmentExternalReference

                ''' <summary>Binárne kódovaný podporný dokument, vložený do eFaktúry, napríklad PDF.</summary>
                <XmlType(AnonymousType:=True)> _
                Partial Public Class PeppolAdditionalDocumentReferenceAttachmentEmbeddedDocumentBinaryObjectValue

                End Class

            End Class

        End Class

        ''' <summary>Súhrnné špecifikácie DPH pre faktúru vo formáte PEPPOL BIS 3 (Standard N)</summary>
        <XmlType(AnonymousType:=True)> _
        Public Class PeppolTaxTotalAccountingCurrency
            ''' <summary>BT-111 | E-faktúra | 0..1 | Celková suma DPH za eFaktúru v účtovnej mene</summary>
            <XmlElement("TaxAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P159_BT111_TaxAmount As PeppolAmountValue

        End Class

        ''' <summary>Súhrnné špecifikácie DPH pre faktúru vo formáte PEPPOL BIS 3 (Standard N)</summary>
        <XmlType(AnonymousType:=True)> _
        Public Class PeppolTaxTotal
            ''' <summary>BT-110 | E-faktúra | 1x | Celková suma DPH za eFaktúru | Hodnota musí byť vyplnená</summary>
            <Required(ErrorMessage:="Údaj Celková suma DPH za eFaktúru (BT110) musí byť vyplnený")> _
            <XmlElement("TaxAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
            Public Property P158_BT110_TaxAmount As PeppolAmountValue

            ''' <summary>BG-23 | E-faktúra | 1..n | ROZDELENIE DPH</summary>
            <Required(ErrorMessage:="Údaj ROZDELENIE DPH (BG23) musí byť vyplnený")> _
            <XmlElement("TaxSubtotal", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
            Public Property P164_BG23_TaxSubtotal As List(Of PeppolTaxTotalTaxSubtotal)


            ''' <summary>BG-23 | E-faktúra | 1..n | ROZDELENIE DPH</summary>
            <XmlType(AnonymousType:=True)> _
            Public Class PeppolTaxTotalTaxSubtotal
                ''' <summary>
                ''' znacka ze jde o buttom nebo o prazdnou group ve E-faktura
                ''' </summary>
                <XmlIgnore()> _
                Public Property P164_BG23_totoJeLenInfoZeP164JeLenGroupANevyplnaSa As String

                ''' <summary>BT-116 | E-faktúra | 1x | Základ dane za kategóriu DPH | Hodnota musí byť vyplnená</summary>
                <Required(ErrorMessage:="Údaj Základ dane za kategóriu DPH (BT116) musí byť vyplnený")> _
                <XmlElement("TaxableAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P165_BT116_TaxableAmount As PeppolAmountValue

                ''' <summary>BT-117 | E-faktúra | 1x | Suma dane za kategóriu DPH | Hodnota musí byť vyplnená</summary>
                <Required(ErrorMessage:="Údaj Suma dane za kategóriu DPH (BT117) musí byť vyplnený")> _
                <XmlElement("TaxAmount", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                Public Property P166_BT117_TaxAmount As PeppolAmountValue

                ''' <summary>Kategória DPH</summary>
                <XmlElement("TaxCategory", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
                Public Property TaxCategory As PeppolTaxTotalTaxSubtotalTaxCategory

                ''' <summary>Kategória DPH</summary>
                <XmlType(AnonymousType:=True)> _
                Public Class PeppolTaxTotalTaxSubtotalTaxCategory
                    ''' <summary>BT-118 | E-faktúra | 1x | Kód kategórie DPH | Hodnota musí byť vyplnená</summary>
                    <Required(ErrorMessage:="Údaj Kód kategórie DPH (BT118) musí byť vyplnený")> _
                    <XmlElement("ID", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                    Public Property P167_BT118_ID As String

                    ''' <summary>BT-119 | E-faktúra | 0..1 | Sadzba DPH</summary>
                    <XmlElement("Percent", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                    Public Property P169_BT119_Percent As String

                    ''' <summary>BT-120 | E-faktúra | 0..1 | Dôvod oslobodenia od dane</summary>
                    <XmlElement("TaxExemptionReason", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                    Public Property P170_BT120_TaxExemptionReason As String

                    ''' <summary>BT-121 | E-faktúra | 0..1 | Kód dôvodu oslobodenia od dane</summary>
                    <XmlElement("TaxExemptionReasonCode", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")> _
                    Public Property P171_BT121_TaxExemptionReasonCode As String

                    ''' <summary>Schéma dane VAT | Hodnota musí byť vyplnená</summary>
                    <Required(ErrorMessage:="Rozdelenie DPH musí mať vyplnenú schému dane VAT")> _
                    <XmlElement("TaxScheme", Namespace:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")> _
                    Public Property TaxScheme As PeppolTaxScheme

                End Class

            End Class

        End Class

    End Class

End Class

End Namespace

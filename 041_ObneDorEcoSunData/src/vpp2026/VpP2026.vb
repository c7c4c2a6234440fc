Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace vpp2026
<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneZamestnancaType

    ''' <summary>
    ''' Every field in this class becomes an XML attribute on the record element, not a child
    ''' element, because every public value property below carries XmlAttributeAttribute. Attributes
    ''' are written without a namespace prefix even though the type itself belongs to the vpp2026
    ''' namespace.
    ''' </summary>
    Private pcField As String

    Private obdobieField As String

    Private rcField As String

    Private icpvField As String

    Private pocDniField As String

    ''' <summary>
    ''' Nothing in this class sets typZec or vynimkaVZ from the other fields. Their accepted values
    ''' come entirely from the ZamestnanecType and PoistneZamestnancaTypeVynimkaVZ types.
    ''' </summary>
    Private typZecField As ZamestnanecType

    Private vynimkaVZField As PoistneZamestnancaTypeVynimkaVZ

    Private rozsahSPField As String

    ''' <summary>
    ''' These Decimal bases have no Specified companion, so the serializer always writes them. A
    ''' fresh instance therefore emits vzNp="0", vzSp="0" and so on, even when the caller never
    ''' assigned them.
    ''' </summary>
    Private vzNpField As Decimal

    Private vzSpField As Decimal

    Private vzIpField As Decimal

    Private vzPvnField As Decimal

    Private vzUpField As Decimal

    Private vzGpField As Decimal

    Private vzRfsField As Decimal

    Private vzZecNpField As Decimal

    Private vzZecSpField As Decimal

    Private vzZecIpField As Decimal

    Private vzZecPvnField As Decimal

    ''' <summary>
    ''' Each Boolean named like a field plus Specified defaults to False. The matching attribute
    ''' stays out of the XML until the flag is set to True, however the value itself is set. For
    ''' example, vzZecUp = 150.25 with vzZecUpFieldSpecified left False writes no vzZecUp attribute
    ''' at all.
    ''' </summary>
    Private vzZecUpField As Decimal

    Private vzZecUpFieldSpecified As Boolean

    Private vzZecGpField As Decimal

    Private vzZecGpFieldSpecified As Boolean

    Private vzZecRfsField As Decimal

    Private vzZecRfsFieldSpecified As Boolean

    Private vzZecOspField As Decimal

    Private vzZecOspFieldSpecified As Boolean

    ''' <summary>
    ''' The Zamtel and Zamnec fields come in pairs per group (np, sp, ip, pvn, up, gp, rfs). Only
    ''' the Zamnec member of the up, gp and rfs pairs is optional. The osp group has only a Zamnec
    ''' value, and the pfp group, below, has only a Zamtel value.
    ''' </summary>
    Private npZamtelField As Decimal

    Private npZamnecField As Decimal

    Private spZamtelField As Decimal

    Private spZamnecField As Decimal

    Private ipZamtelField As Decimal

    Private ipZamnecField As Decimal

    Private pvnZamtelField As Decimal

    Private pvnZamnecField As Decimal

    Private upZamtelField As Decimal

    Private upZamnecField As Decimal

    Private upZamnecFieldSpecified As Boolean

    Private gpZamtelField As Decimal

    Private gpZamnecField As Decimal

    Private gpZamnecFieldSpecified As Boolean

    Private rfsZamtelField As Decimal

    Private rfsZamnecField As Decimal

    Private rfsZamnecFieldSpecified As Boolean

    Private ospZamnecField As Decimal

    Private ospZamnecFieldSpecified As Boolean

    ''' <summary>
    ''' vzPfp and pfpZamtel each have their own Specified flag. Either can be emitted without the
    ''' other, so a caller wanting both in the output must set both flags.
    ''' </summary>
    Private vzPfpField As Decimal

    Private vzPfpFieldSpecified As Boolean

    Private pfpZamtelField As Decimal

    Private pfpZamtelFieldSpecified As Boolean

    ''' <summary>
    ''' poSkonceni, vylucDobyTrva and trener are Integer, not Boolean. Their default of 0 is only
    ''' written when the matching Specified flag is True.
    ''' </summary>
    Private poSkonceniField As Integer

    Private poSkonceniFieldSpecified As Boolean

    ''' <summary>
    ''' pocDniStrajku and pocDniObdobia are stored as String rather than a numeric type. The string
    ''' text goes into the attribute as given, and a Nothing reference leaves the attribute out.
    ''' </summary>
    Private pocDniStrajkuField As String

    Private pocDniObdobiaField As String

    Private vylucDobyObdobieOdField As String

    Private vylucDobyObdobieDoField As String

    ''' <summary>
    ''' vylucDobyTrva is optional like the other value types, yet it sits beside the String pair
    ''' vylucDobyObdobieOd and vylucDobyObdobieDo. Those strings are omitted only when they are
    ''' Nothing, so each of the three is included or left out on its own.
    ''' </summary>
    Private vylucDobyTrvaField As Integer

    Private vylucDobyTrvaFieldSpecified As Boolean

    Private pocetHodinField As Decimal

    Private pocetHodinFieldSpecified As Boolean

    Private sumaVyplNahradyMzdyField As Decimal

    Private sumaVyplNahradyMzdyFieldSpecified As Boolean

    Private obdobieVyplNahradyMzdyOdField As String

    Private obdobieVyplNahradyMzdyDoField As String

    Private trenerField As Integer

    Private trenerFieldSpecified As Boolean

    ''' <summary>
    ''' DataType positiveInteger makes the XSD type of this attribute positiveInteger while the CLR
    ''' type stays String. The XSD integer family can exceed the range of Int32 and Int64, so a
    ''' string keeps any length of digits. The text is passed through as given, and a Nothing value
    ''' drops the attribute.
    ''' </summary>
    <XmlAttributeAttribute(DataType:="positiveInteger")> _
    Public Property pc() As String
        Get
            Return Me.pcField
        End Get
        Set
            Me.pcField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property obdobie() As String
        Get
            Return Me.obdobieField
        End Get
        Set
            Me.obdobieField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property rc() As String
        Get
            Return Me.rcField
        End Get
        Set
            Me.rcField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property icpv() As String
        Get
            Return Me.icpvField
        End Get
        Set
            Me.icpvField = value
        End Set
    End Property

    ''' <summary>
    ''' Like pc, pocDni is a string mapped to an XSD integer type, here integer, which unlike
    ''' positiveInteger also covers zero and negative values. An empty string would still be written
    ''' as pocDni="".
    ''' </summary>
    <XmlAttributeAttribute(DataType:="integer")> _
    Public Property pocDni() As String
        Get
            Return Me.pocDniField
        End Get
        Set
            Me.pocDniField = value
        End Set
    End Property

    ''' <summary>
    ''' No Specified flag accompanies typZec or vynimkaVZ. Nothing in this class decides whether
    ''' those attributes are left out; whether they are written depends only on the types named
    ''' ZamestnanecType and PoistneZamestnancaTypeVynimkaVZ.
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property typZec() As ZamestnanecType
        Get
            Return Me.typZecField
        End Get
        Set
            Me.typZecField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vynimkaVZ() As PoistneZamestnancaTypeVynimkaVZ
        Get
            Return Me.vynimkaVZField
        End Get
        Set
            Me.vynimkaVZField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property rozsahSP() As String
        Get
            Return Me.rozsahSPField
        End Get
        Set
            Me.rozsahSPField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer writes Decimal through XmlConvert, so the text uses a dot separator whatever
    ''' the thread culture. Decimal also keeps its scale: a value built as 1234.50D is written as
    ''' vzNp="1234.50", and 1234.5D as vzNp="1234.5".
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property vzNp() As Decimal
        Get
            Return Me.vzNpField
        End Get
        Set
            Me.vzNpField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzSp() As Decimal
        Get
            Return Me.vzSpField
        End Get
        Set
            Me.vzSpField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzIp() As Decimal
        Get
            Return Me.vzIpField
        End Get
        Set
            Me.vzIpField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzPvn() As Decimal
        Get
            Return Me.vzPvnField
        End Get
        Set
            Me.vzPvnField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzUp() As Decimal
        Get
            Return Me.vzUpField
        End Get
        Set
            Me.vzUpField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzGp() As Decimal
        Get
            Return Me.vzGpField
        End Get
        Set
            Me.vzGpField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzRfs() As Decimal
        Get
            Return Me.vzRfsField
        End Get
        Set
            Me.vzRfsField = value
        End Set
    End Property

    ''' <summary>
    ''' The vzZec bases follow the same pattern as the vz bases above. vzZecNp, vzZecSp, vzZecIp and
    ''' vzZecPvn are always written. vzZecUp, vzZecGp, vzZecRfs and vzZecOsp are written only when
    ''' their flags are set.
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property vzZecNp() As Decimal
        Get
            Return Me.vzZecNpField
        End Get
        Set
            Me.vzZecNpField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzZecSp() As Decimal
        Get
            Return Me.vzZecSpField
        End Get
        Set
            Me.vzZecSpField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzZecIp() As Decimal
        Get
            Return Me.vzZecIpField
        End Get
        Set
            Me.vzZecIpField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzZecPvn() As Decimal
        Get
            Return Me.vzZecPvnField
        End Get
        Set
            Me.vzZecPvnField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzZecUp() As Decimal
        Get
            Return Me.vzZecUpField
        End Get
        Set
            Me.vzZecUpField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnoreAttribute keeps this flag itself out of the XML. When reading, the serializer sets
    ''' it to True if a vzZecUp attribute was present and leaves it False otherwise, so code that
    ''' consumes the object can tell a missing value from a real 0.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property vzZecUpSpecified() As Boolean
        Get
            Return Me.vzZecUpFieldSpecified
        End Get
        Set
            Me.vzZecUpFieldSpecified = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzZecGp() As Decimal
        Get
            Return Me.vzZecGpField
        End Get
        Set
            Me.vzZecGpField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property vzZecGpSpecified() As Boolean
        Get
            Return Me.vzZecGpFieldSpecified
        End Get
        Set
            Me.vzZecGpFieldSpecified = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzZecRfs() As Decimal
        Get
            Return Me.vzZecRfsField
        End Get
        Set
            Me.vzZecRfsField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property vzZecRfsSpecified() As Boolean
        Get
            Return Me.vzZecRfsFieldSpecified
        End Get
        Set
            Me.vzZecRfsFieldSpecified = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vzZecOsp() As Decimal
        Get
            Return Me.vzZecOspField
        End Get
        Set
            Me.vzZecOspField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property vzZecOspSpecified() As Boolean
        Get
            Return Me.vzZecOspFieldSpecified
        End Get
        Set
            Me.vzZecOspFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the bases, these amounts are written for every record, whether or not the caller set
    ''' them. A record that leaves npZamtel untouched is serialized with npZamtel="0".
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property npZamtel() As Decimal
        Get
            Return Me.npZamtelField
        End Get
        Set
            Me.npZamtelField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property npZamnec() As Decimal
        Get
            Return Me.npZamnecField
        End Get
        Set
            Me.npZamnecField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property spZamtel() As Decimal
        Get
            Return Me.spZamtelField
        End Get
        Set
            Me.spZamtelField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property spZamnec() As Decimal
        Get
            Return Me.spZamnecField
        End Get
        Set
            Me.spZamnecField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property ipZamtel() As Decimal
        Get
            Return Me.ipZamtelField
        End Get
        Set
            Me.ipZamtelField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property ipZamnec() As Decimal
        Get
            Return Me.ipZamnecField
        End Get
        Set
            Me.ipZamnecField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property pvnZamtel() As Decimal
        Get
            Return Me.pvnZamtelField
        End Get
        Set
            Me.pvnZamtelField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property pvnZamnec() As Decimal
        Get
            Return Me.pvnZamnecField
        End Get
        Set
            Me.pvnZamnecField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property upZamtel() As Decimal
        Get
            Return Me.upZamtelField
        End Get
        Set
            Me.upZamtelField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property upZamnec() As Decimal
        Get
            Return Me.upZamnecField
        End Get
        Set
            Me.upZamnecField = value
        End Set
    End Property

    ''' <summary>
    ''' upZamnecSpecified, gpZamnecSpecified and rfsZamnecSpecified make only the Zamnec half of
    ''' those pairs optional. The Zamtel half is written every time, so a row may carry upZamtel="0"
    ''' with no upZamnec attribute at all.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property upZamnecSpecified() As Boolean
        Get
            Return Me.upZamnecFieldSpecified
        End Get
        Set
            Me.upZamnecFieldSpecified = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property gpZamtel() As Decimal
        Get
            Return Me.gpZamtelField
        End Get
        Set
            Me.gpZamtelField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property gpZamnec() As Decimal
        Get
            Return Me.gpZamnecField
        End Get
        Set
            Me.gpZamnecField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property gpZamnecSpecified() As Boolean
        Get
            Return Me.gpZamnecFieldSpecified
        End Get
        Set
            Me.gpZamnecFieldSpecified = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property rfsZamtel() As Decimal
        Get
            Return Me.rfsZamtelField
        End Get
        Set
            Me.rfsZamtelField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property rfsZamnec() As Decimal
        Get
            Return Me.rfsZamnecField
        End Get
        Set
            Me.rfsZamnecField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property rfsZamnecSpecified() As Boolean
        Get
            Return Me.rfsZamnecFieldSpecified
        End Get
        Set
            Me.rfsZamnecFieldSpecified = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property ospZamnec() As Decimal
        Get
            Return Me.ospZamnecField
        End Get
        Set
            Me.ospZamnecField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property ospZamnecSpecified() As Boolean
        Get
            Return Me.ospZamnecFieldSpecified
        End Get
        Set
            Me.ospZamnecFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' vzPfp is emitted only when vzPfpSpecified is True. Setting the amount without the flag
    ''' leaves it out of the output, even though the object still holds the number.
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property vzPfp() As Decimal
        Get
            Return Me.vzPfpField
        End Get
        Set
            Me.vzPfpField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property vzPfpSpecified() As Boolean
        Get
            Return Me.vzPfpFieldSpecified
        End Get
        Set
            Me.vzPfpFieldSpecified = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property pfpZamtel() As Decimal
        Get
            Return Me.pfpZamtelField
        End Get
        Set
            Me.pfpZamtelField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property pfpZamtelSpecified() As Boolean
        Get
            Return Me.pfpZamtelFieldSpecified
        End Get
        Set
            Me.pfpZamtelFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' When reading a document that lacks poSkonceni, this property stays at 0 and
    ''' poSkonceniSpecified stays False. Check the flag rather than comparing the value with 0.
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property poSkonceni() As Integer
        Get
            Return Me.poSkonceniField
        End Get
        Set
            Me.poSkonceniField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property poSkonceniSpecified() As Boolean
        Get
            Return Me.poSkonceniFieldSpecified
        End Get
        Set
            Me.poSkonceniFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' pocDniStrajku and pocDniObdobia differ only in XSD type. The first is integer, so 0 is valid
    ''' text; the second is positiveInteger, which excludes 0 under that XSD type.
    ''' </summary>
    <XmlAttributeAttribute(DataType:="integer")> _
    Public Property pocDniStrajku() As String
        Get
            Return Me.pocDniStrajkuField
        End Get
        Set
            Me.pocDniStrajkuField = value
        End Set
    End Property

    <XmlAttributeAttribute(DataType:="positiveInteger")> _
    Public Property pocDniObdobia() As String
        Get
            Return Me.pocDniObdobiaField
        End Get
        Set
            Me.pocDniObdobiaField = value
        End Set
    End Property

    ''' <summary>
    ''' This start and end pair is two independent strings with no format or ordering check here.
    ''' Each is written exactly as set, or dropped when Nothing.
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property vylucDobyObdobieOd() As String
        Get
            Return Me.vylucDobyObdobieOdField
        End Get
        Set
            Me.vylucDobyObdobieOdField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vylucDobyObdobieDo() As String
        Get
            Return Me.vylucDobyObdobieDoField
        End Get
        Set
            Me.vylucDobyObdobieDoField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property vylucDobyTrva() As Integer
        Get
            Return Me.vylucDobyTrvaField
        End Get
        Set
            Me.vylucDobyTrvaField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property vylucDobyTrvaSpecified() As Boolean
        Get
            Return Me.vylucDobyTrvaFieldSpecified
        End Get
        Set
            Me.vylucDobyTrvaFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' pocetHodin is Decimal, so a fractional count such as 7.5 keeps its scale and is written as
    ''' pocetHodin="7.5", but only while pocetHodinSpecified is True.
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property pocetHodin() As Decimal
        Get
            Return Me.pocetHodinField
        End Get
        Set
            Me.pocetHodinField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property pocetHodinSpecified() As Boolean
        Get
            Return Me.pocetHodinFieldSpecified
        End Get
        Set
            Me.pocetHodinFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The wage-compensation sum and its two period strings are controlled separately. The sum
    ''' needs sumaVyplNahradyMzdySpecified, while the two strings appear whenever they are not
    ''' Nothing, so a period can be written with no sum and a sum with no period.
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property sumaVyplNahradyMzdy() As Decimal
        Get
            Return Me.sumaVyplNahradyMzdyField
        End Get
        Set
            Me.sumaVyplNahradyMzdyField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property sumaVyplNahradyMzdySpecified() As Boolean
        Get
            Return Me.sumaVyplNahradyMzdyFieldSpecified
        End Get
        Set
            Me.sumaVyplNahradyMzdyFieldSpecified = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property obdobieVyplNahradyMzdyOd() As String
        Get
            Return Me.obdobieVyplNahradyMzdyOdField
        End Get
        Set
            Me.obdobieVyplNahradyMzdyOdField = value
        End Set
    End Property

    <XmlAttributeAttribute()> _
    Public Property obdobieVyplNahradyMzdyDo() As String
        Get
            Return Me.obdobieVyplNahradyMzdyDoField
        End Get
        Set
            Me.obdobieVyplNahradyMzdyDoField = value
        End Set
    End Property

    ''' <summary>
    ''' trener is an Integer that gets written only when trenerSpecified is True. A value of 0 with
    ''' the flag set is written as trener="0".
    ''' </summary>
    <XmlAttributeAttribute()> _
    Public Property trener() As Integer
        Get
            Return Me.trenerField
        End Get
        Set
            Me.trenerField = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property trenerSpecified() As Boolean
        Get
            Return Me.trenerFieldSpecified
        End Get
        Set
            Me.trenerFieldSpecified = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PrilohaType

    ''' <summary>
    ''' This array holds the records. It is Nothing on a fresh instance and stays Nothing until the
    ''' caller assigns an array.
    ''' </summary>
    Private poistneZamestnancovField() As PoistneZamestnancovTypePoistneZamestnanca

    ''' <summary>
    ''' XmlArrayItemAttribute writes the array as one poistneZamestnancov wrapper element, with a
    ''' poistneZamestnanca child for each entry in array order. IsNullable False means a Nothing
    ''' entry is not written as an xsi:nil element. Because the item type is
    ''' PoistneZamestnancovTypePoistneZamestnanca, the base PoistneZamestnancaType cannot be
    ''' assigned into this array directly.
    ''' </summary>
    <XmlArrayItemAttribute("poistneZamestnanca", IsNullable:=False)> _
    Public Property poistneZamestnancov() As PoistneZamestnancovTypePoistneZamestnanca()
        Get
            Return Me.poistneZamestnancovField
        End Get
        Set
            Me.poistneZamestnancovField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneZamestnancovTypePoistneZamestnanca
    Inherits PoistneZamestnancaType

End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class VystavenieType

    ''' <summary>
    ''' Unlike the per-row record, these members have no XmlAttributeAttribute. They are serialized
    ''' as child elements named zostavil and datum, each containing text.
    ''' </summary>
    Private zostavilField As String

    Private datumField As String

    Public Property zostavil() As String
        Get
            Return Me.zostavilField
        End Get
        Set
            Me.zostavilField = value
        End Set
    End Property

    ''' <summary>
    ''' datum is plain text with no DataType, so no date format is applied or checked; the string
    ''' set here is the string written out.
    ''' </summary>
    Public Property datum() As String
        Get
            Return Me.datumField
        End Get
        Set
            Me.datumField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class FOsobaType

    ''' <summary>
    ''' All four members become text child elements in the order they are declared. Any member left
    ''' as Nothing is omitted from the output.
    ''' </summary>
    Private priezviskoField As String

    Private menoField As String

    Private telField As String

    Private mailField As String

    Public Property priezvisko() As String
        Get
            Return Me.priezviskoField
        End Get
        Set
            Me.priezviskoField = value
        End Set
    End Property

    Public Property meno() As String
        Get
            Return Me.menoField
        End Get
        Set
            Me.menoField = value
        End Set
    End Property

    Public Property tel() As String
        Get
            Return Me.telField
        End Get
        Set
            Me.telField = value
        End Set
    End Property

    Public Property mail() As String
        Get
            Return Me.mailField
        End Get
        Set
            Me.mailField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnType

    ''' <summary>
    ''' Each group is a separate object, written as a child element named after the property and
    ''' holding its own elements. A group left as Nothing produces no element. The caller must
    ''' create and fill each group object; none are created here.
    ''' </summary>
    Private npField As PoistneUhrnTypeNP

    Private spField As PoistneUhrnTypeSP

    Private ipField As PoistneUhrnTypeIP

    Private pvnField As PoistneUhrnTypePvn

    Private upField As PoistneUhrnTypeUP

    Private gpField As PoistneUhrnTypeGP

    Private rfsField As PoistneUhrnTypeRfs

    Private ospField As PoistneUhrnTypeOsp

    Private pfpField As PoistneUhrnTypePfp

    ''' <summary>
    ''' spoluPoistne is stored exactly as set. Nothing here adds up the groups, and since it has no
    ''' Specified flag it is always written, as 0 if never assigned.
    ''' </summary>
    Private spoluPoistneField As Decimal

    ''' <summary>
    ''' The group names np, sp, ip, pvn, up, gp, rfs, osp and pfp match the attribute prefixes in
    ''' PoistneZamestnancaType, but no code in these classes moves or sums values between the two.
    ''' </summary>
    Public Property np() As PoistneUhrnTypeNP
        Get
            Return Me.npField
        End Get
        Set
            Me.npField = value
        End Set
    End Property

    Public Property sp() As PoistneUhrnTypeSP
        Get
            Return Me.spField
        End Get
        Set
            Me.spField = value
        End Set
    End Property

    Public Property ip() As PoistneUhrnTypeIP
        Get
            Return Me.ipField
        End Get
        Set
            Me.ipField = value
        End Set
    End Property

    Public Property pvn() As PoistneUhrnTypePvn
        Get
            Return Me.pvnField
        End Get
        Set
            Me.pvnField = value
        End Set
    End Property

    Public Property up() As PoistneUhrnTypeUP
        Get
            Return Me.upField
        End Get
        Set
            Me.upField = value
        End Set
    End Property

    Public Property gp() As PoistneUhrnTypeGP
        Get
            Return Me.gpField
        End Get
        Set
            Me.gpField = value
        End Set
    End Property

    Public Property rfs() As PoistneUhrnTypeRfs
        Get
            Return Me.rfsField
        End Get
        Set
            Me.rfsField = value
        End Set
    End Property

    Public Property osp() As PoistneUhrnTypeOsp
        Get
            Return Me.ospField
        End Get
        Set
            Me.ospField = value
        End Set
    End Property

    Public Property pfp() As PoistneUhrnTypePfp
        Get
            Return Me.pfpField
        End Get
        Set
            Me.pfpField = value
        End Set
    End Property

    Public Property spoluPoistne() As Decimal
        Get
            Return Me.spoluPoistneField
        End Get
        Set
            Me.spoluPoistneField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypeNP

    ''' <summary>
    ''' In these totals the amounts are child elements such as npZamtel, not attributes. The same
    ''' names serialize differently here than in PoistneZamestnancaType.
    ''' </summary>
    Private npZamtelField As Decimal

    Private npZamnecField As Decimal

    ''' <summary>
    ''' Both amounts in this group are always written. A group object that exists but was never
    ''' filled still produces npZamtel and npZamnec elements containing 0.
    ''' </summary>
    Public Property npZamtel() As Decimal
        Get
            Return Me.npZamtelField
        End Get
        Set
            Me.npZamtelField = value
        End Set
    End Property

    Public Property npZamnec() As Decimal
        Get
            Return Me.npZamnecField
        End Get
        Set
            Me.npZamnecField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypeSP

    Private spZamtelField As Decimal

    Private spZamnecField As Decimal

    Public Property spZamtel() As Decimal
        Get
            Return Me.spZamtelField
        End Get
        Set
            Me.spZamtelField = value
        End Set
    End Property

    Public Property spZamnec() As Decimal
        Get
            Return Me.spZamnecField
        End Get
        Set
            Me.spZamnecField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypeIP

    Private ipZamtelField As Decimal

    Private ipZamnecField As Decimal

    Public Property ipZamtel() As Decimal
        Get
            Return Me.ipZamtelField
        End Get
        Set
            Me.ipZamtelField = value
        End Set
    End Property

    Public Property ipZamnec() As Decimal
        Get
            Return Me.ipZamnecField
        End Get
        Set
            Me.ipZamnecField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypePvn

    Private pvnZamtelField As Decimal

    Private pvnZamnecField As Decimal

    Public Property pvnZamtel() As Decimal
        Get
            Return Me.pvnZamtelField
        End Get
        Set
            Me.pvnZamtelField = value
        End Set
    End Property

    Public Property pvnZamnec() As Decimal
        Get
            Return Me.pvnZamnecField
        End Get
        Set
            Me.pvnZamnecField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypeUP

    Private upZamtelField As Decimal

    Private upZamnecField As Decimal

    ''' <summary>
    ''' As in the per-row record, only the Zamnec amount of the up group is optional. upZamtel is
    ''' written whenever the group object exists.
    ''' </summary>
    Private upZamnecFieldSpecified As Boolean

    Public Property upZamtel() As Decimal
        Get
            Return Me.upZamtelField
        End Get
        Set
            Me.upZamtelField = value
        End Set
    End Property

    Public Property upZamnec() As Decimal
        Get
            Return Me.upZamnecField
        End Get
        Set
            Me.upZamnecField = value
        End Set
    End Property

    ''' <summary>
    ''' When reading, this flag becomes True only if an upZamnec element was present. If the flag is
    ''' left False when writing, the element is omitted even when upZamnec holds a nonzero value.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property upZamnecSpecified() As Boolean
        Get
            Return Me.upZamnecFieldSpecified
        End Get
        Set
            Me.upZamnecFieldSpecified = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypeGP

    Private gpZamtelField As Decimal

    Private gpZamnecField As Decimal

    Private gpZamnecFieldSpecified As Boolean

    Public Property gpZamtel() As Decimal
        Get
            Return Me.gpZamtelField
        End Get
        Set
            Me.gpZamtelField = value
        End Set
    End Property

    Public Property gpZamnec() As Decimal
        Get
            Return Me.gpZamnecField
        End Get
        Set
            Me.gpZamnecField = value
        End Set
    End Property

    ''' <summary>
    ''' This flag works the same way as upZamnecSpecified in the up group: only gpZamnec can be left
    ''' out, and only while this flag is False.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property gpZamnecSpecified() As Boolean
        Get
            Return Me.gpZamnecFieldSpecified
        End Get
        Set
            Me.gpZamnecFieldSpecified = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypeRfs

    Private rfsZamtelField As Decimal

    Private rfsZamnecField As Decimal

    Private rfsZamnecFieldSpecified As Boolean

    Public Property rfsZamtel() As Decimal
        Get
            Return Me.rfsZamtelField
        End Get
        Set
            Me.rfsZamtelField = value
        End Set
    End Property

    Public Property rfsZamnec() As Decimal
        Get
            Return Me.rfsZamnecField
        End Get
        Set
            Me.rfsZamnecField = value
        End Set
    End Property

    ''' <summary>
    ''' This flag works the same way for the rfs group. rfsZamtel is always written, and rfsZamnec
    ''' only when this flag is True.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property rfsZamnecSpecified() As Boolean
        Get
            Return Me.rfsZamnecFieldSpecified
        End Get
        Set
            Me.rfsZamnecFieldSpecified = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypeOsp

    ''' <summary>
    ''' This group holds a single Zamnec amount with no Specified flag. Once the group object
    ''' exists, ospZamnec is always written. The only way to omit it is to leave PoistneUhrnType.osp
    ''' as Nothing.
    ''' </summary>
    Private ospZamnecField As Decimal

    Public Property ospZamnec() As Decimal
        Get
            Return Me.ospZamnecField
        End Get
        Set
            Me.ospZamnecField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class PoistneUhrnTypePfp

    ''' <summary>
    ''' This group holds a single Zamtel amount, always written whenever the group object exists. In
    ''' the per-row record the matching pfpZamtel attribute is optional instead.
    ''' </summary>
    Private pfpZamtelField As Decimal

    Public Property pfpZamtel() As Decimal
        Get
            Return Me.pfpZamtelField
        End Get
        Set
            Me.pfpZamtelField = value
        End Set
    End Property
End Class

<SerializableAttribute(), _
 DebuggerStepThroughAttribute(), _
 DesignerCategoryAttribute("code"), _
 XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026"), _
 GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
Partial Public Class UcetType

    ''' <summary>
    ''' The account number is kept as a string with no format check or normalization. It is written
    ''' as an iban child element, or left out when Nothing.
    ''' </summary>
    Private ibanField As String

    Public Property iban() As String
        Get
            Return Me.ibanField
        End Get
        Set
            Me.ibanField = value
        End Set
    End Property
End Class

End Namespace

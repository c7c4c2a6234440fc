' Maps a nested XML form document onto plain classes that System.Xml.Serialization.XmlSerializer
' reads and writes through their public properties. Each class stands for one complex element and
' each property for one child element named by its XmlElement attribute, so the nesting of the
' classes follows the nesting of the elements, from eform_Ziadatel down through TPVZ, PersonData
' and PhysicalAddress to the code-list wrappers. The classes hold no logic, validation or shared
' state, so any rule on which elements are required or mutually exclusive must be kept by the code
' that fills or reads these objects. A reference-typed property left as Nothing is left out when
' writing, and an element missing from the input leaves its field at the type's default.
Option Strict Off
Option Explicit On

Namespace SelneRix.Win.Pam
''' <summary>
''' Every class here carries the same type namespace, and the child elements of a type are qualified
''' with it; a class given another namespace would have its elements written in that namespace, and
''' on reading, elements in the old namespace would be ignored as unknown.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_PobytVSR
    
    ''' <summary>
    ''' Nullable, so the flag has three states (True, False, or not supplied); Nothing is distinct
    ''' from False, and code reading it must check HasValue before using Value.
    ''' </summary>
    Private _Priznak As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' eform_Ziadatel_PobytVSR_PersonData is a separate type from the PersonData types of
    ''' eform_Ziadatel and eform_Ziadatel_TPVZ, so the three person blocks are not interchangeable
    ''' and may differ in shape.
    ''' </summary>
    Private _PersonData As eform_Ziadatel_PobytVSR_PersonData
    
    ''' <summary>
    ''' The element name is fixed in the attribute rather than taken from the property, so renaming
    ''' the property leaves the XML unchanged, while editing this string changes the element name in
    ''' every document written or read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Priznak")>  _
    Public Property Priznak() As System.Nullable(Of Boolean)
        Get
            Return Me._Priznak
        End Get
        Set
            Me._Priznak = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("PersonData")>  _
    Public Property PersonData() As eform_Ziadatel_PobytVSR_PersonData
        Get
            Return Me._PersonData
        End Get
        Set
            Me._PersonData = value
        End Set
    End Property
End Class

''' <summary>
''' Unlike Region, County and Municipality, the country has only a code-list value and no
''' NonCodelistData free-text alternative.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Country
    
    ''' <summary>
    ''' Codelist_type_1 is shared by Country, Region, County and Municipality, so any change to that
    ''' type changes all four elements at once.
    ''' </summary>
    Private _Codelist As Codelist_type_1
    
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>  _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' Pairs a code-list choice with the free-text NonCodelistData alternative. Nothing here makes the
''' two exclusive: if both are set, both elements are written, and if an instance exists with
''' neither set, an empty Region element is still written.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Region
    
    Private _Codelist As Codelist_type_1
    
    ''' <summary>
    ''' Text for a value not taken from the code list; Nothing leaves the element out, while an
    ''' empty string writes an empty element that reads back as an empty string, not Nothing.
    ''' </summary>
    Private _NonCodelistData As String
    
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>  _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set
            Me._Codelist = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")>  _
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set
            Me._NonCodelistData = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as the Region and Municipality classes but a distinct type, so an instance of one
''' cannot be assigned to another's property without copying its two fields.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_County
    
    Private _Codelist As Codelist_type_1
    
    Private _NonCodelistData As String
    
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>  _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set
            Me._Codelist = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")>  _
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set
            Me._NonCodelistData = value
        End Set
    End Property
End Class

''' <summary>
''' Same code-list or free-text pair as Region and County, used for the municipality part of the
''' address.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Municipality
    
    Private _Codelist As Codelist_type_1
    
    Private _NonCodelistData As String
    
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>  _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set
            Me._Codelist = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")>  _
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set
            Me._NonCodelistData = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps only the postal code as a string, so a value such as "01234" keeps its leading zero and
''' any inner space through a round trip, which a numeric type would not.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_DeliveryAddress
    
    Private _PostalCode As String
    
    <System.Xml.Serialization.XmlElementAttribute("PostalCode")>  _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set
            Me._PostalCode = value
        End Set
    End Property
End Class

''' <summary>
''' Uses Codelist_type_5, a different code-list type from the one behind Country, Region, County and
''' Municipality.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_AddressType_AddressClass
    
    Private _Codelist As Codelist_type_5
    
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>  _
    Public Property Codelist() As Codelist_type_5
        Get
            Return Me._Codelist
        End Get
        Set
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' Adds a level of nesting whose only child is AddressClass; reaching the code takes
''' AddressType.AddressClass.Codelist, and after reading, any step of that path is Nothing if the
''' document omits it.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_AddressType
    
    Private _AddressClass As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_AddressType_AddressClass
    
    <System.Xml.Serialization.XmlElementAttribute("AddressClass")>  _
    Public Property AddressClass() As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_AddressType_AddressClass
        Get
            Return Me._AddressClass
        End Get
        Set
            Me._AddressClass = value
        End Set
    End Property
End Class

''' <summary>
''' Gathers the parts of one address; the serializer treats each property as independent, so an
''' instance with only StreetName set writes a PhysicalAddress element holding just that one child.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData_PhysicalAddress
    
    Private _Country As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Country
    
    Private _Region As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Region
    
    Private _County As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_County
    
    Private _Municipality As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Municipality
    
    ''' <summary>
    ''' Street name and building number are plain text with no code-list form; BuildingNumber is a
    ''' string, so values mixing digits, letters or slashes fit without conversion.
    ''' </summary>
    Private _StreetName As String
    
    Private _BuildingNumber As String
    
    Private _DeliveryAddress As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_DeliveryAddress
    
    ''' <summary>
    ''' The address type is nested two levels deeper, through the AddressType and AddressClass
    ''' wrapper classes, rather than being held directly as a code list.
    ''' </summary>
    Private _AddressType As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_AddressType
    
    <System.Xml.Serialization.XmlElementAttribute("Country")>  _
    Public Property Country() As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Country
        Get
            Return Me._Country
        End Get
        Set
            Me._Country = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Region")>  _
    Public Property Region() As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Region
        Get
            Return Me._Region
        End Get
        Set
            Me._Region = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("County")>  _
    Public Property County() As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_County
        Get
            Return Me._County
        End Get
        Set
            Me._County = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Municipality")>  _
    Public Property Municipality() As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_Municipality
        Get
            Return Me._Municipality
        End Get
        Set
            Me._Municipality = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("StreetName")>  _
    Public Property StreetName() As String
        Get
            Return Me._StreetName
        End Get
        Set
            Me._StreetName = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("BuildingNumber")>  _
    Public Property BuildingNumber() As String
        Get
            Return Me._BuildingNumber
        End Get
        Set
            Me._BuildingNumber = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("DeliveryAddress")>  _
    Public Property DeliveryAddress() As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_DeliveryAddress
        Get
            Return Me._DeliveryAddress
        End Get
        Set
            Me._DeliveryAddress = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("AddressType")>  _
    Public Property AddressType() As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress_AddressType
        Get
            Return Me._AddressType
        End Get
        Set
            Me._AddressType = value
        End Set
    End Property
End Class

''' <summary>
''' Holds only the physical address, so this person block carries no other fields of its own.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ_PersonData
    
    Private _PhysicalAddress As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress
    
    <System.Xml.Serialization.XmlElementAttribute("PhysicalAddress")>  _
    Public Property PhysicalAddress() As eform_Ziadatel_TPVZ_PersonData_PhysicalAddress
        Get
            Return Me._PhysicalAddress
        End Get
        Set
            Me._PhysicalAddress = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as eform_Ziadatel_PobytVSR, a Priznak flag plus a person block, but its PersonData
''' type holds a PhysicalAddress.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel_TPVZ
    
    ''' <summary>
    ''' As in eform_Ziadatel_PobytVSR, Nothing and False differ; nothing in this class ties the flag
    ''' to whether PersonData is filled.
    ''' </summary>
    Private _Priznak As System.Nullable(Of Boolean)
    
    Private _PersonData As eform_Ziadatel_TPVZ_PersonData
    
    <System.Xml.Serialization.XmlElementAttribute("Priznak")>  _
    Public Property Priznak() As System.Nullable(Of Boolean)
        Get
            Return Me._Priznak
        End Get
        Set
            Me._Priznak = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("PersonData")>  _
    Public Property PersonData() As eform_Ziadatel_TPVZ_PersonData
        Get
            Return Me._PersonData
        End Get
        Set
            Me._PersonData = value
        End Set
    End Property
End Class

''' <summary>
''' Applicant element; eform_Ziadatel_PobytVSR and eform_Ziadatel_TPVZ, with the address classes
''' under TPVZ, hang off its PobytVSR and TPVZ properties.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_Ziadatel
    
    Private _PersonData As eform_Ziadatel_PersonData
    
    ''' <summary>
    ''' Kept as a string, so the value is written exactly as stored, with no format check.
    ''' </summary>
    Private _CisloPasu As String
    
    Private _StatPasu As eform_Ziadatel_StatPasu
    
    Private _Vzdelanie As eform_Ziadatel_Vzdelanie
    
    ''' <summary>
    ''' PobytVSR and TPVZ are separate elements, each with its own flag and person block; setting
    ''' one has no effect on the other.
    ''' </summary>
    Private _PobytVSR As eform_Ziadatel_PobytVSR
    
    Private _TPVZ As eform_Ziadatel_TPVZ
    
    <System.Xml.Serialization.XmlElementAttribute("PersonData")>  _
    Public Property PersonData() As eform_Ziadatel_PersonData
        Get
            Return Me._PersonData
        End Get
        Set
            Me._PersonData = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("CisloPasu")>  _
    Public Property CisloPasu() As String
        Get
            Return Me._CisloPasu
        End Get
        Set
            Me._CisloPasu = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("StatPasu")>  _
    Public Property StatPasu() As eform_Ziadatel_StatPasu
        Get
            Return Me._StatPasu
        End Get
        Set
            Me._StatPasu = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Vzdelanie")>  _
    Public Property Vzdelanie() As eform_Ziadatel_Vzdelanie
        Get
            Return Me._Vzdelanie
        End Get
        Set
            Me._Vzdelanie = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("PobytVSR")>  _
    Public Property PobytVSR() As eform_Ziadatel_PobytVSR
        Get
            Return Me._PobytVSR
        End Get
        Set
            Me._PobytVSR = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("TPVZ")>  _
    Public Property TPVZ() As eform_Ziadatel_TPVZ
        Get
            Return Me._TPVZ
        End Get
        Set
            Me._TPVZ = value
        End Set
    End Property
End Class

''' <summary>
''' One chosen item: ItemCode holds its code and ItemName holds its name as a LangText value.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class Codelist_type_6_CodelistItem
    
    Private _ItemCode As String
    
    Private _ItemName As LangText
    
    <System.Xml.Serialization.XmlElementAttribute("ItemCode")>  _
    Public Property ItemCode() As String
        Get
            Return Me._ItemCode
        End Get
        Set
            Me._ItemCode = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ItemName")>  _
    Public Property ItemName() As LangText
        Get
            Return Me._ItemName
        End Get
        Set
            Me._ItemName = value
        End Set
    End Property
End Class

''' <summary>
''' Holds a single CodelistItem rather than a collection, so an element of this type carries one
''' selected item next to its CodelistCode.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class Codelist_type_6
    
    ''' <summary>
    ''' CodelistCode and the item's ItemCode are independent strings; nothing here checks that the
    ''' item belongs to the named list.
    ''' </summary>
    Private _CodelistCode As String
    
    Private _CodelistItem As Codelist_type_6_CodelistItem
    
    <System.Xml.Serialization.XmlElementAttribute("CodelistCode")>  _
    Public Property CodelistCode() As String
        Get
            Return Me._CodelistCode
        End Get
        Set
            Me._CodelistCode = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("CodelistItem")>  _
    Public Property CodelistItem() As Codelist_type_6_CodelistItem
        Get
            Return Me._CodelistItem
        End Get
        Set
            Me._CodelistItem = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a single Codelist_type_6 value, the only user of that type shown here.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_DovodPovoleniaVynimky
    
    Private _Codelist As Codelist_type_6
    
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>  _
    Public Property Codelist() As Codelist_type_6
        Get
            Return Me._Codelist
        End Get
        Set
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' Field for field the same as Codelist_type_6_CodelistItem and Codelist_type_8_CodelistItem, yet a
''' separate class, so values have to be copied member by member to move between them.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class Codelist_type_7_CodelistItem
    
    Private _ItemCode As String
    
    Private _ItemName As LangText
    
    <System.Xml.Serialization.XmlElementAttribute("ItemCode")>  _
    Public Property ItemCode() As String
        Get
            Return Me._ItemCode
        End Get
        Set
            Me._ItemCode = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ItemName")>  _
    Public Property ItemName() As LangText
        Get
            Return Me._ItemName
        End Get
        Set
            Me._ItemName = value
        End Set
    End Property
End Class

''' <summary>
''' Same layout as Codelist_type_6, one CodelistCode plus one CodelistItem, but typed for the
''' TypUcelPobytu element.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class Codelist_type_7
    
    Private _CodelistCode As String
    
    Private _CodelistItem As Codelist_type_7_CodelistItem
    
    <System.Xml.Serialization.XmlElementAttribute("CodelistCode")>  _
    Public Property CodelistCode() As String
        Get
            Return Me._CodelistCode
        End Get
        Set
            Me._CodelistCode = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("CodelistItem")>  _
    Public Property CodelistItem() As Codelist_type_7_CodelistItem
        Get
            Return Me._CodelistItem
        End Get
        Set
            Me._CodelistItem = value
        End Set
    End Property
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_TypUcelPobytu
    
    Private _Codelist As Codelist_type_7
    
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>  _
    Public Property Codelist() As Codelist_type_7
        Get
            Return Me._Codelist
        End Get
        Set
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a Codelist_type_3 value as the code-list form of the occupation within eform_PPVztah.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_PPVztah_Occupation
    
    Private _Codelist As Codelist_type_3
    
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>  _
    Public Property Codelist() As Codelist_type_3
        Get
            Return Me._Codelist
        End Get
        Set
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' One period running from Od to Do with an occupation, given either through the Occupation code
''' list or as ProfesiaText; the class does not check that Do follows Od or that either occupation
''' form is set.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class eform_PPVztah
    
    ''' <summary>
    ''' Od is a non-nullable Date, so it is always written; if never set it goes out as
    ''' Date.MinValue, and a document lacking Od reads back as that same value.
    ''' </summary>
    Private _Od As Date
    
    ''' <summary>
    ''' Nullable so the end of the period can be left out; Nothing omits the element on writing.
    ''' </summary>
    Private _Do As System.Nullable(Of Date)
    
    Private _Occupation As eform_PPVztah_Occupation
    
    Private _ProfesiaText As String
    
    ''' <summary>
    ''' DataType date makes the serializer write only the calendar part, so a value carrying a time
    ''' of 15:30 is written without it and reads back as midnight of the same day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Od", DataType:="date")>  _
    Public Property Od() As Date
        Get
            Return Me._Od
        End Get
        Set
            Me._Od = value
        End Set
    End Property
    
    ''' <summary>
    ''' Do is bracketed because it is a Visual Basic keyword; the XML element is still named Do, as
    ''' the attribute sets.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Do", DataType:="date")>  _
    Public Property [Do]() As System.Nullable(Of Date)
        Get
            Return Me._Do
        End Get
        Set
            Me._Do = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("Occupation")>  _
    Public Property Occupation() As eform_PPVztah_Occupation
        Get
            Return Me._Occupation
        End Get
        Set
            Me._Occupation = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-text occupation alongside the Occupation code list; if both are set, both are written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ProfesiaText")>  _
    Public Property ProfesiaText() As String
        Get
            Return Me._ProfesiaText
        End Get
        Set
            Me._ProfesiaText = value
        End Set
    End Property
End Class

''' <summary>
''' Same item shape as the type 6 and type 7 item classes, with ItemCode as a string and ItemName as
''' LangText.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>  _
Public Class Codelist_type_8_CodelistItem
    
    Private _ItemCode As String
    
    Private _ItemName As LangText
    
    <System.Xml.Serialization.XmlElementAttribute("ItemCode")>  _
    Public Property ItemCode() As String
        Get
            Return Me._ItemCode
        End Get
        Set
            Me._ItemCode = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute("ItemName")>  _
    Public Property ItemName() As LangText
        Get
            Return Me._ItemName
        End Get
        Set
            Me._ItemName = value
        End Set
    End Property
End Class

End Namespace

' Defines the object graph that XmlSerializer maps to and from one electronic form's XML, with
' every class bound to the same schema namespace. The graph is nested. eform_Zamestnavatel_FO
' holds PersonData, which holds a PhysicalPerson and a PhysicalAddress, and the address in turn
' holds country, county, municipality, region, delivery and address-type parts. A second family of
' MiestoVykonu classes repeats the address parts with small differences in shape and member order.
' No class does any work beyond storing values: validation, defaults and choosing between
' code-list and free-text values are left to whatever code fills or reads these objects.
Namespace SelneRix.Win.Pam
''' <summary>
''' No TypeName is given, so the class name becomes the XML type name. The long, distinct class
''' names keep the FO and MiestoVykonu variants from clashing, because XmlSerializer rejects two
''' types with the same name in one namespace.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalPerson

    ''' <summary>
    ''' Starts as Nothing and stays Nothing after deserialization when the input has no PersonName
    ''' element, so readers must null-check before going deeper.
    ''' </summary>
    Private _PersonName As eform_Zamestnavatel_FO_PersonData_PhysicalPerson_PersonName

    ''' <summary>
    ''' Same null rule as PersonName: a missing ID element leaves this field as Nothing, and a
    ''' Nothing value is left out of the output.
    ''' </summary>
    Private _ID As eform_Zamestnavatel_FO_PersonData_PhysicalPerson_ID

    ''' <summary>
    ''' The element name is fixed by the attribute rather than the property name, so renaming the
    ''' property does not change the XML. No element namespace is set, so the element is qualified
    ''' with the declaring type's namespace.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("PersonName")> _
    Public Property PersonName() As eform_Zamestnavatel_FO_PersonData_PhysicalPerson_PersonName
        Get
            Return Me._PersonName
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalPerson_PersonName)
            Me._PersonName = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("ID")> _
    Public Property ID() As eform_Zamestnavatel_FO_PersonData_PhysicalPerson_ID
        Get
            Return Me._ID
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalPerson_ID)
            Me._ID = value
        End Set
    End Property
End Class

''' <summary>
''' The country is carried only as a code-list value; unlike County or Municipality, this variant
''' offers no free-text alternative.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Country

    Private _Codelist As Codelist_type_1

    <System.Xml.Serialization.XmlElementAttribute("Codelist")> _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_1)
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' The county can be given as a code-list entry, as free text, or both. Nothing here makes them
''' exclusive, so if both are set, the serializer writes both elements.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalAddress_County

    Private _Codelist As Codelist_type_1

    Private _NonCodelistData As String

    <System.Xml.Serialization.XmlElementAttribute("Codelist")> _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_1)
            Me._Codelist = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing value leaves the element out entirely, while an empty string writes an empty
    ''' element, so callers clearing the free text should pick deliberately between the two.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")> _
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set(value As String)
            Me._NonCodelistData = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as County: an optional code-list entry beside an optional free-text value, with no
''' rule tying the two together.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Municipality

    Private _Codelist As Codelist_type_1

    Private _NonCodelistData As String

    <System.Xml.Serialization.XmlElementAttribute("Codelist")> _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_1)
            Me._Codelist = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")> _
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set(value As String)
            Me._NonCodelistData = value
        End Set
    End Property
End Class

''' <summary>
''' In the FO address, the region can only be free text; the MiestoVykonu region below also accepts
''' a code-list entry, so the two are not interchangeable.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Region

    Private _NonCodelistData As String

    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")> _
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set(value As String)
            Me._NonCodelistData = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps only the postal code, so the delivery part of the address appears as its own nested
''' element rather than as a flat field.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalAddress_DeliveryAddress

    ''' <summary>
    ''' Kept as a string, so leading zeros and any internal spacing pass through unchanged in both
    ''' directions; no format is checked here.
    ''' </summary>
    Private _PostalCode As String

    <System.Xml.Serialization.XmlElementAttribute("PostalCode")> _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set(value As String)
            Me._PostalCode = value
        End Set
    End Property
End Class

''' <summary>
''' Uses Codelist_type_5 rather than the Codelist_type_1 used by the geographic parts, so the two
''' code-list types cannot be swapped here.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalAddress_AddressType_AddressClass

    Private _Codelist As Codelist_type_5

    <System.Xml.Serialization.XmlElementAttribute("Codelist")> _
    Public Property Codelist() As Codelist_type_5
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_5)
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' An extra wrapper level: the address class sits one element deeper, under AddressType, rather
''' than directly under the address.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalAddress_AddressType

    Private _AddressClass As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_AddressType_AddressClass

    <System.Xml.Serialization.XmlElementAttribute("AddressClass")> _
    Public Property AddressClass() As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_AddressType_AddressClass
        Get
            Return Me._AddressClass
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_AddressType_AddressClass)
            Me._AddressClass = value
        End Set
    End Property
End Class

''' <summary>
''' No Order is given on the element attributes, so the element sequence follows the order in which
''' the serializer reflects the properties, in practice their declaration order here: Country,
''' County, Municipality, Region and so on. Reordering the properties can therefore change the
''' emitted XML.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData_PhysicalAddress

    Private _Country As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Country

    Private _County As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_County

    Private _Municipality As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Municipality

    Private _Region As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Region

    ''' <summary>
    ''' The street and both numbers are plain strings with no parsing, so a value such as "12A" or
    ''' "0012" round-trips exactly as given.
    ''' </summary>
    Private _StreetName As String

    ''' <summary>
    ''' Held as text like the other numbers; any check that it is numeric or within a range has to
    ''' happen outside this class.
    ''' </summary>
    Private _PropertyRegistrationNumber As String

    Private _BuildingNumber As String

    Private _DeliveryAddress As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_DeliveryAddress

    Private _AddressType As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_AddressType

    ''' <summary>
    ''' Each composite part is a separate object that the caller must create before assigning;
    ''' setting Country.Codelist on a fresh address throws a NullReferenceException, because Country
    ''' starts as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Country")> _
    Public Property Country() As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Country
        Get
            Return Me._Country
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Country)
            Me._Country = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("County")> _
    Public Property County() As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_County
        Get
            Return Me._County
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_County)
            Me._County = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("Municipality")> _
    Public Property Municipality() As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Municipality
        Get
            Return Me._Municipality
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Municipality)
            Me._Municipality = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("Region")> _
    Public Property Region() As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Region
        Get
            Return Me._Region
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_Region)
            Me._Region = value
        End Set
    End Property

    ''' <summary>
    ''' As with the other string members, Nothing omits the StreetName element, and an empty string
    ''' produces an empty StreetName element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("StreetName")> _
    Public Property StreetName() As String
        Get
            Return Me._StreetName
        End Get
        Set(value As String)
            Me._StreetName = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("PropertyRegistrationNumber")> _
    Public Property PropertyRegistrationNumber() As String
        Get
            Return Me._PropertyRegistrationNumber
        End Get
        Set(value As String)
            Me._PropertyRegistrationNumber = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("BuildingNumber")> _
    Public Property BuildingNumber() As String
        Get
            Return Me._BuildingNumber
        End Get
        Set(value As String)
            Me._BuildingNumber = value
        End Set
    End Property

    ''' <summary>
    ''' When DeliveryAddress is Nothing, the postal code is unreachable and no DeliveryAddress
    ''' element is written, even if other address parts are filled.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DeliveryAddress")> _
    Public Property DeliveryAddress() As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_DeliveryAddress
        Get
            Return Me._DeliveryAddress
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_DeliveryAddress)
            Me._DeliveryAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Reaching the address-class code list takes two objects, AddressType and then AddressClass,
    ''' and both must be non-null.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AddressType")> _
    Public Property AddressType() As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_AddressType
        Get
            Return Me._AddressType
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalAddress_AddressType)
            Me._AddressType = value
        End Set
    End Property
End Class

''' <summary>
''' Groups the person and the address. Either may be Nothing independently, in which case only the
''' other is written.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO_PersonData

    Private _PhysicalPerson As eform_Zamestnavatel_FO_PersonData_PhysicalPerson

    Private _PhysicalAddress As eform_Zamestnavatel_FO_PersonData_PhysicalAddress

    ''' <summary>
    ''' Read and write through these properties only; no constructor pre-creates the nested object,
    ''' so a new PersonData has both members Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("PhysicalPerson")> _
    Public Property PhysicalPerson() As eform_Zamestnavatel_FO_PersonData_PhysicalPerson
        Get
            Return Me._PhysicalPerson
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalPerson)
            Me._PhysicalPerson = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("PhysicalAddress")> _
    Public Property PhysicalAddress() As eform_Zamestnavatel_FO_PersonData_PhysicalAddress
        Get
            Return Me._PhysicalAddress
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData_PhysicalAddress)
            Me._PhysicalAddress = value
        End Set
    End Property
End Class

''' <summary>
''' Top of the FO graph. Reading a postal code walks PersonData, PhysicalAddress, DeliveryAddress,
''' then PostalCode, and any link in that chain may be Nothing after deserializing a sparse
''' document, so each level needs a check.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_FO

    Private _PersonData As eform_Zamestnavatel_FO_PersonData

    ''' <summary>
    ''' The implicit parameterless constructor and this public read/write property are what
    ''' XmlSerializer needs to build the object on deserialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("PersonData")> _
    Public Property PersonData() As eform_Zamestnavatel_FO_PersonData
        Get
            Return Me._PersonData
        End Get
        Set(value As eform_Zamestnavatel_FO_PersonData)
            Me._PersonData = value
        End Set
    End Property
End Class

''' <summary>
''' Same shape as the FO country, but declared as its own class, so instances of the two cannot be
''' assigned to each other's properties.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Country

    Private _Codelist As Codelist_type_1

    <System.Xml.Serialization.XmlElementAttribute("Codelist")> _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_1)
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' Unlike the FO region, this one accepts a code-list entry as well as free text, again with
''' nothing preventing both from being set.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Region

    Private _Codelist As Codelist_type_1

    Private _NonCodelistData As String

    <System.Xml.Serialization.XmlElementAttribute("Codelist")> _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_1)
            Me._Codelist = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")> _
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set(value As String)
            Me._NonCodelistData = value
        End Set
    End Property
End Class

''' <summary>
''' Matches the FO county in members. Its attributes end without a line-continuation underscore,
''' which Visual Basic accepts through implicit continuation, with the same effect.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_County

    Private _Codelist As Codelist_type_1

    Private _NonCodelistData As String

    ''' <summary>
    ''' Leaving Codelist as Nothing and filling only NonCodelistData writes just the free-text
    ''' element, and the reverse writes just the code-list element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Codelist")>
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_1)
            Me._Codelist = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")>
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set(value As String)
            Me._NonCodelistData = value
        End Set
    End Property

End Class

''' <summary>
''' Identical in members to the FO municipality but typed separately, so copying between the two
''' families means copying each value by hand.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Municipality

    Private _Codelist As Codelist_type_1

    Private _NonCodelistData As String

    <System.Xml.Serialization.XmlElementAttribute("Codelist")> _
    Public Property Codelist() As Codelist_type_1
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_1)
            Me._Codelist = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("NonCodelistData")> _
    Public Property NonCodelistData() As String
        Get
            Return Me._NonCodelistData
        End Get
        Set(value As String)
            Me._NonCodelistData = value
        End Set
    End Property
End Class

''' <summary>
''' Holds only the postal code, as in the FO family, and has the same string handling: no trimming
''' or format check.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_DeliveryAddress

    Private _PostalCode As String

    <System.Xml.Serialization.XmlElementAttribute("PostalCode")> _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set(value As String)
            Me._PostalCode = value
        End Set
    End Property
End Class

''' <summary>
''' Uses Codelist_type_5 like the FO address class, in contrast with the Codelist_type_1 used by the
''' geographic parts of this family.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_AddressType_AddressClass

    Private _Codelist As Codelist_type_5

    <System.Xml.Serialization.XmlElementAttribute("Codelist")> _
    Public Property Codelist() As Codelist_type_5
        Get
            Return Me._Codelist
        End Get
        Set(value As Codelist_type_5)
            Me._Codelist = value
        End Set
    End Property
End Class

''' <summary>
''' A wrapper with one member; a Nothing AddressClass omits the inner element, while the AddressType
''' element itself is still written if this object exists.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_AddressType

    Private _AddressClass As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_AddressType_AddressClass

    <System.Xml.Serialization.XmlElementAttribute("AddressClass")> _
    Public Property AddressClass() As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_AddressType_AddressClass
        Get
            Return Me._AddressClass
        End Get
        Set(value As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_AddressType_AddressClass)
            Me._AddressClass = value
        End Set
    End Property
End Class

''' <summary>
''' Declares Region before County, the reverse of the FO address, so under declaration-order
''' serialization the two families emit these elements in different sequences. Keep this order if
''' the target schema expects it.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")> _
Public Class eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress

    Private _Country As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Country

    Private _Region As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Region

    Private _County As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_County

    Private _Municipality As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Municipality

    Private _StreetName As String

    Private _PropertyRegistrationNumber As String

    Private _BuildingNumber As String

    Private _DeliveryAddress As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_DeliveryAddress

    Private _AddressType As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_AddressType

    ''' <summary>
    ''' Each part here is typed to the MiestoVykonu classes, so an FO country object cannot be
    ''' reused in this property without a conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Country")>
    Public Property Country() As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Country
        Get
            Return Me._Country
        End Get
        Set(value As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Country)
            Me._Country = value
        End Set
    End Property

    ''' <summary>
    ''' Because this property comes before County, moving it would change where the Region element
    ''' appears in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Region")>
    Public Property Region() As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Region
        Get
            Return Me._Region
        End Get
        Set(value As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Region)
            Me._Region = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("County")>
    Public Property County() As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_County
        Get
            Return Me._County
        End Get
        Set(value As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_County)
            Me._County = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("Municipality")>
    Public Property Municipality() As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Municipality
        Get
            Return Me._Municipality
        End Get
        Set(value As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_Municipality)
            Me._Municipality = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("StreetName")>
    Public Property StreetName() As String
        Get
            Return Me._StreetName
        End Get
        Set(value As String)
            Me._StreetName = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text like the street and building numbers, with no parsing, so the value is written
    ''' exactly as stored.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("PropertyRegistrationNumber")>
    Public Property PropertyRegistrationNumber() As String
        Get
            Return Me._PropertyRegistrationNumber
        End Get
        Set(value As String)
            Me._PropertyRegistrationNumber = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute("BuildingNumber")>
    Public Property BuildingNumber() As String
        Get
            Return Me._BuildingNumber
        End Get
        Set(value As String)
            Me._BuildingNumber = value
        End Set
    End Property

    ''' <summary>
    ''' When this is Nothing, no DeliveryAddress element is written and the postal code is lost for
    ''' this address.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DeliveryAddress")>
    Public Property DeliveryAddress() As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_DeliveryAddress
        Get
            Return Me._DeliveryAddress
        End Get
        Set(value As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_DeliveryAddress)
            Me._DeliveryAddress = value
        End Set
    End Property

    ''' <summary>
    ''' The last property in this class, so its element comes last in the address. Reaching the code
    ''' list takes AddressType and then AddressClass, and both must be non-null.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("AddressType")>
    Public Property AddressType() As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_AddressType
        Get
            Return Me._AddressType
        End Get
        Set(value As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress_AddressType)
            Me._AddressType = value
        End Set
    End Property

End Class

End Namespace

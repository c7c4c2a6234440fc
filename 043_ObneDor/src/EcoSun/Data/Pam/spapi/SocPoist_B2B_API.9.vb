' Declares property-only classes whose members use the names of OpenAPI schema keywords (type,
' format, required, properties, discriminator, allOf, ref), so schema definitions can be held as
' nested objects. Schemas is the root, and each of its properties holds one named schema. The
' schema classes nest through properties, discriminator and allOf objects down to leaf classes
' that carry only type and format strings. No class has constructors or logic, so every reference
' stays Nothing until a caller assigns it.
Option Strict On

Namespace EcoSun.Data.Pam.spapi



  Partial Public Class SocPoist_B2B_API

    Partial Public Class Schemas
      ''' <summary>
      ''' Each property is named after a schema and typed by a class whose name is that schema name
      ''' lower-cased after its first letter. For example,
      ''' B2bGenericResponseListPolozkaSaldokontaNGPolozkaDTO is typed
      ''' B2bgenericresponselistpolozkasaldokontangpolozkadto, so renaming a schema means changing
      ''' both spellings together.
      ''' </summary>
      Public Property B2bGenericResponseListPolozkaSaldokontaNGPolozkaDTO As SocPoist_B2B_API.B2bgenericresponselistpolozkasaldokontangpolozkadto
      Public Property PolozkaSaldokontaNGPolozkaDTO As SocPoist_B2B_API.Polozkasaldokontangpolozkadto
      Public Property B2bGenericResponseListZamestnanecRegisterDTO As SocPoist_B2B_API.B2bgenericresponselistzamestnanecregisterdto
      Public Property ZamestnanecRegisterDTO As SocPoist_B2B_API.Zamestnanecregisterdto
      Public Property B2bGenericResponseListRegistracnyListFoDBDTO As SocPoist_B2B_API.B2bgenericresponselistregistracnylistfodbdto
      Public Property LightFyzickaOsobaDTO As SocPoist_B2B_API.Lightfyzickaosobadto
      Public Property LightPrerusenieDTO As SocPoist_B2B_API.Lightpreruseniedto
      Public Property LightRolaDTO As SocPoist_B2B_API.Lightroladto
      Public Property LightVylucenieDTO As SocPoist_B2B_API.Lightvyluceniedto
      Public Property RegistracnyListFoDBDTO As SocPoist_B2B_API.Registracnylistfodbdto
      Public Property B2bGenericResponseMesacnyVykazDBDTO As SocPoist_B2B_API.B2bgenericresponsemesacnyvykazdbdto
      Public Property MesacnyVykazDBDTO As SocPoist_B2B_API.Mesacnyvykazdbdto
      Public Property RiadokPrilohyMvDBDTO As SocPoist_B2B_API.Riadokprilohymvdbdto
      Public Property B2bGenericResponseEvidListDochodPoisteniaDBDTO As SocPoist_B2B_API.B2bgenericresponseevidlistdochodpoisteniadbdto
      Public Property EvidListDochodPoisteniaDBDTO As SocPoist_B2B_API.Evidlistdochodpoisteniadbdto
      Public Property EvidListDochodPoisteniaDBErrorsBlobDTO As SocPoist_B2B_API.Evidlistdochodpoisteniadberrorsblobdto
      Public Property EvidListDochodPoisteniaUploadDataDTO As SocPoist_B2B_API.Evidlistdochodpoisteniauploaddatadto
      Public Property RiadokEvidListDochodPoisteniaDBDTO As SocPoist_B2B_API.Riadokevidlistdochodpoisteniadbdto
      Public Property VstupDocSPDTO As SocPoist_B2B_API.Vstupdocspdto
      Public Property B2bGenericResponseListKnrErrItemDTO As SocPoist_B2B_API.B2bgenericresponselistknrerritemdto
      Public Property KnrErrItemDTO As SocPoist_B2B_API.Knrerritemdto
      Public Property B2bGenericResponseChybyResponseDTO As SocPoist_B2B_API.B2bgenericresponsechybyresponsedto
      Public Property ChybyResponseDTO As SocPoist_B2B_API.Chybyresponsedto
    End Class

    ''' <summary>
    ''' Base schema: properties holds its own fields, here only typOznamenia, and discriminator
    ''' names the property whose value tells the derived schemas apart.
    ''' </summary>
    Public Class Oznameniedto
      Public Property required As String
      Public Property type As String
      Public Property properties As SocPoist_B2B_API.Properties
      Public Property discriminator As SocPoist_B2B_API.Discriminator
    End Class

    Public Class Properties
      Public Property typOznamenia As SocPoist_B2B_API.Typoznamenia
    End Class
    Public Class Typoznamenia
      Public Property type As String
    End Class
    Public Class Discriminator
      Public Property propertyName As String
    End Class
    ''' <summary>
    ''' Derived schema: it has no properties member of its own, so its fields sit one level deeper
    ''' than in Oznameniedto, under allOf.properties, next to the ref it extends.
    ''' </summary>
    Public Class Oznamenienahradnyprijemdto
      Public Property required As String
      Public Property type As String
      Public Property discriminator As SocPoist_B2B_API.Discriminator1
      Public Property allOf As SocPoist_B2B_API.Allof
    End Class
    ''' <summary>
    ''' Matches Discriminator field for field. Each schema gets its own numbered class, so a change
    ''' to one leaves the others untouched.
    ''' </summary>
    Public Class Discriminator1
      Public Property propertyName As String
    End Class
    ''' <summary>
    ''' Holds a single allOf entry: ref names the extended schema, while type and properties
    ''' describe the fields added inline.
    ''' </summary>
    Public Class Allof
      Public Property ref As String
      Public Property type As String
      Public Property properties As SocPoist_B2B_API.Properties1
    End Class
    Public Class Properties1
      Public Property potvrdenieDpn As SocPoist_B2B_API.Potvrdeniedpn
      Public Property obdobieOd As SocPoist_B2B_API.Obdobieod
      Public Property obdobieDo As SocPoist_B2B_API.Obdobiedo
      Public Property vyplatenaNahradaPrijmu As SocPoist_B2B_API.Vyplatenanahradaprijmu
      Public Property typOznamenia As SocPoist_B2B_API.Typoznamenia1
    End Class
    ''' <summary>
    ''' Leaf field description. It has a format string as well as type, unlike
    ''' Vyplatenanahradaprijmu and Typoznamenia1, which carry type alone.
    ''' </summary>
    Public Class Potvrdeniedpn
      Public Property type As String
      Public Property format As String
    End Class
    Public Class Obdobieod
      Public Property type As String
      Public Property format As String
    End Class
    Public Class Obdobiedo
      Public Property type As String
      Public Property format As String
    End Class
    Public Class Vyplatenanahradaprijmu
      Public Property type As String
    End Class
    Public Class Typoznamenia1
      Public Property type As String
    End Class
    Public Class Oznamenievznikdpndto
      Public Property required As String
      Public Property type As String
      Public Property discriminator As SocPoist_B2B_API.Discriminator2
      Public Property allOf As SocPoist_B2B_API.Allof1
    End Class
    Public Class Discriminator2
      Public Property propertyName As String
    End Class
    ''' <summary>
    ''' Mirrors Allof but points at Properties2, so the two derived schemas can describe different
    ''' field sets.
    ''' </summary>
    Public Class Allof1
      Public Property ref As String
      Public Property type As String
      Public Property properties As SocPoist_B2B_API.Properties2
    End Class
    Partial Public Class Properties2
      ''' <summary>
      ''' Unlike Properties1, this class is Partial, so another Partial declaration of it can add
      ''' members. Its potvrdenieDpn uses Potvrdeniedpn1 rather than the Potvrdeniedpn of
      ''' Properties1.
      ''' </summary>
      Public Property potvrdenieDpn As SocPoist_B2B_API.Potvrdeniedpn1
      Public Property ucetVyplaty As SocPoist_B2B_API.Ucetvyplaty
      Public Property ulicaVyplaty As SocPoist_B2B_API.Ulicavyplaty
      Public Property popisneCisloVyplaty As SocPoist_B2B_API.Popisnecislovyplaty
      Public Property orientacneCisloVyplaty As SocPoist_B2B_API.Orientacnecislovyplaty
    End Class

  End Class

End Namespace

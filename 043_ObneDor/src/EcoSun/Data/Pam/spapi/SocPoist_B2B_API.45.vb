' Plain data classes nested in SocPoist_B2B_API, whose members mirror JSON Schema keywords (type,
' format, ref, items, properties, required), so a schema description can be read into typed
' objects. Each schema node becomes one class. An object node points to a PropertiesNN class whose
' members are its named fields, and each field is again a small class with its own type and
' format. The numeric suffixes keep otherwise identical names distinct. No class holds logic, so
' every value is whatever the reader sets, and any keyword that is not set stays Nothing.
Namespace EcoSun.Data.Pam.spapi


   Partial Public Class SocPoist_B2B_API


      ''' <summary>
      ''' A leaf node keeps the type string and, where the schema adds one, a format that refines
      ''' it.
      ''' </summary>
      Public Class Denod
         Public Property type As String
         Public Property format As String
      End Class
      Public Class Mesiacdo
         Public Property type As String
         Public Property format As String
      End Class
      Public Class Dendo
         Public Property type As String
         Public Property format As String
      End Class

      ''' <summary>
      ''' A node with no format member carries only its type.
      ''' </summary>
      Public Class Vz
         Public Property type As String
      End Class

      Public Class Vzvylucdob
         Public Property type As String
      End Class

      Public Class Dnivylucdob
         Public Property type As String
         Public Property format As String
      End Class
      ''' <summary>
      ''' Holds only a ref, so this node's shape comes from the referenced definition rather than
      ''' being described inline.
      ''' </summary>
      Public Class Eldp1
         Public Property ref As String
      End Class
      Public Class Poradcisloriadok
         Public Property type As String
         Public Property format As String
      End Class
      Public Class Rokod
         Public Property type As String
         Public Property format As String
      End Class
      Public Class Rokdo
         Public Property type As String
         Public Property format As String
      End Class
      ''' <summary>
      ''' An object node whose properties class lists its five input fields.
      ''' </summary>
      Public Class Vstupdocspdto
         Public Property type As String
         Public Property properties As Properties57
      End Class
      ''' <summary>
      ''' Each member here is one named field of the parent object, typed by its own leaf class.
      ''' </summary>
      Public Class Properties57
         Public Property nazovAPV As Nazovapv
         Public Property vstup As Vstup2
         Public Property verziaAPV As Verziaapv
         Public Property zhotovitelAPV As Zhotovitelapv
         Public Property typVstupu As Typvstupu
      End Class

      Public Class Nazovapv
         Public Property type As String
      End Class

      Public Class Vstup2
         Public Property type As String
         Public Property format As String
      End Class

      Public Class Verziaapv
         Public Property type As String
      End Class

      Public Class Zhotovitelapv
         Public Property type As String
      End Class
      Public Class Typvstupu
         Public Property type As String
      End Class

      ''' <summary>
      ''' A response wrapper whose responseData is a list node (items by ref) and whose info is a
      ''' ref. The required keyword is held as one string here.
      ''' </summary>
      Public Class B2bgenericresponselistknrerritemdto
         Public Property required As String
         Public Property type As String
         Public Property properties As Properties58
      End Class
      Public Class Properties58
         Public Property responseData As Responsedata20
         Public Property info As Info31
      End Class
      Public Class Responsedata20
         Public Property type As String
         Public Property items As Items41
      End Class
      Public Class Items41
         Public Property ref As String
      End Class
      Public Class Info31
         Public Property ref As String
      End Class
      ''' <summary>
      ''' An item object whose seven fields are all leaf nodes.
      ''' </summary>
      Public Class Knrerritemdto
         Public Property type As String
         Public Property properties As Properties59
      End Class
      Public Class Properties59
         Public Property v As V
         Public Property r As R
         Public Property rc As Rc1
         Public Property typZec As Typzec
         Public Property obdobie As Obdobie4
         Public Property poskoncenipart1 As Poskoncenipart1
         Public Property poskoncenipart2 As Poskoncenipart2
      End Class
      Public Class V
         Public Property type As String
         Public Property format As String
      End Class
      Public Class R
         Public Property type As String
         Public Property format As String
      End Class

      Public Class Rc1
         Public Property type As String
      End Class

      Public Class Typzec
         Public Property type As String
      End Class

      Public Class Obdobie4
         Public Property type As String
      End Class

      Public Class Poskoncenipart1
         Public Property type As String
      End Class

      Public Class Poskoncenipart2
         Public Property type As String
      End Class
      ''' <summary>
      ''' Unlike the list wrapper above, responseData here is a direct ref to a single object, not
      ''' an array.
      ''' </summary>
      Public Class B2bgenericresponsechybyresponsedto
         Public Property required As String
         Public Property type As String
         Public Property properties As Properties60
      End Class
      Public Class Properties60
         Public Property responseData As Responsedata21
         Public Property info As Info32
      End Class
      Public Class Responsedata21
         Public Property ref As String
      End Class
      Public Class Info32
         Public Property ref As String
      End Class
      ''' <summary>
      ''' An object node with the two fields in Properties61.
      ''' </summary>
      Public Class Chybyresponsedto
         Public Property type As String
         Public Property properties As Properties61
      End Class
      Public Class Properties61
         Public Property chyby As Chyby1
         Public Property varovania As Varovania1
      End Class
      ''' <summary>
      ''' A list node: type plus an items node that describes each element.
      ''' </summary>
      Public Class Chyby1
         Public Property type As String
         Public Property items As Items42
      End Class

   End Class

End Namespace

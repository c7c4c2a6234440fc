' Declares plain data classes inside the partial SocPoist_B2B_API class that describe fields as
' schema-style entries. Each leaf class holds a type string, and some also hold a format string.
' Container classes pair a type with a properties object whose members point to further leaf
' classes. None of the classes holds logic, so every value comes from whatever code fills the
' properties.
Namespace EcoSun.Data.Pam.spapi
   Partial Public Class SocPoist_B2B_API

      Partial Public Class Properties46

         ''' <summary>
         ''' Properties46 is partial, so members declared in other parts of the class join these two
         ''' descriptors.
         ''' </summary>
         Public Property priezvisko() As Priezvisko3

         Public Property period() As Period1

      End Class


      ''' <summary>
      ''' Classes with two members, like Id8, record both a type and a format. Single-member classes
      ''' such as Classname have no place to record a format.
      ''' </summary>
      Public Class Id8

         Public Property type() As String

         Public Property format() As String

      End Class

      Public Class Classname

         Public Property type() As String

      End Class

      Public Class Typroly2

         Public Property type() As String

      End Class

      Public Class Kodpobocky2

         Public Property type() As String

      End Class

      Public Class Datumzaciatku1

         Public Property type() As String

         Public Property format() As String

      End Class

      Public Class Datumukoncenia1

         Public Property type() As String

         Public Property format() As String

      End Class

      Public Class Priznakzrusenia

         Public Property type() As String

      End Class

      Public Class Dohoda1

         Public Property type() As String

         Public Property format() As String

      End Class

      Public Class Foid

         Public Property type() As String

         Public Property format() As String

      End Class

      Public Class Rodnecislo4

         Public Property type() As String

      End Class

      Public Class Meno4

         Public Property type() As String

      End Class

      Public Class Priezvisko3

         Public Property type() As String

      End Class

      Public Class Period1

         Public Property type() As String

      End Class

      ''' <summary>
      ''' This adds one level of nesting: the properties member leads to Properties47, and each of
      ''' its four members has its own descriptor class.
      ''' </summary>
      Public Class Lightvyluceniedto

         Public Property type() As String

         Public Property properties() As Properties47

      End Class

      Public Class Properties47

         Public Property id() As Id9

         Public Property datumZaciatku() As Datumzaciatku2

         Public Property datumUkoncenia() As Datumukoncenia2

         Public Property dovodVylucenia() As Dovodvylucenia

      End Class

      Public Class Id9

         Public Property type() As String

         Public Property format() As String

      End Class

      Public Class Datumzaciatku2

         Public Property type() As String

         Public Property format() As String

      End Class

      Public Class Datumukoncenia2

         Public Property type() As String

         Public Property format() As String

      End Class

      Public Class Dovodvylucenia

         Public Property type() As String

      End Class

      ''' <summary>
      ''' Uses the same container shape as Lightvyluceniedto, but its fields sit under Properties48.
      ''' </summary>
      Public Class Registracnylistfodbdto

         Public Property type() As String

         Public Property properties() As Properties48

      End Class


   End Class
End Namespace

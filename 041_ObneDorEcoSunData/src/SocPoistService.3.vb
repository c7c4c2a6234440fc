' Holds nested data classes with no logic of their own, grouped inside
' SocPoistService.regDokumentListFo. Pjcpobocka describes a branch record and points to an empty
' Key object. Fos and Foroles each bundle three fixed slots. Each slot has its own class, although
' the classes in a group share the same fields. Option Strict Off permits late binding and
' implicit narrowing conversions throughout this file.
Option Strict Off

Imports System.Xml.Serialization
Imports ObneDor.Fw.Data.WebExchange

Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports ObneDor.Fw.Data.Persistent
Imports System.ComponentModel.DataAnnotations.Schema
Imports System.Data.Linq
Imports System.Text.Json.Serialization
Imports ObneDor.Fw.Base


Partial Public Class SocPoistService


Partial Public Class regDokumentListFo
        ''' <summary>
        ''' Plain property bag with no validation, so every string starts as Nothing and id starts
        ''' as 0 until a caller assigns them.
        ''' </summary>
        Public Class Pjcpobocka
            Public Property id As Integer
            Public Property kod2 As String
            Public Property kod3 As String
            Public Property nazov As String
            Public Property nazovUn As String
            Public Property obec As String
            Public Property orCislo As String
            Public Property psc As String
            Public Property supCislo As String
            Public Property ucetVub As String
            Public Property ucetSp As String
            Public Property idVoj As String
            Public Property xmlAdresar As String
            Public Property ulica As String
            Public Property nadradenaOrgZlozka As String
            Public Property orgZlozkaSet As String
            ''' <summary>
            ''' Key declares no members, so this property carries only an object reference or
            ''' Nothing.
            ''' </summary>
            Public Property key As Key

        End Class

        Public Class Key
        End Class
        Public Class Enumeration

        End Class
        ''' <summary>
        ''' Each slot has its own class type, so a value in additionalProp1 cannot be assigned to
        ''' additionalProp2 without copying its fields across.
        ''' </summary>
        Public Class Fos
            Public Property additionalProp1 As Additionalprop1
            Public Property additionalProp2 As Additionalprop2
            Public Property additionalProp3 As Additionalprop3
        End Class
        Public Class Additionalprop1
            Public Property id As Integer
            Public Property ick As String
            Public Property rodneCislo As String
            Public Property meno As String
            Public Property prievisko As String
            Public Property titul As String

            Public Property rodnePriezvisko As String
            Public Property miestoNarodenia As String
            ''' <summary>
            ''' Date is a value type, so an unassigned birth date reads as Date.MinValue, not
            ''' Nothing.
            ''' </summary>
            Public Property datumNarodenia As Date

        End Class

        Public Class Additionalprop2
            Public Property id As Integer
            Public Property ick As String
            Public Property rodneCislo As String
            Public Property meno As String
            Public Property prievisko As String
            Public Property titul As String

            Public Property rodnePriezvisko As String
            Public Property miestoNarodenia As String
            Public Property datumNarodenia As Date

        End Class

        Public Class Additionalprop3
            Public Property id As Integer
            Public Property ick As String
            Public Property rodneCislo As String
            Public Property meno As String
            Public Property prievisko As String
            Public Property titul As String

            Public Property rodnePriezvisko As String
            Public Property miestoNarodenia As String
            Public Property datumNarodenia As Date

        End Class
        ''' <summary>
        ''' Same three-slot layout as Fos, but for role records with validity dates and branch
        ''' codes.
        ''' </summary>
        Public Class Foroles
            Public Property additionalProp1 As Additionalprop11
            Public Property additionalProp2 As Additionalprop21
            Public Property additionalProp3 As Additionalprop31
        End Class
        Public Class Additionalprop11
            Public Property id As Integer
            Public Property className As String
            Public Property typRoly As String
            Public Property kodPobocky As String
            Public Property datumZaciatku As Date
            ''' <summary>
            ''' Both start and end dates are non-nullable, so an unset end date reads as
            ''' Date.MinValue.
            ''' </summary>
            Public Property datumUkoncenia As Date
            Public Property priznakZrusenia As String
            ''' <summary>
            ''' Integer fields default to 0 when not assigned.
            ''' </summary>
            Public Property dohoda As Integer
            Public Property foId As Integer
            Public Property rodneCislo As String
            Public Property meno As String
            Public Property priezvisko As String
            Public Property period As String

        End Class

        Partial Public Class Additionalprop21
            Public Property id As Integer
            Public Property className As String
            Public Property typRoly As String
            Public Property kodPobocky As String

        End Class
    End Class

End Class

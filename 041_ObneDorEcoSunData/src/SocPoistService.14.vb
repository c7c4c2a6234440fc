' Declares data-only classes nested in SocPoistService: an eldpDetail group with records for
' branches, rows and uploads, and three status blocks with the same four fields. One status block
' is shared, and Chyba401 and Chyba500 each declare their own. No type has methods, so values move
' only by setting and reading properties. Several nested classes are named Info, and a property
' typed Info binds to the Info declared in its nearest enclosing class.
Imports ObneDor.Fw.Base
Partial Public Class SocPoistService

    Partial Public Class eldpDetail
        Partial Public Class Pjcpobocka
            Public Property ucetSp As String
            Public Property idVoj As String
            Public Property xmlAdresar As String
            Public Property ulica As String
            Public Property nadradenaOrgZlozka As String
            Public Property orgZlozkaSet As String
            ''' <summary>
            ''' Key binds to eldpDetail.Key, declared below, which has no members, so a Key instance
            ''' holds no values.
            ''' </summary>
            Public Property key As Key
        End Class

        Public Class Key
        End Class
    End Class
    ' Základná striktná trieda pre odpoveď
    Public Class Info
        ''' <summary>
        ''' Unset Integer properties stay 0, so a statusKod of 0 cannot be told apart from one that
        ''' was never set.
        ''' </summary>
        Public Property statusKod As Integer
        Public Property trvanieMs As Integer
        Public Property errorKod As String
        Public Property errorSprava As String
    End Class

    ' Trieda pre chyby 401 (Unauthorized)
    Public Class Chyba401
        Public Class Rootobject
            Public Property data As Object
            ''' <summary>
            ''' Info here binds to Chyba401.Info, not SocPoistService.Info, so the two types are not
            ''' assignable to each other even though their properties match.
            ''' </summary>
            Public Property info As Info
        End Class
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class
    End Class

    ' Trieda pre chyby 500 (Server Error)
    Public Class Chyba500
        Public Class Rootobject
            Public Property data As Object
            Public Property info As Info
        End Class
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class
    End Class
    Partial Public Class eldpDetail

        Public Class Enumeration
        End Class

        ''' <summary>
        ''' Errorsblob, Warningsblob and Kontrolanesuladblob each wrap a different empty stream
        ''' class, so their binaryStream properties have distinct types.
        ''' </summary>
        Public Class Errorsblob
            Public Property binaryStream As Binarystream
        End Class

        Public Class Binarystream
        End Class

        Public Class Warningsblob
            Public Property binaryStream As Binarystream1
        End Class

        Public Class Binarystream1
        End Class

        Public Class Kontrolanesuladblob
            Public Property binaryStream As Binarystream2
        End Class

        Public Class Binarystream2
        End Class

        Public Class Riadkyeldp

            Public Property id As Integer
            ''' <summary>
            ''' Unset Date properties hold Date.MinValue.
            ''' </summary>
            Public Property lastUpdated As Date
            Public Property lastUpdatedBy As String
            Public Property createdDate As Date
            Public Property createdBy As String
            Public Property uuid As String

            Public Property rok As Integer
            Public Property znakPoistenia As String
            ''' <summary>
            ''' Day, month and year are separate Integer properties, and nothing here checks that
            ''' they form a real date, so mesiacOd 2 with denOd 30 is accepted.
            ''' </summary>
            Public Property mesiacOd As Integer
            Public Property denOd As Integer
            Public Property mesiacDo As Integer
            Public Property denDo As Integer
            Public Property vz As Integer
            Public Property vzVylucDob As Integer
            Public Property dniVylucDob As Integer
            Public Property eldp As String
            Public Property poradCisloRiadok As Integer
            Public Property rokOd As Integer
            Public Property rokDo As Integer
        End Class

        Public Class Uploaddataset

            Public Property id As Integer
            Public Property lastUpdated As Date
            Public Property lastUpdatedBy As String
            Public Property createdDate As Date
            Public Property createdBy As String
            Public Property uuid As String
            Public Property nazov As String
            Public Property typ As String
            Public Property data As Data
            Public Property eldp As String
            ''' <summary>
            ''' The array stays Nothing until it is assigned, so check it before indexing or looping
            ''' over it.
            ''' </summary>
            Public Property xmlContent As String()

        End Class

        Public Class Data
            Public Property binaryStream As Binarystream3
        End Class

        Public Class Binarystream3
        End Class

        ''' <summary>
        ''' Inside eldpDetail this class shadows SocPoistService.Info, so the name Info used there
        ''' refers to it.
        ''' </summary>
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class
    End Class
End Class

' Declares a plain data row, nested two levels inside SocPoistService, made only of
' auto-implemented properties with no logic, validation or constructor of its own. All three class
' levels are Partial, so members declared for them in other files merge into the same types.
' Option Strict Off allows late binding and implicit narrowing conversions anywhere in this file.
Option Strict Off
Imports System
Imports System.Security.Cryptography
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Service.ServiceRest

Imports System.Web.Script.Serialization
Imports Newtonsoft.Json
Imports System.Text.Json
Imports System.Net.Http.Json
Imports System.Text.Json.Serialization

Imports System.Web

Imports ObneDor.Fw.Base
Imports System.Net.Mail

Partial Public Class SocPoistService

    Partial Public Class mesacnyvykazDetail

        Partial Public Class Riadokprilohymvlist
            ''' <summary>
            ''' Integer properties hold 0 until assigned, so a value that was never set reads the
            ''' same as a real zero.
            ''' </summary>
            Public Property id As Integer
            Public Property ipNeplatiDB As Integer
            Public Property ipZec As Integer
            Public Property ipZel As Integer
            Public Property npZec As Integer
            Public Property npZel As Integer
            Public Property pocetDeti As Integer
            Public Property pocetKalDni As Integer
            Public Property pocetDniStrajku As Integer
            Public Property poradoveCislo As Integer
            Public Property pvnZec As Integer
            Public Property pvnZel As Integer
            ''' <summary>
            ''' String properties hold Nothing, not an empty string, until assigned, so code reading
            ''' them may receive Nothing.
            ''' </summary>
            Public Property rodneCislo As String
            Public Property rozsahSp As String
            Public Property spZec As Integer
            Public Property spZel As Integer
            Public Property upZel As Integer
            Public Property vynimkaVz As String
            Public Property vzNp As Integer
            Public Property vzSpIpPvn As Integer
            Public Property vzUp As Integer
            Public Property vzIp As Integer
            Public Property vzPvn As Integer
            Public Property vzGp As Integer
            Public Property vzRfs As Integer
            Public Property gpZl As Integer
            Public Property rfsZl As Integer
            Public Property typZamestnanca As String
            Public Property subeh As String
            Public Property uuid As String
            ''' <summary>
            ''' Date properties hold Date.MinValue until assigned, and the same applies to
            ''' lastUpdated.
            ''' </summary>
            Public Property createdDate As Date
            Public Property createdBy As String
            Public Property lastUpdated As Date
            Public Property lastUpdatedBy As String
            Public Property vzZecNp As Integer
            Public Property vzZecSp As Integer
            Public Property vzZecUp As Integer
            Public Property vzZecIp As Integer
            Public Property vzZecPvn As Integer
            Public Property vzZecGp As Integer
            Public Property vzZecRfs As Integer
            Public Property typRole As Integer

        End Class

    End Class

End Class

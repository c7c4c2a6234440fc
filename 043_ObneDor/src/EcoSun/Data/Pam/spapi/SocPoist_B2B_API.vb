' Models the structure of an OpenAPI description of a B2B interface as plain nested classes that
' hold only auto-properties and contain no logic. Rootobject sits at the top and links Info, Paths
' and Components, and Paths holds one typed property per endpoint. B2bEpnOznamenia, the one
' endpoint class here, pairs operation metadata with a post operation. That metadata's Responses
' splits by status code into a description and content, which ends in either a schema reference or
' an example. All state lives in the properties, and nothing requires any of them to be set, so
' any property may be Nothing.
Imports Microsoft.VisualBasic
Imports System

Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' Top of the object graph. Openapi keeps the specification version as text, and Servers and
    ''' Tags are each typed as a single object.
    ''' </summary>
    Public Class Rootobject
        Public Property Openapi As String
        Public Property Info As Info
        Public Property Servers As Server
        Public Property Tags As Tag
        Public Property Paths As Paths
        Public Property Components As Components
    End Class

    Public Class Info
        Public Property title As String
        Public Property description As String
        Public Property termsOfService As String
        Public Property version As String
    End Class

    ''' <summary>
    ''' Each endpoint gets its own property and its own class, so adding an endpoint means adding
    ''' both.
    ''' </summary>
    Public Class Paths
        Public Property b2bepnoznamenia As B2bEpnOznamenia
        Public Property b2bekpodvuploadDokumentRlfovs As B2bEkpOdvUploaddokumentrlfoVs
        Public Property b2bekpodvuploadDokumentMvVppvs As B2bEkpOdvUploaddokumentmvvppVs
        Public Property b2bekpodvuploadDokumentEldpvs As B2bEkpOdvUploaddokumenteldpVs
        Public Property b2bping As B2bPing
        Public Property b2bepnoznameniaidentifikatorOznamenia As B2bEpnOznameniaIdentifikatoroznamenia
        Public Property b2bepnepn As B2bEpnEpn
        Public Property b2bepnepnidentifikatorPn As B2bEpnEpnIdentifikatorpn
        Public Property b2bekpodvprehladvykazpoistnehoaprispevkovvs As B2bEkpOdvPrehladVykazpoistnehoaprispevkovVs
        Public Property b2bekpodvprehladregzamestnavatelvs As B2bEkpOdvPrehladRegzamestnavatelVs
        Public Property b2bekpodvprehladregzamestnanecvs As B2bEkpOdvPrehladRegzamestnanecVs
        Public Property b2bekpodvprehladreglistfovs As B2bEkpOdvPrehladReglistfoVs
        Public Property b2bekpodvprehladmesacnyvykazvs As B2bEkpOdvPrehladMesacnyvykazVs
        Public Property b2bekpodvprehladicpvRcvs As B2bEkpOdvPrehladIcpvrcVs
        Public Property b2bekpodvprehladicpvObdobievs As B2bEkpOdvPrehladIcpvobdobieVs
        Public Property b2bekpodvprehladeldpvs As B2bEkpOdvPrehladEldpVs
        Public Property b2bekpodvprehladchybyRegistracievs As B2bEkpOdvPrehladChybyregistracieVs
        Public Property b2bekpodvdetailvykazpoistnehoaprispevkovvs As B2bEkpOdvDetailVykazpoistnehoaprispevkovVs
        Public Property b2bekpodvdetailsaldokontovs As B2bEkpOdvDetailSaldokontoVs
        Public Property b2bekpodvdetailregzamestnanecvs As B2bEkpOdvDetailRegzamestnanecVs
        Public Property b2bekpodvdetailreglistfovs As B2bEkpOdvDetailReglistfoVs
        Public Property b2bekpodvdetailmesacnyvykazvs As B2bEkpOdvDetailMesacnyvykazVs
        Public Property b2bekpodvdetaileldpvs As B2bEkpOdvDetailEldpVs
        Public Property b2bekpodvdetailchybyKNRvs As B2bEkpOdvDetailChybyknrVs
        Public Property b2bekpodvdetailchybyvs As B2bEkpOdvDetailChybyVs

    End Class


    Public Class B2bEpnOznamenia
        Public Property Info As InfoEpnOznamenia
        Public Property post As Post
    End Class

    Public Class InfoEpnOznamenia
        Public Property tags As String
        Public Property operationId As String
        Public Property parameters As Parameter
        Public Property responses As Responses
    End Class

    ''' <summary>
    ''' Responses are grouped by HTTP status code, and the underscore prefix lets the numeric codes
    ''' serve as identifiers.
    ''' </summary>
    Public Class Responses
        Public Property _200 As _200
        Public Property _401 As _401
        Public Property _500 As _500
    End Class

    Public Class _200
        Public Property description As String
        Public Property content As Content
    End Class

    Public Class Content
        Public Property applicationjson As ApplicationJson
    End Class

    Public Class ApplicationJson
        Public Property schema As Schema
    End Class

    ''' <summary>
    ''' ref keeps the schema reference as a plain string, and nothing here resolves it to the
    ''' definition it points at.
    ''' </summary>
    Public Class Schema
        Public Property ref As String
    End Class

    Public Class _401
        Public Property description As String
        Public Property content As Content1
    End Class

    ''' <summary>
    ''' Kept separate from Content because the 401 response carries an example payload instead of a
    ''' schema reference.
    ''' </summary>
    Public Class Content1
        Public Property applicationjson As ApplicationJson1
    End Class

    Public Class ApplicationJson1
        Public Property example As Example
    End Class

    ''' <summary>
    ''' data is typed Object so that an example of any shape can be held.
    ''' </summary>
    Public Class Example
        Public Property data As Object
        Public Property info As Info1
    End Class
End Class
End Namespace

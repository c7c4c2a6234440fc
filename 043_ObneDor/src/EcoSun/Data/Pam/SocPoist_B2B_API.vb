' Plain property classes mirror the tree of an OpenAPI description of a B2B service, so the whole
' description can be held as one Rootobject graph. Rootobject leads to Info and Paths. Paths holds
' one property per endpoint, each endpoint holds its operations, and each operation maps response
' status codes to content, media entries and schemas. The classes keep no shared state and need no
' call order, and every property stays Nothing until something assigns it. They are nested inside
' the partial class SocPoist_B2B_API.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API

    Public Class Rootobject

        ''' <summary>
        ''' In an OpenAPI document this field carries the specification version, kept here as
        ''' unparsed text.
        ''' </summary>
        Public Property openapi As String
        Public Property info As Info
        Public Property servers As Server
        Public Property tags As Tag
        ''' <summary>
        ''' Paths is a fixed set of named properties, one per endpoint, not a dictionary, so an
        ''' endpoint that is not listed has no place in the graph.
        ''' </summary>
        Public Property paths As Paths
        Public Property components As Components
    End Class

    Public Class Info

        Public Property description As String
        Public Property termsOfService As String
        Public Property title As String
        Public Property version As String
    End Class

    Public Class Paths

        Public Property b2bepnoznamenia As B2bEpnOznamenia
        Public Property b2bekpodvuploadDokumentRlfovs As B2bEkpOdvUploaddokumentrlfoVs
        Public Property b2bekpodvuploadDokumentMvVppvs As B2bEkpOdvUploaddokumentmvvppVs
        Public Property b2bekpodvuploadDokumentEldpvs As B2bEkpOdvUploaddokumenteldpVs
        Public Property b2bping As B2bPing
        Public Property b2bepnoznameniaid As B2bEpnOznameniaId
        Public Property b2bepnepn As B2bEpnEpn
        Public Property b2bepnepnid As B2bEpnEpnId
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

        ''' <summary>
        ''' The leading underscore is needed because Get is a reserved word in Visual Basic, and the
        ''' status-code classes below also start with one because an identifier cannot begin with a
        ''' digit.
        ''' </summary>
        Public Property _get As _Get
        Public Property post As Post
    End Class

    Public Class _Get

        Public Property tags As String
        Public Property operationId As String
        Public Property parameters As Parameter
        Public Property responses As Responses
    End Class

    Public Class Responses

        ''' <summary>
        ''' Each response status has its own property, so a status other than 200, 401 or 500 has no
        ''' slot.
        ''' </summary>
        Public Property _200 As _200
        Public Property _401 As _401
        Public Property _500 As _500
    End Class

    Public Class _200

        Public Property description As String
        Public Property content As Content
    End Class

    Public Class Content

        ''' <summary>
        ''' The media entry holds only a schema, and that schema gives a reference as text rather
        ''' than an inline type.
        ''' </summary>
        Public Property lipa As Lipa
    End Class

    Public Class Lipa

        Public Property schema As Schema
    End Class

    Public Class Schema

        Public Property ref As String
    End Class

    Public Class _401

        Public Property description As String
        ''' <summary>
        ''' The 401 response uses the separate Content1, Lipa1 and Schema1 types because its media
        ''' entry also carries an example, which the 200 entry lacks.
        ''' </summary>
        Public Property content As Content1
    End Class

    Public Class Content1

        Public Property lipa As Lipa1
    End Class

    Public Class Lipa1

        Public Property schema As Schema1
        Public Property example As Example
    End Class

    Public Class Schema1

        Public Property ref As String
    End Class

    Public Class Example

        ''' <summary>
        ''' Typing data as Object lets an example payload of any shape be held without a matching
        ''' class.
        ''' </summary>
        Public Property data As Object
        Public Property info As Info1
    End Class

End Class
End Namespace

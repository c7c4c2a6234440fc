' Holds plain data carriers for report export and batch printing. TypExportuRpt keeps the export
' target, file name, folder and designer choice. GroupsReports describes one document as a page
' range plus the business object, identifiers, recipient and approval flag. ExportTlacObj bundles
' one exported file with its GroupsReports, object and page name in parallel lists, plus a failure
' flag and a reply text. No member here validates or computes anything.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Data

Public Class TypExportuRpt
    ''' <summary>
    ''' Defaults to Pdf, the first enum member with value 0.
    ''' </summary>
    Public TypExportTo As eTypExportType = eTypExportType.Pdf
    Private _sendEmail As Boolean = False
    Public Nastavenia As Integer = 0
    Public ParametrezVonka As Boolean
    Public NazovSuboru As String
    Public Adresar As String
    Public oGroupsReports As GroupsReports
    Public TypDesigneru As eTypDesigneru

    ''' <summary>
    ''' Only wraps the private field, which starts False.
    ''' </summary>
    Public Property SendEmail As Boolean
        Get
            Return _sendEmail
        End Get

        Set(value As Boolean)
            _sendEmail = value
        End Set
    End Property

    ''' <summary>
    ''' Without explicit values, Pdf through Png are numbered 0 to 4.
    ''' </summary>
    Public Enum eTypExportType
        Pdf
        Rtf
        Xlsx
        Html
        Png
        ' Further names other files use; each has a value of its own (none of the cases above).
        <Global.System.ComponentModel.Browsable(False)> xlRtf = 1000
        <Global.System.ComponentModel.Browsable(False)> RichText = 1001
    End Enum

    ''' <summary>
    ''' Clasic is 0 and Ribbon is 1.
    ''' </summary>
    Public Enum eTypDesigneru
        Clasic
        Ribbon
        ' Further names other files use; each has a value of its own (none of the cases above).
        <Global.System.ComponentModel.Browsable(False)> RibbonDesigner = 1000
        <Global.System.ComponentModel.Browsable(False)> ClasicDesigner = 1001
    End Enum
End Class

Public Class ExportTlacObj
    Public oGroupsReports As GroupsReports
    Public Subory As New List(Of IO.FileInfo)
    Public XpObjekty As New List(Of XPObjectObneDor)
    Public ListPopisov As New List(Of String)
    Public boloZle As Boolean
    Public odpoved As String

    ''' <summary>
    ''' The three lists start with exactly one entry each, taken from the same source, so index 0 of
    ''' Subory, XpObjekty and ListPopisov describes one document. loGroupsReports must not be
    ''' Nothing, since its Objekt and NamePage are read.
    ''' </summary>
    Public Sub New(ByVal loGroupsReports As GroupsReports, ByVal Subor As IO.FileInfo, ByVal lbolozle As Boolean)
        oGroupsReports = loGroupsReports
        Subory.Add(Subor)
        XpObjekty.Add(oGroupsReports.Objekt)
        ListPopisov.Add(loGroupsReports.NamePage)

        boloZle = lbolozle
    End Sub
End Class

Public Class GroupsReports

    Public Property TypDokladu As eUdalostZaznamuTyp
    Public Property Objekt As XPObjectObneDor
    Public Property Komu As String
    Public Property Schvaleny As Boolean
    Public Property CisloDokladu As String

    ''' <summary>
    ''' Page indexes are stored as given; nothing checks that the start is not after the end or that
    ''' either is in range.
    ''' </summary>
    Public Property StartPageIndex As Integer
        Get
            Return startPageIndex_Renamed
        End Get
        Set(ByVal value As Integer)
            startPageIndex_Renamed = value
        End Set
    End Property

    Public Property OidOrganizacie As String
    Public Property TypObjektu As Type
    Public Property Oid As String
    Public Property Email As String

    ''' <summary>
    ''' Leaves every member at its default: indexes 0, strings, object and type Nothing, Schvaleny
    ''' False.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies each argument into its property or backing field; nazov1 becomes NamePage and the
    ''' page range is taken verbatim.
    ''' </summary>
    Public Sub New(ByVal startPageIndex As Integer, ByVal endPageIndex As Integer, ByVal nazov1 As String, ByVal lobjekt As XPObjectObneDor, ByVal lOid As String, ByVal ltypObjektu As Type, ByVal lOidOrganizacie As String, ByVal lEmail As String, ByVal lkomu As String, ByVal lTypDokladu As eUdalostZaznamuTyp, ByVal schvaleny As Boolean, ByVal cisloDokladu As String)
        startPageIndex_Renamed = startPageIndex
        endPageIndex_Renamed = endPageIndex
        NamePage_Renamed = nazov1
        Oid = lOid
        Objekt = lobjekt
        TypDokladu = lTypDokladu

        OidOrganizacie = lOidOrganizacie
        Email = lEmail
        TypObjektu = ltypObjektu

        Komu = lkomu
        Me.Schvaleny = schvaleny
        Me.CisloDokladu = cisloDokladu
    End Sub

    Public Property NamePage As String
        Get
            Return NamePage_Renamed
        End Get
        Set(ByVal value As String)
            NamePage_Renamed = value
        End Set
    End Property

    Public Property EndPageIndex As Integer
        Get
            Return endPageIndex_Renamed
        End Get
        Set(ByVal value As Integer)
            endPageIndex_Renamed = value
        End Set
    End Property


    ''' <summary>
    ''' Backing fields for NamePage, EndPageIndex and StartPageIndex, which the constructor writes
    ''' directly.
    ''' </summary>
    Private NamePage_Renamed As String
    Private endPageIndex_Renamed As Integer
    Private startPageIndex_Renamed As Integer
End Class

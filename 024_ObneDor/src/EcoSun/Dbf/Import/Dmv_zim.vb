' Exposes the columns of one table as typed, read-only properties on top of VfpDbf. The class
' keeps no state of its own. Every getter passes its column name to an inherited reader each time
' it runs, so the values follow whatever the base class presents at that moment. Some properties
' are declared numeric but still read through GetRowString, while the dates use GetRowDate. Each
' property is Overridable, so a derived class can replace how a single column is read without
' touching the others.
Namespace EcoSun.Dbf.Import
Public Class Dmv_zim
    Inherits VfpDbf

#Region "Fields"
    ''' <summary>
    ''' The column is read with GetRowString even though the property is Decimal, so the value is
    ''' converted implicitly when the getter returns. For text, "12" becomes 12, and text that is
    ''' not a number raises InvalidCastException at run time.
    ''' </summary>
    Public Overridable ReadOnly Property danevci As Decimal
        Get
            Return GetRowString("danevci")
        End Get
    End Property

    Public Overridable ReadOnly Property dannazov As String
        Get
            Return GetRowString("dannazov")
        End Get
    End Property

    ''' <summary>
    ''' The three date columns use GetRowDate, so their conversion to DateTime, including what an
    ''' empty date becomes, is decided by the base class and not here.
    ''' </summary>
    Public Overridable ReadOnly Property datumev As DateTime
        Get
            Return GetRowDate("datumev")
        End Get
    End Property

    Public Overridable ReadOnly Property datumdp As DateTime
        Get
            Return GetRowDate("datumdp")
        End Get
    End Property

    Public Overridable ReadOnly Property datumzanik As DateTime
        Get
            Return GetRowDate("datumzanik")
        End Get
    End Property

    Public Overridable ReadOnly Property evidcislo As String
        Get
            Return GetRowString("evidcislo")
        End Get
    End Property

    ''' <summary>
    ''' objem and vykon are returned as String with no conversion. This differs from danevci and the
    ''' Int32 and Decimal properties that also read through GetRowString.
    ''' </summary>
    Public Overridable ReadOnly Property objem As String
        Get
            Return GetRowString("objem")
        End Get
    End Property

    Public Overridable ReadOnly Property vykon As String
        Get
            Return GetRowString("vykon")
        End Get
    End Property

    ''' <summary>
    ''' This Int32 property is read through GetRowString and converted on return. For text, a column
    ''' holding "1" yields 1, a fractional text is rounded by Visual Basic's conversion rules, and
    ''' non-numeric text fails at run time.
    ''' </summary>
    Public Overridable ReadOnly Property elektrina As Int32
        Get
            Return GetRowString("elektrina")
        End Get
    End Property

    Public Overridable ReadOnly Property kategoria As String
        Get
            Return GetRowString("kategoria")
        End Get
    End Property

    Public Overridable ReadOnly Property druhvoz As String
        Get
            Return GetRowString("druhvoz")
        End Get
    End Property

    Public Overridable ReadOnly Property kategdruh As String
        Get
            Return GetRowString("kategdruh")
        End Get
    End Property

    ''' <summary>
    ''' hmotnost and napravy follow the same pattern as danevci: the value from GetRowString is
    ''' converted to Decimal when the getter returns.
    ''' </summary>
    Public Overridable ReadOnly Property hmotnost As Decimal
        Get
            Return GetRowString("hmotnost")
        End Get
    End Property

    Public Overridable ReadOnly Property napravy As Decimal
        Get
            Return GetRowString("napravy")
        End Get
    End Property

    Public Overridable ReadOnly Property dan3 As String
        Get
            Return GetRowString("dan3")
        End Get
    End Property

    Public Overridable ReadOnly Property oslob4_1 As String
        Get
            Return GetRowString("oslob4_1")
        End Get
    End Property

    ''' <summary>
    ''' hybrid through naves are seven Int32 properties. Each is converted from GetRowString the
    ''' same way as elektrina, so any change in what GetRowString hands back reaches all of them
    ''' alike.
    ''' </summary>
    Public Overridable ReadOnly Property hybrid As Int32
        Get
            Return GetRowString("hybrid")
        End Get
    End Property

    Public Overridable ReadOnly Property vodik As Int32
        Get
            Return GetRowString("vodik")
        End Get
    End Property

    Public Overridable ReadOnly Property plyn As Int32
        Get
            Return GetRowString("plyn")
        End Get
    End Property

    Public Overridable ReadOnly Property kombidop As Int32
        Get
            Return GetRowString("kombidop")
        End Get
    End Property

    Public Overridable ReadOnly Property oslobodene As Int32
        Get
            Return GetRowString("oslobodene")
        End Get
    End Property

    Public Overridable ReadOnly Property tahac As Int32
        Get
            Return GetRowString("tahac")
        End Get
    End Property

    Public Overridable ReadOnly Property naves As Int32
        Get
            Return GetRowString("naves")
        End Get
    End Property

    ''' <summary>
    ''' The last three properties are plain strings. The literal in each getter, not the property
    ''' name, decides which column is read, and nothing here checks that it exists.
    ''' </summary>
    Public Overridable ReadOnly Property karoseria As String
        Get
            Return GetRowString("karoseria")
        End Get
    End Property

    Public Overridable ReadOnly Property pruzenie As String
        Get
            Return GetRowString("pruzenie")
        End Get
    End Property

    Public Overridable ReadOnly Property suprava As String
        Get
            Return GetRowString("suprava")
        End Get
    End Property
#End Region

End Class
End Namespace

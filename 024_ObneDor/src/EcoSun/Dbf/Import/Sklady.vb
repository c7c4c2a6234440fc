' Exposes one table row as typed read-only properties. Each getter passes a fixed column name to
' an accessor inherited from VfpDbf and returns that accessor's result. The class holds no fields,
' so every access goes back to the base class and reflects whatever row it exposes at that moment.
' Text, date, boolean and some decimal columns map straight to a matching accessor. Several other
' Decimal properties are built by reading the column through the integer accessor and converting
' the result with CDec.
Namespace EcoSun.Dbf.Import
Public Class Sklady
    Inherits VfpDbf

    ''' <summary>
    ''' Empty constructor. VB implicitly calls the base class's parameterless constructor, and no
    ''' column is read until a property is accessed.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' In this class each property name equals its column literal. Renaming a property alone still
    ''' reads the same column, but editing the string literal changes which column is read. Every
    ''' member is Overridable, so a derived class can replace a single mapping without touching the
    ''' rest.
    ''' </summary>
    Public Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property
    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property
    ''' <summary>
    ''' Declared Decimal but read through GetRowInteger and then converted with CDec. The column
    ''' therefore passes through the integer accessor first, and CDec only changes the type of its
    ''' result; for example, an accessor result of 3 becomes 3D. Columns read with GetRowDecimal,
    ''' such as prir_ve and prir_vi, skip that integer step.
    ''' </summary>
    Public Overridable ReadOnly Property charskl As Decimal
        Get
            Return CDec(GetRowInteger("charskl"))
        End Get
    End Property
    ''' <summary>
    ''' The ucet_s1 to ucet_s4 and ucet_v1 to ucet_v4 columns are each read on their own. Nothing
    ''' iterates over the numbered series, so adding another number needs a new property with its
    ''' own literal.
    ''' </summary>
    Public Overridable ReadOnly Property ucet_s1 As String
        Get
            Return GetRowString("ucet_s1")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_s2 As String
        Get
            Return GetRowString("ucet_s2")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_s3 As String
        Get
            Return GetRowString("ucet_s3")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_s4 As String
        Get
            Return GetRowString("ucet_s4")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_v1 As String
        Get
            Return GetRowString("ucet_v1")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_v2 As String
        Get
            Return GetRowString("ucet_v2")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_v3 As String
        Get
            Return GetRowString("ucet_v3")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet_v4 As String
        Get
            Return GetRowString("ucet_v4")
        End Get
    End Property
    ''' <summary>
    ''' czak, hs, n_sklc, s_vazba, colny, zapoz and skupskl are plain string reads. Sz also has czak
    ''' and hs properties under the same literals, but each class reads from its own instance's row.
    ''' </summary>
    Public Overridable ReadOnly Property czak As String
        Get
            Return GetRowString("czak")
        End Get
    End Property
    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property
    Public Overridable ReadOnly Property n_sklc As String
        Get
            Return GetRowString("n_sklc")
        End Get
    End Property
    Public Overridable ReadOnly Property s_vazba As String
        Get
            Return GetRowString("s_vazba")
        End Get
    End Property
    Public Overridable ReadOnly Property colny As String
        Get
            Return GetRowString("colny")
        End Get
    End Property
    Public Overridable ReadOnly Property zapoz As String
        Get
            Return GetRowString("zapoz")
        End Get
    End Property
    Public Overridable ReadOnly Property skupskl As String
        Get
            Return GetRowString("skupskl")
        End Get
    End Property
    ''' <summary>
    ''' zapmat and pocmat follow the same integer-then-CDec path as charskl, not GetRowDecimal.
    ''' </summary>
    Public Overridable ReadOnly Property zapmat As Decimal
        Get
            Return CDec(GetRowInteger("zapmat"))
        End Get
    End Property
    Public Overridable ReadOnly Property pocmat As Decimal
        Get
            Return CDec(GetRowInteger("pocmat"))
        End Get
    End Property
    ''' <summary>
    ''' The mena series starts at _2 and runs to _6. No mena_1 property exists here, so code
    ''' expecting one fails to compile rather than reading a blank.
    ''' </summary>
    Public Overridable ReadOnly Property mena_2 As String
        Get
            Return GetRowString("mena_2")
        End Get
    End Property
    Public Overridable ReadOnly Property mena_3 As String
        Get
            Return GetRowString("mena_3")
        End Get
    End Property
    Public Overridable ReadOnly Property mena_4 As String
        Get
            Return GetRowString("mena_4")
        End Get
    End Property
    Public Overridable ReadOnly Property mena_5 As String
        Get
            Return GetRowString("mena_5")
        End Get
    End Property
    Public Overridable ReadOnly Property mena_6 As String
        Get
            Return GetRowString("mena_6")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property ean As String
        Get
            Return GetRowString("ean")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property
    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property
    ''' <summary>
    ''' Date columns go through GetRowDate and return a non-nullable Date. How an empty date shows
    ''' up is decided by that accessor, not by this class.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
    ''' <summary>
    ''' komis is a Decimal fed by GetRowInteger and CDec, like nasobky further down.
    ''' </summary>
    Public Overridable ReadOnly Property komis As Decimal
        Get
            Return CDec(GetRowInteger("komis"))
        End Get
    End Property
    ''' <summary>
    ''' Unlike most neighbouring Decimal properties, prir_ve and prir_vi use GetRowDecimal and
    ''' return the decimal accessor's result unchanged.
    ''' </summary>
    Public Overridable ReadOnly Property prir_ve As Decimal
        Get
            Return GetRowDecimal("prir_ve")
        End Get
    End Property
    Public Overridable ReadOnly Property prir_vi As Decimal
        Get
            Return GetRowDecimal("prir_vi")
        End Get
    End Property
    Public Overridable ReadOnly Property nasobky As Decimal
        Get
            Return CDec(GetRowInteger("nasobky"))
        End Get
    End Property
    ''' <summary>
    ''' Read via GetRowBoolean. Because Boolean is a value type, this property cannot report a
    ''' missing value separately from True or False.
    ''' </summary>
    Public Overridable ReadOnly Property nc_z_uvn As Boolean
        Get
            Return GetRowBoolean("nc_z_uvn")
        End Get
    End Property
    ''' <summary>
    ''' styp_zakw, spol_kar and zob_cen_s all take the integer-then-CDec path. zakaz_vzav between
    ''' them is a date read.
    ''' </summary>
    Public Overridable ReadOnly Property styp_zakw As Decimal
        Get
            Return CDec(GetRowInteger("styp_zakw"))
        End Get
    End Property
    Public Overridable ReadOnly Property spol_kar As Decimal
        Get
            Return CDec(GetRowInteger("spol_kar"))
        End Get
    End Property
    Public Overridable ReadOnly Property zakaz_vzav As Date
        Get
            Return GetRowDate("zakaz_vzav")
        End Get
    End Property
    Public Overridable ReadOnly Property zob_cen_s As Decimal
        Get
            Return CDec(GetRowInteger("zob_cen_s"))
        End Get
    End Property
    Public Overridable ReadOnly Property poznam_s As String
        Get
            Return GetRowString("poznam_s")
        End Get
    End Property
    ''' <summary>
    ''' katalogo is another integer read converted to Decimal. The string columns z and cislo_pr
    ''' that follow return GetRowString's result as is.
    ''' </summary>
    Public Overridable ReadOnly Property katalogo As Decimal
        Get
            Return CDec(GetRowInteger("katalogo"))
        End Get
    End Property
    Public Overridable ReadOnly Property z As String
        Get
            Return GetRowString("z")
        End Get
    End Property
    Public Overridable ReadOnly Property cislo_pr As String
        Get
            Return GetRowString("cislo_pr")
        End Get
    End Property
    ''' <summary>
    ''' shp_cena, shp_zlava, ssmala and ssvelka are all Decimal properties fed by GetRowInteger.
    ''' Switching one to GetRowDecimal would change which accessor interprets that column.
    ''' </summary>
    Public Overridable ReadOnly Property shp_cena As Decimal
        Get
            Return CDec(GetRowInteger("shp_cena"))
        End Get
    End Property
    Public Overridable ReadOnly Property shp_zlava As Decimal
        Get
            Return CDec(GetRowInteger("shp_zlava"))
        End Get
    End Property
    Public Overridable ReadOnly Property ssmala As Decimal
        Get
            Return CDec(GetRowInteger("ssmala"))
        End Get
    End Property
    Public Overridable ReadOnly Property ssvelka As Decimal
        Get
            Return CDec(GetRowInteger("ssvelka"))
        End Get
    End Property


End Class
End Namespace

' Maps the columns of a table to read-only typed properties over VfpDbf. Every getter reads its
' column by name through an inherited helper on each call, and the class itself stores nothing.
' Most columns are strings. Four numeric ones are read as integers and exposed as Decimal, one is
' Boolean and one is DateTime. Predk_hb uses many of the same column names, with banka typed
' differently.
Namespace EcoSun.Dbf.Import
Public Class Predkont
    Inherits VfpDbf

#Region "Fields"
    Public Overridable ReadOnly Property pk As String
        Get
            Return GetRowString("pk")
        End Get
    End Property

    Public Overridable ReadOnly Property nazpk As String
        Get
            Return GetRowString("nazpk")
        End Get
    End Property
    Public Overridable ReadOnly Property ucet As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property
    Public Overridable ReadOnly Property typ As String
        Get
            Return GetRowString("typ")
        End Get
    End Property
    Public Overridable ReadOnly Property hs As String
        Get
            Return GetRowString("hs")
        End Get
    End Property
    Public Overridable ReadOnly Property zapuh As String
        Get
            Return GetRowString("zapuh")
        End Get
    End Property
    Public Overridable ReadOnly Property id_sys As String
        Get
            Return GetRowString("id_sys")
        End Get
    End Property
    Public Overridable ReadOnly Property modul As String
        Get
            Return GetRowString("modul")
        End Get
    End Property
    Public Overridable ReadOnly Property cesta As String
        Get
            Return GetRowString("cesta")
        End Get
    End Property
    Public Overridable ReadOnly Property koduh As String
        Get
            Return GetRowString("koduh")
        End Get
    End Property
    Public Overridable ReadOnly Property zak As String
        Get
            Return GetRowString("zak")
        End Get
    End Property
    ''' <summary>
    ''' dobropis is read with GetRowInteger but declared Decimal, so callers get a Decimal while the
    ''' reading follows the integer helper. kam_zapis, banka and dph_perc use the same pattern.
    ''' </summary>
    Public Overridable ReadOnly Property dobropis As Decimal
        Get
            Return GetRowInteger("dobropis")
        End Get
    End Property
    Public Overridable ReadOnly Property kam_zapis As Decimal
        Get
            Return GetRowInteger("kam_zapis")
        End Get
    End Property
    Public Overridable ReadOnly Property kbu As String
        Get
            Return GetRowString("kbu")
        End Get
    End Property
    Public Overridable ReadOnly Property nazpkhb As String
        Get
            Return GetRowString("nazpkhb")
        End Get
    End Property
    Public Overridable ReadOnly Property vs As String
        Get
            Return GetRowString("vs")
        End Get
    End Property
    Public Overridable ReadOnly Property ss As String
        Get
            Return GetRowString("ss")
        End Get
    End Property
    ''' <summary>
    ''' Here banka is numeric, whereas Predk_hb reads a column of the same name as a String. Code
    ''' moving values between the two classes has to convert.
    ''' </summary>
    Public Overridable ReadOnly Property banka As Decimal
        Get
            Return GetRowInteger("banka")
        End Get
    End Property
    Public Overridable ReadOnly Property ks As String
        Get
            Return GetRowString("ks")
        End Get
    End Property
    Public Overridable ReadOnly Property vlbucet As String
        Get
            Return GetRowString("vlbucet")
        End Get
    End Property
    Public Overridable ReadOnly Property protiu As String
        Get
            Return GetRowString("protiu")
        End Get
    End Property
    Public Overridable ReadOnly Property protikbu As String
        Get
            Return GetRowString("protikbu")
        End Get
    End Property
    ''' <summary>
    ''' ucet_dph, typ_dph and hs_dph mirror ucet, typ and hs above and use the same string reader.
    ''' Keep each literal matched to its own column when editing.
    ''' </summary>
    Public Overridable ReadOnly Property ucet_dph As String
        Get
            Return GetRowString("ucet_dph")
        End Get
    End Property
    Public Overridable ReadOnly Property typ_dph As String
        Get
            Return GetRowString("typ_dph")
        End Get
    End Property
    Public Overridable ReadOnly Property hs_dph As String
        Get
            Return GetRowString("hs_dph")
        End Get
    End Property
    ''' <summary>
    ''' Although it is exposed as Decimal, dph_perc is read through GetRowInteger, so it carries
    ''' whatever rounding or truncation that helper applies.
    ''' </summary>
    Public Overridable ReadOnly Property dph_perc As Decimal
        Get
            Return GetRowInteger("dph_perc")
        End Get
    End Property
    ''' <summary>
    ''' zap_perc is the only Boolean in this class, and its mapping is left to GetRowBoolean.
    ''' </summary>
    Public Overridable ReadOnly Property zap_perc As Boolean
        Get
            Return GetRowBoolean("zap_perc")
        End Get
    End Property
    Public Overridable ReadOnly Property druh_dph As String
        Get
            Return GetRowString("druh_dph")
        End Get
    End Property
    Public Overridable ReadOnly Property znak_dph As String
        Get
            Return GetRowString("znak_dph")
        End Get
    End Property
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    ''' <summary>
    ''' The date is typed through GetRowDate, but cas_zmen below stays text and is not merged with
    ''' it here.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen As DateTime
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property cas_zmen As String
        Get
            Return GetRowString("cas_zmen")
        End Get
    End Property
#End Region

End Class
End Namespace

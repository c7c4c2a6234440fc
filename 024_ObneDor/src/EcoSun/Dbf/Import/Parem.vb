' Exposes one row of a settings-style table through VfpDbf as strings, flags, a date and integer
' counts. Every Decimal property in this class reads through GetRowInteger and none uses
' GetRowDecimal, so these values come from the integer getter even though callers receive Decimal.
' The getters store nothing, so each read reflects the base class's current data. Column names are
' fixed string literals, and spoldir and the change columns dat_zmen, cas_zmen and kod_zmen also
' appear, with the same names, in other classes of this namespace.
Namespace EcoSun.Dbf.Import
Partial Public Class Parem
    Inherits VfpDbf

    ''' <summary>
    ''' This string column is followed by zapu, a Boolean. The same pattern of a string column plus
    ''' a zap-prefixed flag appears five more times in Paruc.
    ''' </summary>
    Public Overridable ReadOnly Property pu As String
        Get
            Return GetRowString("pu")
        End Get
    End Property

    Public Overridable ReadOnly Property zapu As Boolean
        Get
            Return GetRowBoolean("zapu")
        End Get
    End Property

    ''' <summary>
    ''' Paruc reads a column with the same name and the same string getter, so code that needs this
    ''' value can read it from either class.
    ''' </summary>
    Public Overridable ReadOnly Property spoldir As String
        Get
            Return GetRowString("spoldir")
        End Get
    End Property

    ''' <summary>
    ''' Read as an integer and returned as Decimal. odpiszvys, zaok_odp and danodloz are handled the
    ''' same way.
    ''' </summary>
    Public Overridable ReadOnly Property odpis1rok As Decimal
        Get
            Return GetRowInteger("odpis1rok")
        End Get
    End Property

    Public Overridable ReadOnly Property odpiszvys As Decimal
        Get
            Return GetRowInteger("odpiszvys")
        End Get
    End Property

    Public Overridable ReadOnly Property uctdav As Boolean
        Get
            Return GetRowBoolean("uctdav")
        End Get
    End Property

    Public Overridable ReadOnly Property oucet As String
        Get
            Return GetRowString("oucet")
        End Get
    End Property

    Public Overridable ReadOnly Property otyp As String
        Get
            Return GetRowString("otyp")
        End Get
    End Property

    Public Overridable ReadOnly Property odd As String
        Get
            Return GetRowString("odd")
        End Get
    End Property

    Public Overridable ReadOnly Property uctdim As Boolean
        Get
            Return GetRowBoolean("uctdim")
        End Get
    End Property

    ''' <summary>
    ''' u04dim and u55dim are each followed by a typ_ column. All four are plain strings, and no
    ''' value is checked against the others here.
    ''' </summary>
    Public Overridable ReadOnly Property u04dim As String
        Get
            Return GetRowString("u04dim")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_0d As String
        Get
            Return GetRowString("typ_0d")
        End Get
    End Property

    Public Overridable ReadOnly Property u55dim As String
        Get
            Return GetRowString("u55dim")
        End Get
    End Property

    Public Overridable ReadOnly Property typ_5d As String
        Get
            Return GetRowString("typ_5d")
        End Get
    End Property

    Public Overridable ReadOnly Property oddim As String
        Get
            Return GetRowString("oddim")
        End Get
    End Property

    Public Overridable ReadOnly Property o_hs_stred As Boolean
        Get
            Return GetRowBoolean("o_hs_stred")
        End Get
    End Property

    ''' <summary>
    ''' The change date is the only DateTime column in this class. The time and version that go with
    ''' it, cas_zmen and ver_zmen, are separate strings.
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

    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property ver_zmen As String
        Get
            Return GetRowString("ver_zmen")
        End Get
    End Property

    Public Overridable ReadOnly Property karobd_zar As Boolean
        Get
            Return GetRowBoolean("karobd_zar")
        End Get
    End Property

    Public Overridable ReadOnly Property zaok_odp As Decimal
        Get
            Return GetRowInteger("zaok_odp")
        End Get
    End Property

    Public Overridable ReadOnly Property stlpeur As Boolean
        Get
            Return GetRowBoolean("stlpeur")
        End Get
    End Property

    Public Overridable ReadOnly Property uodloz As String
        Get
            Return GetRowString("uodloz")
        End Get
    End Property

    Public Overridable ReadOnly Property danodloz As Decimal
        Get
            Return GetRowInteger("danodloz")
        End Get
    End Property

    ''' <summary>
    ''' ceiliint1 is the last column mapped. Any further column in the table can only be read by
    ''' adding another property with its literal name.
    ''' </summary>
    Public Overridable ReadOnly Property ceiliint1 As Boolean
        Get
            Return GetRowBoolean("ceiliint1")
        End Get
    End Property

End Class
End Namespace

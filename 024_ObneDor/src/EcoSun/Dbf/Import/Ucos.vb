' Reads one record of its source table through the inherited row field, returning every column
' except dat_zmen as right-trimmed text. Values are converted on each access, not stored, so a
' property reflects whatever DataRow row points to at that moment. A column the table lacks gives
' Nothing, and dat_zmen gives Date.MinValue.
Namespace EcoSun.Dbf.Import

Public Class Ucos
    Inherits VfpDbf

    ''' <summary>
    ''' Returned as text with no numeric parsing, so a cell holding "012  " comes back as "012" with
    ''' its leading zero intact.
    ''' </summary>
    Public Overridable ReadOnly Property ucet() As String
        Get
            Return GetRowString("ucet")
        End Get
    End Property


    Public Overridable ReadOnly Property nazov() As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property


    Public Overridable ReadOnly Property typ() As String
        Get
            Return GetRowString("typ")
        End Get
    End Property


    Public Overridable ReadOnly Property hs() As String
        Get
            Return GetRowString("hs")
        End Get
    End Property


    Public Overridable ReadOnly Property saldo() As String
        Get
            Return GetRowString("saldo")
        End Get
    End Property


    ''' <summary>
    ''' Date.MinValue for an absent, unconvertible or 1 January 1900 value.
    ''' </summary>
    Public Overridable ReadOnly Property dat_zmen() As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property


    Public Overridable ReadOnly Property kod_zmen() As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property


    Public Overridable ReadOnly Property stredisko() As String
        Get
            Return GetRowString("stredisko")
        End Get
    End Property


    Public Overridable ReadOnly Property zahrmena() As String
        Get
            Return GetRowString("zahrmena")
        End Get
    End Property


    ''' <summary>
    ''' dph and riadok_dph are read as text, not numbers, so callers must parse them before any
    ''' arithmetic.
    ''' </summary>
    Public Overridable ReadOnly Property dph() As String
        Get
            Return GetRowString("dph")
        End Get
    End Property


    Public Overridable ReadOnly Property uctkat1() As String
        Get
            Return GetRowString("uctkat1")
        End Get
    End Property


    Public Overridable ReadOnly Property uctkat2() As String
        Get
            Return GetRowString("uctkat2")
        End Get
    End Property


    Public Overridable ReadOnly Property cudzmena() As String
        Get
            Return GetRowString("cudzmena")
        End Get
    End Property


    Public Overridable ReadOnly Property riadok_dph() As String
        Get
            Return GetRowString("riadok_dph")
        End Get
    End Property


    Public Overridable ReadOnly Property ukr_z() As String
        Get
            Return GetRowString("ukr_z")
        End Get
    End Property


    Public Overridable ReadOnly Property ukr_s() As String
        Get
            Return GetRowString("ukr_s")
        End Get
    End Property


    Public Overridable ReadOnly Property ukonv() As String
        Get
            Return GetRowString("ukonv")
        End Get
    End Property


    Public Overridable ReadOnly Property mena() As String
        Get
            Return GetRowString("mena")
        End Get
    End Property


    ''' <summary>
    ''' The last column; like the others, it is trimmed at the end only.
    ''' </summary>
    Public Overridable ReadOnly Property nedanovenv() As String
        Get
            Return GetRowString("nedanovenv")
        End Get
    End Property

End Class
End Namespace

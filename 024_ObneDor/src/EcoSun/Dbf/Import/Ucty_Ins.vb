' Reads one record of its source table from the inherited row field, converting each column when
' its property is read. Text columns are right-trimmed. uce_pcislo, uce_porad and uce_ibana pass
' through CInt before widening to Decimal, uce_plat goes through CBool, and uce_datum goes through
' GetRowDate.
Namespace EcoSun.Dbf.Import

Public Class Ucty_Ins
    Inherits VfpDbf

    ''' <summary>
    ''' CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4; an absent column gives 0.
    ''' </summary>
    Public Overridable ReadOnly Property uce_pcislo() As Decimal
        Get
            Return GetRowInteger("uce_pcislo")
        End Get
    End Property


    Public Overridable ReadOnly Property uce_ibanka() As String
        Get
            Return GetRowString("uce_ibanka")
        End Get
    End Property


    Public Overridable ReadOnly Property uce_ikodb() As String
        Get
            Return GetRowString("uce_ikodb")
        End Get
    End Property


    Public Overridable ReadOnly Property uce_icislo() As String
        Get
            Return GetRowString("uce_icislo")
        End Get
    End Property


    ''' <summary>
    ''' Date.MinValue for an absent, unconvertible or 1 January 1900 value.
    ''' </summary>
    Public Overridable ReadOnly Property uce_datum() As Date
        Get
            Return GetRowDate("uce_datum")
        End Get
    End Property


    Public Overridable ReadOnly Property uce_ipom1() As String
        Get
            Return GetRowString("uce_ipom1")
        End Get
    End Property


    Public Overridable ReadOnly Property uce_iswift() As String
        Get
            Return GetRowString("uce_iswift")
        End Get
    End Property


    ''' <summary>
    ''' False when the column is absent; True for any nonzero numeric cell.
    ''' </summary>
    Public Overridable ReadOnly Property uce_plat() As Boolean
        Get
            Return GetRowBoolean("uce_plat")
        End Get
    End Property


    Public Overridable ReadOnly Property uce_porad() As Decimal
        Get
            Return GetRowInteger("uce_porad")
        End Get
    End Property


    Public Overridable ReadOnly Property uce_ibana() As Decimal
        Get
            Return GetRowInteger("uce_ibana")
        End Get
    End Property


    Public Overridable ReadOnly Property uce_ibanc() As String
        Get
            Return GetRowString("uce_ibanc")
        End Get
    End Property

End Class
End Namespace

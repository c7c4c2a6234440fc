' Reads one record of its source table from the DataRow held in the inherited row field,
' converting each column on demand through the VfpDbf helpers. Text columns lose trailing
' whitespace. Columns the table lacks give Nothing, 0 or Date.MinValue instead of failing.
Namespace EcoSun.Dbf.Import

Public Class Kontakty
    Inherits VfpDbf

    ''' <summary>
    ''' k_ico is trimmed text and is Nothing when the column is absent, so a lookup keyed on it must
    ''' handle that case.
    ''' </summary>
    Public Overridable ReadOnly Property k_ico() As String
        Get
            Return GetRowString("k_ico")
        End Get
    End Property


    Public Overridable ReadOnly Property k_meno() As String
        Get
            Return GetRowString("k_meno")
        End Get
    End Property


    Public Overridable ReadOnly Property k_priez() As String
        Get
            Return GetRowString("k_priez")
        End Get
    End Property


    Public Overridable ReadOnly Property k_telefon() As String
        Get
            Return GetRowString("k_telefon")
        End Get
    End Property


    Public Overridable ReadOnly Property k_fax() As String
        Get
            Return GetRowString("k_fax")
        End Get
    End Property


    Public Overridable ReadOnly Property k_mobil() As String
        Get
            Return GetRowString("k_mobil")
        End Get
    End Property


    Public Overridable ReadOnly Property k_udaj() As String
        Get
            Return GetRowString("k_udaj")
        End Get
    End Property


    Public Overridable ReadOnly Property k_umiest() As String
        Get
            Return GetRowString("k_umiest")
        End Get
    End Property


    Public Overridable ReadOnly Property k_web() As String
        Get
            Return GetRowString("k_web")
        End Get
    End Property


    Public Overridable ReadOnly Property k_mail() As String
        Get
            Return GetRowString("k_mail")
        End Get
    End Property


    Public Overridable ReadOnly Property zamok() As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property


    ''' <summary>
    ''' GetRowDate returns Date.MinValue when the column is absent, the cell will not convert, or it
    ''' holds 1 January 1900.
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


    ''' <summary>
    ''' Declared Decimal but read through CInt, so 0.5 becomes 0 and 1.5 becomes 2; an absent column
    ''' gives 0.
    ''' </summary>
    Public Overridable ReadOnly Property isdef_kon() As Decimal
        Get
            Return GetRowInteger("isdef_kon")
        End Get
    End Property


    Public Overridable ReadOnly Property z_r1() As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

End Class
End Namespace

' Maps one table row to read-only string properties, each getter passing a column name to the
' inherited GetRowString and returning its result unchanged. With no fields, every read goes back
' to the base class and reflects its current row. Property names are Pascal-cased while most
' literals are lower-case, so the literal, not the property name, decides which column is read.
Namespace EcoSun.Dbf.Import
Public Class SkupKar
    Inherits VfpDbf

    ''' <summary>
    ''' Empty constructor that relies on VB's implicit call to the base parameterless constructor.
    ''' Nothing is read here.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Overridable ReadOnly Property Cmat_skup As String
        Get
            Return GetRowString("cmat_skup")
        End Get
    End Property
    Public Overridable ReadOnly Property Nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property
    Public Overridable ReadOnly Property Nazov2 As String
        Get
            Return GetRowString("nazov2")
        End Get
    End Property
    Public Overridable ReadOnly Property Nazov3 As String
        Get
            Return GetRowString("nazov3")
        End Get
    End Property
    ''' <summary>
    ''' The J_NAZOV1 to J_NAZOV4 literals are upper-case, unlike the other columns in this class.
    ''' The string goes to GetRowString exactly as written, so whether letter case matters is
    ''' decided there.
    ''' </summary>
    Public Overridable ReadOnly Property J_NAZOV1 As String
        Get
            Return GetRowString("J_NAZOV1")
        End Get
    End Property
    Public Overridable ReadOnly Property J_NAZOV2 As String
        Get
            Return GetRowString("J_NAZOV2")
        End Get
    End Property
    Public Overridable ReadOnly Property J_NAZOV3 As String
        Get
            Return GetRowString("J_NAZOV3")
        End Get
    End Property
    Public Overridable ReadOnly Property J_NAZOV4 As String
        Get
            Return GetRowString("J_NAZOV4")
        End Get
    End Property
    ''' <summary>
    ''' The numbered Nbz columns run from _02 to _10 with two-digit, zero-padded suffixes that the
    ''' literals must keep. There is no _01 property.
    ''' </summary>
    Public Overridable ReadOnly Property Nbz_02 As String
        Get
            Return GetRowString("nbz_02")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_03 As String
        Get
            Return GetRowString("nbz_03")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_04 As String
        Get
            Return GetRowString("nbz_04")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_05 As String
        Get
            Return GetRowString("nbz_05")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_06 As String
        Get
            Return GetRowString("nbz_06")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_07 As String
        Get
            Return GetRowString("nbz_07")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_08 As String
        Get
            Return GetRowString("nbz_08")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_09 As String
        Get
            Return GetRowString("nbz_09")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_10 As String
        Get
            Return GetRowString("nbz_10")
        End Get
    End Property
    ''' <summary>
    ''' Nbz_krpop and Nbz_viacms complete the Nbz family with named suffixes instead of numbers,
    ''' read the same way as the numbered ones.
    ''' </summary>
    Public Overridable ReadOnly Property Nbz_krpop As String
        Get
            Return GetRowString("nbz_krpop")
        End Get
    End Property
    Public Overridable ReadOnly Property Nbz_viacms As String
        Get
            Return GetRowString("nbz_viacms")
        End Get
    End Property
    ''' <summary>
    ''' Popis is the last mapped column. A new column needs its own property and literal, because
    ''' nothing enumerates columns in this class.
    ''' </summary>
    Public Overridable ReadOnly Property Popis As String
        Get
            Return GetRowString("popis")
        End Get
    End Property
End Class
End Namespace

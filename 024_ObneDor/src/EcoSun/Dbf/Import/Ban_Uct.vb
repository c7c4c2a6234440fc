' Presents one row of the mapped table as read-only typed properties. Each property is a thin
' wrapper over a VfpDbf accessor, keyed by a column name identical to the property name. Nothing
' is cached, so every read goes back to the base class and reflects the row state it holds at that
' moment.
Imports ObneDor.EcoSun.CsvToDbf

' Mapovanie súboru Ban_Uct.DBF
Namespace EcoSun.Dbf.Import

Public Class Ban_Uct
    Inherits VfpDbf

    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property

    Public Overridable ReadOnly Property ucet1 As String
        Get
            Return GetRowString("ucet1")
        End Get
    End Property

    Public Overridable ReadOnly Property kbu1 As String
        Get
            Return GetRowString("kbu1")
        End Get
    End Property

    Public Overridable ReadOnly Property iban1 As String
        Get
            Return GetRowString("iban1")
        End Get
    End Property

    ''' <summary>
    ''' GetRowInteger fills an Integer first, and the Return widens it to Decimal. Despite the
    ''' Decimal type, the value is always whole and within the Integer range: a stored 12 comes back
    ''' as 12D.
    ''' </summary>
    Public Overridable ReadOnly Property i_bana As Decimal
        Get
            Dim xVal As Integer
            xVal = GetRowInteger("i_bana")
            Return xVal
        End Get
    End Property

    Public Overridable ReadOnly Property i_swift As String
        Get
            Return GetRowString("i_swift")
        End Get
    End Property

    Public Overridable ReadOnly Property naz_banky As String
        Get
            Return GetRowString("naz_banky")
        End Get
    End Property

    Public Overridable ReadOnly Property vyr_uct1 As Boolean
        Get
            Return GetRowBoolean("vyr_uct1")
        End Get
    End Property

    Public Overridable ReadOnly Property prednsat As Boolean
        Get
            Return GetRowBoolean("prednsat")
        End Get
    End Property

    Public Overridable ReadOnly Property zamok As String
        Get
            Return GetRowString("zamok")
        End Get
    End Property

    Public Overridable ReadOnly Property adr1 As String
        Get
            Return GetRowString("adr1")
        End Get
    End Property

    Public Overridable ReadOnly Property adr2 As String
        Get
            Return GetRowString("adr2")
        End Get
    End Property

    Public Overridable ReadOnly Property adr3 As String
        Get
            Return GetRowString("adr3")
        End Get
    End Property
End Class
End Namespace

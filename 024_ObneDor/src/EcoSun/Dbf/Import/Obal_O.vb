' Exposes the columns of one table row as read-only, typed properties. Each getter passes its own
' field name to a row getter inherited from VfpDbf (GetRowString, GetRowDecimal, GetRowInteger or
' GetRowDate) and returns the result unchanged. No field or cache is kept here, so every read is a
' fresh call into the base getter, and that getter decides which row the value comes from. Loading
' and moving between rows is left to the base class.
Namespace EcoSun.Dbf.Import

''' <summary>
''' Every property is Overridable, so a subclass can change how one column is read without touching
''' the others. The quoted field string decides what is fetched, not the property name, so keep both
''' in step when a field is renamed.
''' </summary>
Public Class Obal_O
    Inherits VfpDbf

    ''' <summary>
    ''' sklad, cmat, nazov, mj, z_cmat, z_cmat1 and z_r1 are String reads. Nothing here trims,
    ''' parses or checks them, so callers get exactly what the base getter returns.
    ''' </summary>
    Public Overridable ReadOnly Property sklad As String
        Get
            Return GetRowString("sklad")
        End Get
    End Property
    Public Overridable ReadOnly Property cmat As String
        Get
            Return GetRowString("cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property nazov As String
        Get
            Return GetRowString("nazov")
        End Get
    End Property
    Public Overridable ReadOnly Property mj As String
        Get
            Return GetRowString("mj")
        End Get
    End Property
    Public Overridable ReadOnly Property z_cmat As String
        Get
            Return GetRowString("z_cmat")
        End Get
    End Property
    Public Overridable ReadOnly Property z_cmat1 As String
        Get
            Return GetRowString("z_cmat1")
        End Get
    End Property
    Public Overridable ReadOnly Property z_r1 As String
        Get
            Return GetRowString("z_r1")
        End Get
    End Property
    ''' <summary>
    ''' Read through GetRowDecimal, whereas Objednavky_P reads its own pocmj_mat column through
    ''' GetRowInteger. The two properties sit on unrelated classes and share no getter.
    ''' </summary>
    Public Overridable ReadOnly Property pocmj_mat As Decimal
        Get
            Return GetRowDecimal("pocmj_mat")
        End Get
    End Property

    ''' <summary>
    ''' Declared Decimal but fetched with GetRowInteger, so the integral result is converted to
    ''' Decimal on return. Callers can therefore mix it with the Decimal-read columns in arithmetic
    ''' without a cast.
    ''' </summary>
    Public Overridable ReadOnly Property pocstav As Decimal
        Get
            Return GetRowInteger("pocstav")
        End Get
    End Property
    ''' <summary>
    ''' prijem01 through prijem12 are twelve separately named columns, each read like pocstav.
    ''' Nothing here iterates over them, so code that totals the series has to name all twelve.
    ''' </summary>
    Public Overridable ReadOnly Property prijem01 As Decimal
        Get
            Return GetRowInteger("prijem01")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem02 As Decimal
        Get
            Return GetRowInteger("prijem02")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem03 As Decimal
        Get
            Return GetRowInteger("prijem03")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem04 As Decimal
        Get
            Return GetRowInteger("prijem04")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem05 As Decimal
        Get
            Return GetRowInteger("prijem05")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem06 As Decimal
        Get
            Return GetRowInteger("prijem06")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem07 As Decimal
        Get
            Return GetRowInteger("prijem07")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem08 As Decimal
        Get
            Return GetRowInteger("prijem08")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem09 As Decimal
        Get
            Return GetRowInteger("prijem09")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem10 As Decimal
        Get
            Return GetRowInteger("prijem10")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem11 As Decimal
        Get
            Return GetRowInteger("prijem11")
        End Get
    End Property
    Public Overridable ReadOnly Property prijem12 As Decimal
        Get
            Return GetRowInteger("prijem12")
        End Get
    End Property
    ''' <summary>
    ''' vydaj01 through vydaj12 mirror the prijem series, with the same suffixes 01 to 12 and the
    ''' same integer getter returned as Decimal. A matching pair can be picked by its shared suffix.
    ''' </summary>
    Public Overridable ReadOnly Property vydaj01 As Decimal
        Get
            Return GetRowInteger("vydaj01")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj02 As Decimal
        Get
            Return GetRowInteger("vydaj02")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj03 As Decimal
        Get
            Return GetRowInteger("vydaj03")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj04 As Decimal
        Get
            Return GetRowInteger("vydaj04")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj05 As Decimal
        Get
            Return GetRowInteger("vydaj05")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj06 As Decimal
        Get
            Return GetRowInteger("vydaj06")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj07 As Decimal
        Get
            Return GetRowInteger("vydaj07")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj08 As Decimal
        Get
            Return GetRowInteger("vydaj08")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj09 As Decimal
        Get
            Return GetRowInteger("vydaj09")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj10 As Decimal
        Get
            Return GetRowInteger("vydaj10")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj11 As Decimal
        Get
            Return GetRowInteger("vydaj11")
        End Get
    End Property
    Public Overridable ReadOnly Property vydaj12 As Decimal
        Get
            Return GetRowInteger("vydaj12")
        End Get
    End Property
    ''' <summary>
    ''' Read like pocstav, through the integer getter with a Decimal result. Nothing in this class
    ''' ties it arithmetically to pocstav or to the numbered series; any such relation exists only
    ''' in the data.
    ''' </summary>
    Public Overridable ReadOnly Property okstav As Decimal
        Get
            Return GetRowInteger("okstav")
        End Get
    End Property

    ''' <summary>
    ''' kod_zmen and dat_zmen are the only non-numeric columns after the numeric block. The date
    ''' goes through GetRowDate, so how a blank date field comes back is whatever that base getter
    ''' does; because Date is a value type, it never arrives as Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property kod_zmen As String
        Get
            Return GetRowString("kod_zmen")
        End Get
    End Property
    Public Overridable ReadOnly Property dat_zmen As Date
        Get
            Return GetRowDate("dat_zmen")
        End Get
    End Property
End Class

End Namespace

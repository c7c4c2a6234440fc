' Presents one table's row data from VfpDbf as read-only typed properties, one Overridable getter
' per column, each named after the column it reads. Text columns go through GetRowString, and
' ciastka, uhrada, kolko, zkolko and ag_cis go through GetRowDecimal. datum and dsp come from
' GetRowDate, and cis_pz comes from the integer helper with a CType to Decimal. The class stores
' and computes nothing, so every property read goes back to the base helpers.
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import
    ''' <summary>
    ''' The constructor only chains to VfpDbf. Each property hands its own name as the column
    ''' literal, so editing a literal changes which column the property reads.
    ''' </summary>
    Public Class Ju_Ine_PZ_E
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property pz() As String
            Get
                Return GetRowString("pz")
            End Get
        End Property
        ''' <summary>
        ''' cis_pz is the only column here read through the integer helper. CType changes only the
        ''' type, so callers get a Decimal like ciastka and uhrada.
        ''' </summary>
        Public Overridable ReadOnly Property cis_pz() As Decimal
            Get
                Return CType(GetRowInteger("cis_pz"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property druhpz() As String
            Get
                Return GetRowString("druhpz")
            End Get
        End Property
        Public Overridable ReadOnly Property nazov() As String
            Get
                Return GetRowString("nazov")
            End Get
        End Property
        ''' <summary>
        ''' cislo is a String here, whereas Ju_Partab reads a column with the same name as a Decimal
        ''' through the integer helper. Values from the two need a conversion before they can be
        ''' compared.
        ''' </summary>
        Public Overridable ReadOnly Property cislo() As String
            Get
                Return GetRowString("cislo")
            End Get
        End Property
        Public Overridable ReadOnly Property ciastka() As Decimal
            Get
                Return GetRowDecimal("ciastka")
            End Get
        End Property
        Public Overridable ReadOnly Property uhrada() As Decimal
            Get
                Return GetRowDecimal("uhrada")
            End Get
        End Property
        Public Overridable ReadOnly Property datum() As DateTime
            Get
                Return GetRowDate("datum")
            End Get
        End Property
        Public Overridable ReadOnly Property kolko() As Decimal
            Get
                Return GetRowDecimal("kolko")
            End Get
        End Property
        Public Overridable ReadOnly Property zkolko() As Decimal
            Get
                Return GetRowDecimal("zkolko")
            End Get
        End Property
        Public Overridable ReadOnly Property stav() As String
            Get
                Return GetRowString("stav")
            End Get
        End Property
        Public Overridable ReadOnly Property c_dokladu() As String
            Get
                Return GetRowString("c_dokladu")
            End Get
        End Property
        Public Overridable ReadOnly Property forma() As String
            Get
                Return GetRowString("forma")
            End Get
        End Property
        Public Overridable ReadOnly Property typpz() As String
            Get
                Return GetRowString("typpz")
            End Get
        End Property
        Public Overridable ReadOnly Property ucto() As String
            Get
                Return GetRowString("ucto")
            End Get
        End Property
        Public Overridable ReadOnly Property zaznam() As String
            Get
                Return GetRowString("zaznam")
            End Get
        End Property
        Public Overridable ReadOnly Property zaz_dok() As String
            Get
                Return GetRowString("zaz_dok")
            End Get
        End Property
        Public Overridable ReadOnly Property zaz_den() As String
            Get
                Return GetRowString("zaz_den")
            End Get
        End Property
        Public Overridable ReadOnly Property agenda() As String
            Get
                Return GetRowString("agenda")
            End Get
        End Property
        ''' <summary>
        ''' ag_cis is read through GetRowDecimal, while cis_pz, also numeric, uses the integer
        ''' helper. Both reach callers as Decimal.
        ''' </summary>
        Public Overridable ReadOnly Property ag_cis() As Decimal
            Get
                Return GetRowDecimal("ag_cis")
            End Get
        End Property
        ''' <summary>
        ''' z_obdmes and z_obdrok are both returned as strings, so any numeric range check on them
        ''' needs a conversion first.
        ''' </summary>
        Public Overridable ReadOnly Property z_obdmes() As String
            Get
                Return GetRowString("z_obdmes")
            End Get
        End Property
        Public Overridable ReadOnly Property z_obdrok() As String
            Get
                Return GetRowString("z_obdrok")
            End Get
        End Property
        Public Overridable ReadOnly Property kbu() As String
            Get
                Return GetRowString("kbu")
            End Get
        End Property
        Public Overridable ReadOnly Property cbu() As String
            Get
                Return GetRowString("cbu")
            End Get
        End Property
        Public Overridable ReadOnly Property cfa() As String
            Get
                Return GetRowString("cfa")
            End Get
        End Property
        ''' <summary>
        ''' dsp, like datum, comes unchanged from GetRowDate, which decides what an empty date looks
        ''' like.
        ''' </summary>
        Public Overridable ReadOnly Property dsp() As DateTime
            Get
                Return GetRowDate("dsp")
            End Get
        End Property
        Public Overridable ReadOnly Property firma() As String
            Get
                Return GetRowString("firma")
            End Get
        End Property
        Public Overridable ReadOnly Property fyz_os() As String
            Get
                Return GetRowString("fyz_os")
            End Get
        End Property
        Public Overridable ReadOnly Property pohybdruh() As String
            Get
                Return GetRowString("pohybdruh")
            End Get
        End Property

    End Class
End Namespace

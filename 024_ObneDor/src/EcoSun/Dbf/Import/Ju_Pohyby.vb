' Presents one table's row data from VfpDbf as read-only typed properties, one Overridable getter
' per column. Four columns are Booleans from GetRowBoolean, dph_ako and sadzba come from the
' integer helper widened to Decimal, dat_zmen comes from GetRowDate, and the rest are strings. The
' class holds no state of its own.
Imports System
Imports System.Data.OleDb

Namespace EcoSun.Dbf.Import
    Public Class Ju_Pohyby
        Inherits VfpDbf

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable ReadOnly Property druh() As String
            Get
                Return GetRowString("druh")
            End Get
        End Property
        Public Overridable ReadOnly Property nazov() As String
            Get
                Return GetRowString("nazov")
            End Get
        End Property
        Public Overridable ReadOnly Property t_stlpec() As String
            Get
                Return GetRowString("t_stlpec")
            End Get
        End Property
        ''' <summary>
        ''' dph here is a Boolean, while Cis_Ms reads a column with the same name as a Decimal. Code
        ''' that moves between the two classes cannot treat the properties alike.
        ''' </summary>
        Public Overridable ReadOnly Property dph() As Boolean
            Get
                Return GetRowBoolean("dph")
            End Get
        End Property
        ''' <summary>
        ''' dph_ako and sadzba both go through the integer helper and CType. If that helper returns
        ''' 20, sadzba returns 20D.
        ''' </summary>
        Public Overridable ReadOnly Property dph_ako() As Decimal
            Get
                Return CType(GetRowInteger("dph_ako"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property sadzba() As Decimal
            Get
                Return CType(GetRowInteger("sadzba"), Decimal)
            End Get
        End Property
        Public Overridable ReadOnly Property znac1() As String
            Get
                Return GetRowString("znac1")
            End Get
        End Property
        ''' <summary>
        ''' test, fak_uh and z_dosu are read through GetRowBoolean and returned as given. Along with
        ''' dph, they are the four Boolean columns of this class.
        ''' </summary>
        Public Overridable ReadOnly Property test() As Boolean
            Get
                Return GetRowBoolean("test")
            End Get
        End Property
        Public Overridable ReadOnly Property fak_uh() As Boolean
            Get
                Return GetRowBoolean("fak_uh")
            End Get
        End Property
        Public Overridable ReadOnly Property dat_zmen() As DateTime
            Get
                Return GetRowDate("dat_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property cas_zmen() As String
            Get
                Return GetRowString("cas_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property kod_zmen() As String
            Get
                Return GetRowString("kod_zmen")
            End Get
        End Property
        Public Overridable ReadOnly Property z_dosu() As Boolean
            Get
                Return GetRowBoolean("z_dosu")
            End Get
        End Property

    End Class
End Namespace

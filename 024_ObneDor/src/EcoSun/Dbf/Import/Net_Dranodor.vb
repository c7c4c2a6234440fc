' Exposes the columns of one imported table as typed read-only properties on a class derived from
' VfpDbf. Each getter passes a literal column name, spelled exactly like the property, to one of
' three inherited helpers: GetRowString, GetRowDecimal or GetRowBoolean. The class stores nothing
' of its own, and every read calls the base class again. Which row a value comes from, and how
' missing or empty fields turn into a result, are decided entirely by VfpDbf.
Namespace EcoSun.Dbf.Import
''' <summary>
''' Every getter is Overridable, so a derived class can change how one column is read without
''' touching the others.
''' </summary>
Public Class Net_Dranodor
    Inherits VfpDbf

	''' <summary>
	''' The quoted string, not the property name, is the lookup key. Renaming the property leaves
	''' the lookup unchanged, but editing the string changes which column is read.
	''' </summary>
	Public Overridable ReadOnly Property cmat As String 
        Get
            Return Me.GetRowString( "cmat" )
        End Get
    End Property
	Public Overridable ReadOnly Property nazov As String 
        Get
            Return Me.GetRowString( "nazov" )
        End Get
    End Property
	Public Overridable ReadOnly Property z_cmat As String 
        Get
            Return Me.GetRowString( "z_cmat" )
        End Get
    End Property
	Public Overridable ReadOnly Property matskup As String 
        Get
            Return Me.GetRowString( "matskup" )
        End Get
    End Property
	Public Overridable ReadOnly Property zn_odd As String 
        Get
            Return Me.GetRowString( "zn_odd" )
        End Get
    End Property
	''' <summary>
	''' This is the first numeric column. It and every other Decimal property read through
	''' GetRowDecimal, so the values arrive as Decimal rather than floating point and keep exact
	''' decimal digits when they are summed.
	''' </summary>
	Public Overridable ReadOnly Property poc_ks As Decimal 
        Get
            Return Me.GetRowDecimal( "poc_ks" )
        End Get
    End Property
	Public Overridable ReadOnly Property prij_ex As Decimal 
        Get
            Return Me.GetRowDecimal( "prij_ex" )
        End Get
    End Property
	Public Overridable ReadOnly Property prij_in As Decimal 
        Get
            Return Me.GetRowDecimal( "prij_in" )
        End Get
    End Property
	Public Overridable ReadOnly Property prij_sk As Decimal 
        Get
            Return Me.GetRowDecimal( "prij_sk" )
        End Get
    End Property
	Public Overridable ReadOnly Property o_nakl As Decimal 
        Get
            Return Me.GetRowDecimal( "o_nakl" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_ex As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_ex" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_in As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_in" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_inp As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_inp" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_inn As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_inn" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_sk As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_sk" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_df1 As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_df1" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_df2 As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_df2" )
        End Get
    End Property
	''' <summary>
	''' Like every numeric getter here, this one performs no arithmetic of its own. Any relation
	''' between this column and the others is not enforced by this class.
	''' </summary>
	Public Overridable ReadOnly Property kon_ks As Decimal 
        Get
            Return Me.GetRowDecimal( "kon_ks" )
        End Get
    End Property
	Public Overridable ReadOnly Property cp_poc As Decimal 
        Get
            Return Me.GetRowDecimal( "cp_poc" )
        End Get
    End Property
	Public Overridable ReadOnly Property cp_kon As Decimal 
        Get
            Return Me.GetRowDecimal( "cp_kon" )
        End Get
    End Property
	Public Overridable ReadOnly Property vydeo As Decimal 
        Get
            Return Me.GetRowDecimal( "vydeo" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_sko As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_sko" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_df1o As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_df1o" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_mao As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_mao" )
        End Get
    End Property
	Public Overridable ReadOnly Property prij_sko As Decimal 
        Get
            Return Me.GetRowDecimal( "prij_sko" )
        End Get
    End Property
	Public Overridable ReadOnly Property vydet As Decimal 
        Get
            Return Me.GetRowDecimal( "vydet" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_skt As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_skt" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_df1t As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_df1t" )
        End Get
    End Property
	Public Overridable ReadOnly Property vyd_mat As Decimal 
        Get
            Return Me.GetRowDecimal( "vyd_mat" )
        End Get
    End Property
	Public Overridable ReadOnly Property prij_skt As Decimal 
        Get
            Return Me.GetRowDecimal( "prij_skt" )
        End Get
    End Property
	''' <summary>
	''' String columns are interleaved with numeric ones. The helper chosen for each property fixes
	''' its return type, so changing a column's type means changing both the As clause and the
	''' helper call together.
	''' </summary>
	Public Overridable ReadOnly Property sklad As String 
        Get
            Return Me.GetRowString( "sklad" )
        End Get
    End Property
	''' <summary>
	''' Read through GetRowString like sklad. This class applies no trimming or validation, so
	''' callers get whatever text the helper produces.
	''' </summary>
	Public Overridable ReadOnly Property ido As String 
        Get
            Return Me.GetRowString( "ido" )
        End Get
    End Property
	Public Overridable ReadOnly Property prijsk As Decimal 
        Get
            Return Me.GetRowDecimal( "prijsk" )
        End Get
    End Property
	Public Overridable ReadOnly Property vydsk As Decimal 
        Get
            Return Me.GetRowDecimal( "vydsk" )
        End Get
    End Property
	Public Overridable ReadOnly Property poccol As Decimal 
        Get
            Return Me.GetRowDecimal( "poccol" )
        End Get
    End Property
	Public Overridable ReadOnly Property vydcol As Decimal 
        Get
            Return Me.GetRowDecimal( "vydcol" )
        End Get
    End Property
	''' <summary>
	''' This is the only Boolean column and the only call to GetRowBoolean in the class. How an
	''' empty logical field is reported is decided by that helper.
	''' </summary>
	Public Overridable ReadOnly Property colnik As Boolean 
        Get
            Return Me.GetRowBoolean( "colnik" )
        End Get
    End Property
	Public Overridable ReadOnly Property pi_opc As Decimal 
        Get
            Return Me.GetRowDecimal( "pi_opc" )
        End Get
    End Property
	''' <summary>
	''' This is the last column exposed. A new column would be added as another getter in the same
	''' pattern, using the field name as the key and the helper that matches the field's type.
	''' </summary>
	Public Overridable ReadOnly Property obdnet As String 
        Get
            Return Me.GetRowString( "obdnet" )
        End Get
    End Property
End Class
End Namespace

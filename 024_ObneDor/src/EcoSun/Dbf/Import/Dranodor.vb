' Holds two row types for tables read through VfpDbf, each pairing column names with typed
' properties. Dranodor mixes two kinds of member. Plain auto-properties hold whatever calling code
' assigns. Read-only properties fetch a column by name through the base-class GetRowDecimal or
' GetRowBoolean helpers on every access. Dranodor_S has only assignable auto-properties, so none
' of its values come from the base-class row readers in this code.
Namespace EcoSun.Dbf.Import
''' <summary>
''' Assignable and row-backed members sit side by side here. Turning one kind into the other changes
''' whether a value comes from assignment or from the base-class read, which affects every caller
''' that relies on either.
''' </summary>
Public Class Dranodor
    Inherits VfpDbf

    ''' <summary>
    ''' Auto-properties such as this one start as Nothing for String and zero for Decimal until
    ''' assigned, because nothing in this class fills them from the row.
    ''' </summary>
    Public Property cmat As String
    Public Property nazov As String
    Public Property z_cmat As String
    Public Property matskup As String
    Public Property zn_odd As String
    Public Property poc_ks As Decimal
    Public Property prij_ex As Decimal
    Public Property prij_in As Decimal
    Public Property prij_sk As Decimal
    Public Property o_nakl As Decimal
    Public Property vyd_ex As Decimal
    Public Property vyd_in As Decimal
    Public Property vyd_inp As Decimal
    Public Property vyd_inn As Decimal
    Public Property vyd_sk As Decimal
    ''' <summary>
    ''' Each read-only getter passes its own column name as a literal, and that literal must match
    ''' the table's column exactly because it is the only link between property and column. Being
    ''' Overridable, the getter can be replaced in a derived type.
    ''' </summary>
    Public Overridable ReadOnly Property vyd_df1 As Decimal
        Get
            Return Me.GetRowDecimal("vyd_df1")
        End Get
    End Property
    Public Overridable ReadOnly Property vyd_df2 As Decimal
        Get
            Return Me.GetRowDecimal("vyd_df2")
        End Get
    End Property
    Public Property kon_ks As Decimal
    Public Property cp_poc As Decimal
    Public Property cp_kon As Decimal
    Public Overridable ReadOnly Property vydeo As Decimal
        Get
            Return Me.GetRowDecimal("vydeo")
        End Get
    End Property
    Public Overridable ReadOnly Property vyd_sko As Decimal
        Get
            Return Me.GetRowDecimal("vyd_sko")
        End Get
    End Property
    Public Overridable ReadOnly Property vyd_df1o As Decimal
        Get
            Return Me.GetRowDecimal("vyd_df1o")
        End Get
    End Property
    Public Overridable ReadOnly Property vyd_mao As Decimal
        Get
            Return Me.GetRowDecimal("vyd_mao")
        End Get
    End Property
    Public Overridable ReadOnly Property prij_sko As Decimal
        Get
            Return Me.GetRowDecimal("prij_sko")
        End Get
    End Property
    Public Overridable ReadOnly Property vydet As Decimal
        Get
            Return Me.GetRowDecimal("vydet")
        End Get
    End Property
    Public Overridable ReadOnly Property vyd_skt As Decimal
        Get
            Return Me.GetRowDecimal("vyd_skt")
        End Get
    End Property
    Public Overridable ReadOnly Property vyd_df1t As Decimal
        Get
            Return Me.GetRowDecimal("vyd_df1t")
        End Get
    End Property
    Public Overridable ReadOnly Property vyd_mat As Decimal
        Get
            Return Me.GetRowDecimal("vyd_mat")
        End Get
    End Property
    Public Overridable ReadOnly Property prij_skt As Decimal
        Get
            Return Me.GetRowDecimal("prij_skt")
        End Get
    End Property
    Public Property sklad As String
    Public Property ido As String
    Public Overridable ReadOnly Property prijsk As Decimal
        Get
            Return Me.GetRowDecimal("prijsk")
        End Get
    End Property
    Public Overridable ReadOnly Property vydsk As Decimal
        Get
            Return Me.GetRowDecimal("vydsk")
        End Get
    End Property
    Public Overridable ReadOnly Property poccol As Decimal
        Get
            Return Me.GetRowDecimal("poccol")
        End Get
    End Property
    Public Overridable ReadOnly Property vydcol As Decimal
        Get
            Return Me.GetRowDecimal("vydcol")
        End Get
    End Property
    ''' <summary>
    ''' The one Boolean column in this class goes through GetRowBoolean rather than GetRowDecimal.
    ''' </summary>
    Public Overridable ReadOnly Property colnik As Boolean
        Get
            Return Me.GetRowBoolean("colnik")
        End Get
    End Property
    Public Overridable ReadOnly Property pi_opc As Decimal
        Get
            Return Me.GetRowDecimal("pi_opc")
        End Get
    End Property
    ''' <summary>
    ''' obdnet and obdroknet are assignable, and Dranodor_S declares them too, along with sklad and
    ''' ido, under the same names and types.
    ''' </summary>
    Public Property obdnet As String
    Public Property obdroknet As String

End Class

''' <summary>
''' No member here calls a GetRow helper, so an instance carries no table data by itself; every
''' value must be assigned by the code that builds it.
''' </summary>
Public Class Dranodor_S
    Inherits VfpDbf

    Public Property obdnet As String
    Public Property obdroknet As String
    Public Property sklad As String
    Public Property ido As String
    Public Property pociat As Decimal
    Public Property prijemex As Decimal
    Public Property prijemnc As Decimal
    Public Property obnak As Decimal
    Public Property pinteropc As Decimal
    Public Property pinter As Decimal
    Public Property vydsk As Decimal
    Public Property vydpc As Decimal
    Public Property trzba As Decimal
    Public Property marza As Decimal
    Public Property vinter As Decimal
    Public Property celkoma As Decimal
    Public Property celkomb As Decimal

End Class
End Namespace

' Maps nine columns of a table to read-only properties directly on VfpDbf. Each hands its field
' name to an inherited getter and returns the typed result; the class keeps no state and computes
' nothing from the values.
Namespace EcoSun.Dbf.Import

Public Class Obnak
    Inherits VfpDbf

    Public Overridable ReadOnly Property zaz_hpr As String
        Get
            Return GetRowString("zaz_hpr")
        End Get
    End Property
    Public Overridable ReadOnly Property cdfak As String
        Get
            Return GetRowString("cdfak")
        End Get
    End Property
    Public Overridable ReadOnly Property onc As Decimal
        Get
            Return GetRowDecimal("onc")
        End Get
    End Property
    Public Overridable ReadOnly Property perc As Decimal
        Get
            Return GetRowDecimal("perc")
        End Get
    End Property
    ''' <summary>
    ''' kurz and poc_meny use the same getters as the columns of those names in Objednavky. The two
    ''' classes are unrelated, however, so no value passes between them.
    ''' </summary>
    Public Overridable ReadOnly Property kurz As Decimal
        Get
            Return GetRowDecimal("kurz")
        End Get
    End Property
    Public Overridable ReadOnly Property poc_meny As Decimal
        Get
            Return GetRowInteger("poc_meny")
        End Get
    End Property
    ''' <summary>
    ''' ako_ratat is an integer read returned as Decimal; no branch in this class depends on it.
    ''' </summary>
    Public Overridable ReadOnly Property ako_ratat As Decimal
        Get
            Return GetRowInteger("ako_ratat")
        End Get
    End Property
    Public Overridable ReadOnly Property datum_ex As Date
        Get
            Return GetRowDate("datum_ex")
        End Get
    End Property
    Public Overridable ReadOnly Property text_on As String
        Get
            Return GetRowString("text_on")
        End Get
    End Property
End Class

End Namespace

' Adds read-only column properties to VfpDokladInterny, each passing a fixed column name to an
' inherited accessor chosen by the field's type, with datum_pr the only one read as a Date.
' Nothing is cached, so each read reflects the row the base currently exposes.
Namespace EcoSun.Dbf.Import
Public Class Pi
    Inherits VfpDokladInterny

    ''' <summary>
    ''' GetRowDate decides what an empty or null date field becomes; the getter passes its result
    ''' straight through as Date.
    ''' </summary>
    Overridable ReadOnly Property datum_pr As Date
        Get
            Return GetRowDate("datum_pr")
        End Get
    End Property
    Overridable ReadOnly Property stav_vp As String
        Get
            Return GetRowString("stav_vp")
        End Get
    End Property
    ''' <summary>
    ''' dokvi_15, stav_objx and skk_je are also declared on Pe. Because Pe and Pi have different
    ''' bases, each type has its own getter, so a change to one of these column names has to be made
    ''' in both.
    ''' </summary>
    Overridable ReadOnly Property dokvi_15 As String
        Get
            Return GetRowString("dokvi_15")
        End Get
    End Property
    Overridable ReadOnly Property zaz_sz As String
        Get
            Return GetRowString("zaz_sz")
        End Get
    End Property
    Overridable ReadOnly Property smena_vp As Decimal
        Get
            Return GetRowInteger("smena_vp")
        End Get
    End Property
    Overridable ReadOnly Property stav_objx As String
        Get
            Return GetRowString("stav_objx")
        End Get
    End Property
    Overridable ReadOnly Property zarad_vyr1 As Decimal
        Get
            Return GetRowInteger("zarad_vyr1")
        End Get
    End Property
    Overridable ReadOnly Property vrat_vyr1 As Decimal
        Get
            Return GetRowInteger("vrat_vyr1")
        End Get
    End Property
    Overridable ReadOnly Property kodys_ex As String
        Get
            Return GetRowString("kodys_ex")
        End Get
    End Property
    Overridable ReadOnly Property por_c_ball As Decimal
        Get
            Return GetRowInteger("por_c_ball")
        End Get
    End Property
    Overridable ReadOnly Property f7 As Decimal
        Get
            Return GetRowInteger("f7")
        End Get
    End Property
    Overridable ReadOnly Property potvrd As String
        Get
            Return GetRowString("potvrd")
        End Get
    End Property
    Overridable ReadOnly Property chybx As String
        Get
            Return GetRowString("chybx")
        End Get
    End Property
    Overridable ReadOnly Property skk_je As Boolean
        Get
            Return GetRowBoolean("skk_je")
        End Get
    End Property
End Class
End Namespace

''' <summary>
''' Option flags for a year-end reversal run, split into an FENREVEL group and a PU group.
''' </summary>
Public Class ReverznaRocnaParams

    Public FENREVEL As ReverznaRocnaParams_FENREVEL
    Public PU As ReverznaRocnaParams_PU

    Public Class ReverznaRocnaParams_FENREVEL
        Public TypyDokladov As Boolean
        Public Karty As Boolean
        Public Vsetko As Boolean
    End Class

    Public Class ReverznaRocnaParams_PU
        Public Vsetko As Boolean
    End Class

End Class

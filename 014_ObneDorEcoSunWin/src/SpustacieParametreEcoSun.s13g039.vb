' Written from its caller (039 Start.SpustiEcoSun copies it into SpolocneAppWin.MamForce before the arguments are read)
' and the switch's sender (036 AplikaciaWin.KoniecKoniec starts the program again with -FORCE after a new log-in).
Partial Public Class SpustacieParametreEcoSun

    ''' <summary>True when the program was started with -FORCE.</summary>
    Public ReadOnly Property MamForce As Boolean
        Get
            Return Environment.GetCommandLineArgs().Skip(1).Any(Function(a) a.Trim().Equals("-FORCE", StringComparison.OrdinalIgnoreCase))
        End Get
    End Property

End Class

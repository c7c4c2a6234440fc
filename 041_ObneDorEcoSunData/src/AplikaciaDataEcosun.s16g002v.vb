''' <summary>s16g002v: the date that code-list lookups are valid on (002's uPanelGridOVPFD.VytvoritPrijemExterny2).</summary>
Partial Public Class AplikaciaDataEcosun

    ''' <summary>The date the program's validity lookups use: today.</summary>
    Public ReadOnly Property PlatnostneDatum As Date
        Get
            Return Date.Today
        End Get
    End Property

End Class

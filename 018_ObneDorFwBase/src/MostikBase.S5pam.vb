' Written from its callers (041 MostikDataPam: "typ must be set here because the base class uses it
' to identify the bridge"): the application module a data bridge belongs to.

Partial Public MustInherit Class MostikBase

    ''' <summary>
    ''' Application module of this bridge (MostikDataPam sets eAplikaciaTyp.Pam).
    ''' </summary>
    Public typ As eAplikaciaTyp

End Class

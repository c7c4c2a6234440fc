' TempAplikacia: the SelneRix-era name of the application's temp folder (Cesty.Temp), used by 014's SpolFunES and 003.
Partial Public Class Cesty

    ''' <summary> Dočasný priečinok aplikácie (= Temp). </summary>
    Public ReadOnly Property TempAplikacia As String
        Get
            Return Temp
        End Get
    End Property

End Class

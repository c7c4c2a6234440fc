Partial Public Class bMDIMain
    ''' <summary>The main window's layout folder (its LayNew), where the nav-bar state is kept.</summary>
    Private ReadOnly Property Cesta As String
        Get
            Return LayNew.Cesta
        End Get
    End Property

    ''' <summary>The layout folder inside the data environment, where the last-clicked entries are kept.</summary>
    Private ReadOnly Property CestaZDatProstr As String
        Get
            Return LayNew.CestaZDatProstr
        End Get
    End Property
End Class

' Edit page based on tpEdit whose data source reads through the edit control's session.
Namespace EcoSun.Web
Public Class tpEditTypAktivita
    Inherits tpEdit

    ''' <summary>
    ''' Overrides InitData to point XpoDataSourceTypAktivity at EditControl.uow.
    ''' </summary>
    Public Overrides Sub InitData()
        XpoDataSourceTypAktivity.Session = EditControl.uow
    End Sub
End Class
End Namespace

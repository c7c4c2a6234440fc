Namespace EcoSun.Web
    ' The info panel of the centre in EcoSun.Master (uInfoPanelCentrum1): a user control whose content is its markup;
    ' the master's code sets nothing on it.
    Public Class uInfoPanelCentrum
        Inherits System.Web.UI.UserControl
    End Class
End Namespace

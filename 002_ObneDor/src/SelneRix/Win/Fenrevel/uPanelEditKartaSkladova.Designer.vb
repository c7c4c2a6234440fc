Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelEditKartaSkladova
    Inherits uPanelEditKartaBase

End Class
End Namespace

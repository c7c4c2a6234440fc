Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditCP
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    'Required by the designer
    Private components As System.ComponentModel.IContainer

End Class
End Namespace

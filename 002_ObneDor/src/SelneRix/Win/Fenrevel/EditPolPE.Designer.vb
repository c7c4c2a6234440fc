Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPolPE
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    'Vyžaduje sa Návrhárom formulárov systému Windows
    Private components As System.ComponentModel.IContainer

End Class
End Namespace

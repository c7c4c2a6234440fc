' Designer-generated partial form class deriving from _frmEditDetail, declaring layout items plus
' two private state fields.
Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditInfoKartaObcan3Krajin
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControlItem55 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem56 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Class-level Dim makes these fields private; the string starts as Nothing and the flag as
    ''' False until assigned.
    ''' </summary>
    Dim lZamestnanec As String
    Dim ZobrazeneOkno As Boolean

End Class
End Namespace

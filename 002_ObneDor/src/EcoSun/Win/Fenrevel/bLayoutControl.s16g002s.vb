Imports System.Runtime.CompilerServices

Namespace EcoSun.Win.Fenrevel
' s16g002s: the other version's bLayoutControl.GetControlByName (002 FormZmenaCien finds its price check boxes by Name):
' the control of that Name anywhere inside the layout control, Nothing when there is none.
Friend Module bLayoutControlS16g002s
    <Extension>
    Friend Function GetControlByName(layout As Fw.Win.bLayoutControl, nazov As String) As Control
        Dim najdene As Control() = layout.Controls.Find(nazov, True)
        Return If(najdene.Length = 0, Nothing, najdene(0))
    End Function
End Module
End Namespace

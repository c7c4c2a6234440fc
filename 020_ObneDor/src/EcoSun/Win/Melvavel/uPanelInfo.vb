' Holds the edit form a panel is bound to: both overridable Nabinduj overloads store it in
' ofrmEditDetail, and derived panels can override them to use the other arguments.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Melvavel
Public Class uPanelInfo

    Public ofrmEditDetail As _frmEditDetail


    Public Overridable Sub Nabinduj(ByVal lofrmEditDetail As _frmEditDetail, ByVal lxpobject As String, ByVal luPanelInfoParametre As uPanelInfoParametre)

        ofrmEditDetail = lofrmEditDetail


    End Sub



    Public Overridable Sub Nabinduj(ByVal lofrmEditDetail As _frmEditDetail, ByVal lxpobject As String, ByVal luPanelInfoParametre As uPanelInfoParametre, ByVal chcemzosnuly As Boolean, ByVal coToJe As enumTypOsoby)

        ofrmEditDetail = lofrmEditDetail

    End Sub
End Class
End Namespace

' Fills an operation text box from a catalog item's first performance norm when a shared
' application flag is on, and stores that norm on the edited work ticket. Otherwise it clears the
' text. The flag is read once, in the constructor.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Friend Class NorlazoMod
    Public IsModifierOn As Boolean
    Public Sub New(lAppDataEcoSun As ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        Me.IsModifierOn = lAppDataEcoSun.SpolocneAppData.Norlazo
    End Sub
    Public Sub SetOperaciaName(lTxtOperacia As ObneDor.Fw.Win.bTextEdit, ByVal lKatalog As ObneDor.Ecosun.Data.tKatalog, ByVal lEditObject As ObneDor.EcoSun.Data.tUkolovyListok)
        ' If lKatalog or its VykonovaNorma is Nothing, the null-conditional comparison yields
        ' Nothing, which If treats as False, so the Else branch runs.
        If Me.IsModifierOn = True AndAlso lKatalog?.VykonovaNorma?.Count > 0 Then
            lTxtOperacia.Text = CType(lKatalog.VykonovaNorma(0), ObneDor.Ecosun.Data.tVykonovaNorma).Nazov
            lEditObject.OperaciaVN = CType(lKatalog.VykonovaNorma(0), ObneDor.Ecosun.Data.tVykonovaNorma)
        Else
            ' Only the text is cleared here; lEditObject.OperaciaVN is left unchanged.
            lTxtOperacia.Text = String.Empty
        End If
    End Sub
End Class
End Namespace

Namespace EcoSun.Win.Fenrevel
Partial Class EditPredajneCeny
    ''' <summary>
    ''' s15g002q: gives the calc edit the number mask of the card field it shows (the program's format for that field,
    ''' DataSpolFun.NastavMaskuFormatPodlaFieldu); a field with no format keeps the edit's own mask.
    ''' </summary>
    Private Sub NastavMaskuFormatPodlaFieldu(lEdit As bCalcEdit, lXpoField As String, lTyp As Type, lAplikaciaData As AplikaciaData)
        Dim maska As String = DataSpolFun.NastavMaskuFormatPodlaFieldu(lTyp, lXpoField, lAplikaciaData)
        If maska Is Nothing Then Return
        lEdit.Properties.Mask.EditMask = maska
        lEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub
End Class
End Namespace

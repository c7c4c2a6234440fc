Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

' Written from its caller (014 frmMDIEcoSunMain.8 ZaciatokEcoSunSuCisteData: offer the import guide when the import
' of the old VFP data has not been finished).
Partial Public Class ImportVfp

    ''' <summary>
    ''' True when the import of the old data has been run and every area ended well: at least one tImportVfp record,
    ''' and none that is not OK or OK with warnings.
    ''' </summary>
    Public Shared Function DokoncenyImport(lAplikaciaData As AplikaciaDataEcosun) As Boolean
        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Using lVsetky As New XPCollection(Of tImportVfp)(uow)
                If lVsetky.Count = 0 Then Return False
                Return lVsetky.All(Function(x) x.Stav = eImportVfpStav.OK OrElse x.Stav = eImportVfpStav.Varovanie)
            End Using
        End Using
    End Function

End Class

Imports System.IO

' Written from the callers (041 tPripad; 014 uPanelGridWfs, PrehladavanieOutlokuEcoSun, AldeRixImportNosicovPST; 021 SDS and
' Calririo services, ImportVfpFENREVEL): fills an attachment the caller has made from a file, without a file panel, the
' way 041's PridavaniePriloh fills its own (name and description cut to their column sizes, folder as the original
' path, hash, content).
Partial Public Class PridajPrilohu

    ''' <summary>
    ''' Naplní prílohu lPriloha zo súboru lCesta (lFi): názov, prípona, popis, dátumy, pôvodný priečinok, veľkosť, hash
    ''' a obsah (pri odkaze lAkoOdkaz bez obsahu). lUlozit ju hneď uloží (commit jej UnitOfWork).
    ''' </summary>
    Public Shared Sub NaplnPrilohuZoSuboru(lCesta As String, lPopis As String, lDatum As Date, lJeSablona As Boolean,
                                           lPriloha As Data.tPrilohaNpBase, lFi As FileInfo, lAplikaciaData As Data.AplikaciaData,
                                           lAkoOdkaz As Boolean, lUlozit As Boolean)
        If lPriloha Is Nothing Then Exit Sub
        If lFi Is Nothing Then lFi = New FileInfo(lCesta)
        If Not lFi.Exists Then Exit Sub
        Dim lTyp As Type = lPriloha.GetType()
        lPriloha.DatumOriginalu = lDatum
        lPriloha.NazovSuboru = Skrat(lFi.Name, lAplikaciaData, lTyp, "NazovSuboru")
        lPriloha.Pripona = lFi.Extension
        lPriloha.DatumPridania = Now()
        lPriloha.DatumUlozenia = lFi.LastWriteTime
        lPriloha.PovodnaCesta = lFi.DirectoryName
        lPriloha.Velkost = lFi.Length
        lPriloha.HashCode = Base.Subory.Hash(lFi.FullName)
        lPriloha.Popis = Skrat(lPopis, lAplikaciaData, lTyp, "Popis")
        lPriloha.JeSablona = lJeSablona
        lPriloha.JeMimoDatabazy = lAkoOdkaz
        If Not lAkoOdkaz Then lPriloha.Data = Base.Subory.FileToByte(lFi.FullName)
        If lUlozit Then
            lPriloha.Save()
            Dim lUow = TryCast(lPriloha.Session, DevExpress.Xpo.UnitOfWork)
            If lUow IsNot Nothing Then lUow.CommitChanges()
        End If
    End Sub

    ''' <summary> Text skrátený na veľkosť stĺpca (celý, keď veľkosť nie je známa alebo je neobmedzená). </summary>
    Private Shared Function Skrat(lText As String, lAplikaciaData As Data.AplikaciaData, lTyp As Type, lPole As String) As String
        Dim lMax As Integer = If(lAplikaciaData Is Nothing, 0, lAplikaciaData.GetMaxPropertySize(lTyp, lPole, True))
        If lMax <= 0 OrElse lText Is Nothing Then Return lText
        Return Left(lText, lMax)
    End Function

End Class

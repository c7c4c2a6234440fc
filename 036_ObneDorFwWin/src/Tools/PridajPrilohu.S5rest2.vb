Imports System.IO

' Written from the caller (041 tPripad.VytvoritZastupcuAVlozitDoPriloh): fills an attachment the caller has made
' from a file, without a file panel, as UrobPrilohuZoSuboru does for the panel's own new attachment.
Partial Public Class PridajPrilohu

    ''' <summary>
    ''' Naplní prílohu lPriloha zo súboru lCesta (lFi): názov, prípona, popis, dátumy, pôvodná cesta, veľkosť a hash,
    ''' obsah, ak nejde o odkaz. lUlozit ju hneď uloží (commit jej UnitOfWork).
    ''' </summary>
    Public Shared Sub NaplnPrilohuZoSuboru(lCesta As String, lPopis As String, lDatum As Date, lAkoOdkaz As Boolean,
                                           lPriloha As Data.tPrilohaNpBase, lFi As FileInfo, lAplikaciaData As Data.AplikaciaData,
                                           lJeSablona As Boolean, lUlozit As Boolean)
        If lPriloha Is Nothing Then Exit Sub
        If lFi Is Nothing Then lFi = New FileInfo(lCesta)
        If Not lFi.Exists Then Exit Sub
        lPriloha.NazovSuboru = lFi.Name
        lPriloha.Pripona = lFi.Extension.TrimStart("."c)
        lPriloha.Popis = If(String.IsNullOrEmpty(lPopis), Path.GetFileNameWithoutExtension(lFi.Name), lPopis)
        lPriloha.DatumOriginalu = If(lDatum = Date.MinValue, lFi.LastWriteTime, lDatum)
        lPriloha.DatumPridania = Now
        lPriloha.DatumUlozenia = Now
        lPriloha.PovodnaCesta = lFi.FullName
        lPriloha.JeMimoDatabazy = lAkoOdkaz
        lPriloha.JeSablona = lJeSablona
        Dim lData = File.ReadAllBytes(lFi.FullName)
        lPriloha.Velkost = lData.LongLength
        Using md5 = Security.Cryptography.MD5.Create()
            lPriloha.HashCode = BitConverter.ToString(md5.ComputeHash(lData)).Replace("-", "")
        End Using
        If Not lAkoOdkaz Then lPriloha.Data = lData
        If lUlozit Then
            lPriloha.Save()
            Dim lUow = TryCast(lPriloha.Session, DevExpress.Xpo.UnitOfWork)
            If lUow IsNot Nothing Then lUow.CommitChanges()
        End If
    End Sub

End Class

Option Strict On
Option Explicit On

Imports System.IO

Public Module ExtensionsObrazok
    ''' <summary>
    ''' Zobrazí dialógové okno pre výber obrázku, ktorý sa skopíruje do zložky "\Karty\GUID_nazvObrazku.koncovka". 
    ''' Metóda následne vráti dialógom vybraný súbor.
    ''' </summary>
    ''' <param name="preSpolocnyObrazok">Či sa pridáva obrázok k inému už jestvujúcemu (nášmu) cez UcKarta. False je pre The Card</param>
    <Runtime.CompilerServices.Extension>
    Public Function DajObrazok(ByVal aplikaciaWin As AplikaciaWin, Optional ByVal preSpolocnyObrazok As Boolean = True) As String
        Dim dialog As New NovyObrazok(aplikaciaWin, Path.Combine(aplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, "Karty"), preSpolocnyObrazok)

        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return If(preSpolocnyObrazok, dialog.Obrazok, dialog.ObrazokPlnaCesta)
        Else
            ' Cancel or close gives Nothing, so callers must check before use.
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Pridá prvku <paramref name="obrazkyPrefixy"/> nový obrázok (vediac, že obrázok <paramref name="suborPlnaCesta"/> bol nahraný 
    ''' zvoľ "iná položka + Prefix položky" + "_" + nazov obrazku.typ)
    ''' 
    ''' </summary>
    ''' <param name="suborPlnaCesta">Pôvodný nahratý obrázok</param>
    ''' <remarks>Ak je výber viac a to prvok s viac prefixmi tak pre každý sa skopíruje</remarks>
    <Runtime.CompilerServices.Extension>
    Public Sub PridajObrazok(ByVal obrazkyPrefixy As IEnumerable(Of String), ByVal suborPlnaCesta As String, Optional ByVal zmazOriginalnyObrazok As Boolean = False)
        Dim novySuborCiastkovaCesta As String = Path.GetFileName(suborPlnaCesta)

        ' Names without an underscore are skipped and nothing is copied.
        If novySuborCiastkovaCesta.Contains("_") Then
            ' This keeps the text after the first underscore, e.g. "ab12_front_1.png" gives
            ' "front_1.png", which is then joined to each prefix.
            Dim stlpec As String = novySuborCiastkovaCesta.Substring(novySuborCiastkovaCesta.IndexOf("_"c) + 1)

            For Each obrazokprefix In obrazkyPrefixy
                obrazokprefix = UpanelObrazky.DajFormatovanyPrefixNazvu(obrazokprefix)

                Dim cestaBezSuboru As String = Path.GetDirectoryName(suborPlnaCesta)
                Dim novyNazovNahrateho As String =
                    If(zmazOriginalnyObrazok,
                       NovyObrazok.VymazDuplicitneSuboryADajNazovNoveho(cestaBezSuboru, $"{obrazokprefix}_{stlpec}"),
                       NovyObrazok.DajNazovSuboruPriDuplicite(cestaBezSuboru, $"{obrazokprefix}_{stlpec}"))
                Dim novaPlnaCesta As String = Path.Combine(cestaBezSuboru, novyNazovNahrateho)

                Try
                    ' File.Copy does not overwrite, so an existing target is deleted first to
                    ' avoid an IOException.
                    If File.Exists(novaPlnaCesta) Then File.Delete(novaPlnaCesta)
                    ' prekopírovanie obrázka
                    File.Copy(suborPlnaCesta, novaPlnaCesta)
                Catch ex As Exception
                    ' Errors only reach debug output; the remaining prefixes are still processed
                    ' and the caller is not told.
                    Debug.WriteLine(ex.ToString)
                End Try
            Next
        End If
    End Sub
End Module

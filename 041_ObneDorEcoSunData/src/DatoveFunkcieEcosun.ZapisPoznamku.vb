' Written from its caller (DatoveFunkcieEcosun.VytvorTypDokladu: the bottom text "Prenos daňovej
' povinnosti" of the reverse-charge document types): writes a note into a pair of fields of a code
' list row, the RTF field (as the import classes' ZapisPoznamku store notes) and its plain-text twin.
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

    Private Shared Sub ZapisPoznamku(ByVal lRtfPole As String, ByVal lTextPole As String, ByVal lObjekt As XPObjectObneDor, ByVal lPoznamka As String)
        If lObjekt Is Nothing Then Exit Sub
        If Not String.IsNullOrEmpty(lRtfPole) Then
            Using rtfBox As New System.Windows.Forms.RichTextBox()
                rtfBox.Text = lPoznamka
                lObjekt.SetMemberValue(lRtfPole, rtfBox.Rtf)
            End Using
        End If
        If Not String.IsNullOrEmpty(lTextPole) Then lObjekt.SetMemberValue(lTextPole, lPoznamka)
    End Sub

End Class

''' <summary>
''' The definition menu's items (CreatePopupMenu) run by their Tag.
''' </summary>
Partial Public MustInherit Class SpravcaRozlozeni

    Private Sub OnItemClick(sender As Object, e As EventArgs)
        Select Case CStr(CType(sender, DevExpress.Utils.Menu.DXMenuItem).Tag)
            Case "1" : SaveLayout(False, False, True)           ' new own definition from the current one
            Case "2" : SaveLayout(True, False, True)            ' new shared definition from the current one
            Case "3"                                            ' save the current definition
                SaveToXml(AktualnyXmlSubor, True)
                MenilosaRozlozenie(False)
            Case "3bak" : SaveXmlToBak(AktualnyXmlSubor)
            Case "3bakObn" : RestoreXmlFromBak(AktualnyXmlSubor)
            Case "4" : MenuRestoreDefault()
            Case "4oo" : MenuRestoreDefaultLenLaouyt()
            Case "5" : DeleteRozlozenie()
            Case "6" : PremenujDefiniciu()
            Case "61" : PevnyFilterPohladu()
            Case "7" : MenuSaveDefault(False)
            Case "71" : MenuSaveDefaultForm()
            Case "8" : zmenPopisky()
            Case "a4" : ShowLayCustomization()
            Case "a7" : Info.Oznam(New String() {TryCast(Panel, Control)?.FindForm()?.Name, AktualnyXmlSubor})
            Case "a8" : OtvorAdresarRozlozenia()
        End Select
    End Sub
End Class

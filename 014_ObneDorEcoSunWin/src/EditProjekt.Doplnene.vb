' Members of EditProjekt that its code calls and no file of the program held; written for the build (014 r6edit).
Partial Class EditProjekt

    ''' <summary>
    ''' Called after LayNew.Nacitaj(False) has read the layout of the project's new type (TypLayout): tells the
    ''' form's layout manager that the layout was loaded again, so it ends a switch in progress and raises its
    ''' ZmenilRozlozenieEvent as after a layout the user picked.
    ''' </summary>
    Private Sub NacitajSpravcRozlozeniZnova()
        If PomocnySpravcaRozlozeni IsNot Nothing Then
            PomocnySpravcaRozlozeni.ZmenilRozlozenie()
        End If
    End Sub

End Class

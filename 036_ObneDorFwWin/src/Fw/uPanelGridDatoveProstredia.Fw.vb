Partial Public Class uPanelGridDatoveProstredia

    ''' <summary>
    ''' Nový and Oprava of the environments' list: an environment is no XPObjectObneDor, so the grid's own
    ''' opener stops; it opens in EditDatoveProstredieN (as ImportVFPDatProstredia does) over the panel's
    ''' unit of work, which the form commits, and the list is read again. A panel over another edit form
    ''' (the logged-in environments) keeps the grid's own opener.
    ''' </summary>
    Public Overrides Sub EditacnyFormularSpust(ByVal EditMod As EditMod, ByVal NovyCopy As Boolean, Optional ByVal CisloKopie As Integer = 0)
        If Me.EditForm IsNot GetType(EditDatoveProstredieN) Then
            MyBase.EditacnyFormularSpust(EditMod, NovyCopy, CisloKopie)
            Return
        End If
        Dim lProstredie As tDatoveProstredie
        If EditMod = EditMod.Novy OrElse EditMod = EditMod.Kopia Then
            lProstredie = New tDatoveProstredie(Uow)
            EditMod = EditMod.Novy
        Else
            lProstredie = TryCast(Me.Data.GetFocusedDataObject(GridView), tDatoveProstredie)
            If lProstredie Is Nothing Then Return
        End If
        Dim lKolekcia As New XPCollectionSun(Uow, GetType(tDatoveProstredie), False)
        lKolekcia.Add(lProstredie)
        Dim lEDP As New EditDetailParametre With {.EditMod = EditMod, .EditObjectType = GetType(tDatoveProstredie), .Commit = True,
            .AplikaciaWin = oAplikaciaWin, .Uow = Uow, .UseMyUow = True, .PomocnyObjekt = lKolekcia, .ParentControl = lProstredie}
        Using lForm As New EditDatoveProstredieN(oAplikaciaWin, lEDP)
            lForm.ShowDialog(Me)
        End Using
        RefreshGrid()
    End Sub
End Class

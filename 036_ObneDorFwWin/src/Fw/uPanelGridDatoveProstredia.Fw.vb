Partial Public Class uPanelGridDatoveProstredia

    ''' <summary>
    ''' Nový and Oprava of the environments' list: an environment is no XPObjectObneDor, so the grid's own
    ''' opener stops; it opens in EditDatoveProstredieN (as ImportVFPDatProstredia does) over the panel's
    ''' unit of work, which the form commits, and the list is read again.
    ''' </summary>
    Public Overrides Sub EditacnyFormularSpust(ByVal EditMod As EditMod, ByVal NovyCopy As Boolean, Optional ByVal CisloKopie As Integer = 0)
        Dim lProstredie As tDatoveProstredie
        If EditMod = EditMod.Oprava Then
            lProstredie = TryCast(Me.Data.GetFocusedDataObject(GridView), tDatoveProstredie)
            If lProstredie Is Nothing Then Return
        Else
            lProstredie = New tDatoveProstredie(Uow)
            EditMod = EditMod.Novy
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

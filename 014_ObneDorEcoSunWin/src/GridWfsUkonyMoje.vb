' Lists the workflow approval steps that are still open and assigned to the current user, building
' on the GridWfsUkony grid form. On load it narrows the inherited Ukony source with a fixed
' filter. If the grid then has no rows, it resets the PDF panel and the edit controls.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Class GridWfsUkonyMoje
    Inherits GridWfsUkony

    ''' <summary>
    ''' Sets the form name, caption and panel postfix; the overload that takes form parameters
    ''' doesn't set these.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Name = "GridWfsUkonyMoje"
        Text = My.Resources.MdiNavMojeSchvalovanie
        '
        ' Nastavim Postfix
        UPanelGridWfsUkony.DC_Postfix = "Moje"
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridWfsUkonyMoje_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If AplikaciaData.SpolocneAppData.RALRAREX Then
            ' In RALRAREX mode a step also matches on the approver's surname alone, so a step whose
            ' approver has the user's surname is listed.
            Ukony.FixedFilterCriteria = CriteriaOperator.Parse("(Schvalovatel.LoginUzivatel.Oid = ? Or Schvalovatel.Priezvisko = ?) and Ukonceny=false", AplikaciaData.AktualnyUzivatel.Oid, AplikaciaData.AktualnyUzivatel.Priezvisko)
        Else
            ' Otherwise a step is listed only when its approver's login user is the current user.
            Ukony.FixedFilterCriteria = CriteriaOperator.Parse("Schvalovatel.LoginUzivatel.Oid = ? and Ukonceny=false", AplikaciaData.AktualnyUzivatel.Oid)
        End If
        '
        ' Príprava prvkov
        If UPanelGridWfsUkony.GridView.RowCount = 0 Then
            UPanelPdf1.ZapniPreNoveSchvalovanie(Nothing, Nothing, False)
            NastavEditPrvky()
        End If
    End Sub
End Class

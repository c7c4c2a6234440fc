''' <summary>Mobile applications (issue 5): the apps and devices the mobile service registered, their list and edit forms, the push message.</summary>
Public Class MobilneTesty

    ''' <summary>An app with a device, as the mobile service registers them.</summary>
    Private Shared Function Registruj(p As ShellProstredie) As tMobilneZariadenia
        Dim uow As New UnitOfWorkSun(p.AppData)
        Dim app As New tMobilnaAplikacia(uow) With {.Nazov = "mPro", .Popis = "Servis", .Verzia = 7, .GcmApiKey = "kluc-1"}
        Dim zar As New tMobilneZariadenia(uow) With {.IMEI = "350000000000001", .PopisZariadenia = "Tablet", .GcmRegistrationId = "reg-1", .oMobilnaAplikacia = app}
        uow.CommitChanges()
        Return zar
    End Function

    ''' <summary>The list (opened as the mobile settings page opens it) shows the app, and under it its device.</summary>
    <Fact>
    Public Sub GridMobilneAlikacie_ZobraziAplikaciuASJejZariadenie()
        Using p As New ShellProstredie()
            p.PrihlasSTabulkami(GetType(tMobilnaAplikacia), GetType(tMobilneZariadenia), GetType(tMobilneZariadeniaOperacie), GetType(tZoznamStlpcov), GetType(tStlpec))
            Registruj(p)
            Dim aplikacie As New List(Of String), zariadenia As New List(Of String)
            Using KedSaOtvori(Of GridMobilneAlikacie)(
                Sub(f)
                    Dim hore = Prvok(Of uPanelGrid)(f, "UPanelGridMbilneAplikacie").GridView
                    For i = 0 To hore.RowCount - 1 : aplikacie.Add(DirectCast(hore.GetRow(i), tMobilnaAplikacia).Nazov) : Next
                    hore.FocusedRowHandle = 0
                    Application.DoEvents()
                    Dim dole = Prvok(Of uPanelGrid)(f, "UPanelGrid1MobilneZariadenia").GridView
                    For i = 0 To dole.RowCount - 1 : zariadenia.Add(DirectCast(dole.GetRow(i), tMobilneZariadenia).IMEI) : Next
                    f.Close()
                End Sub)
                Dim okno As New GridMobilneAlikacie(p.AppWin)
                okno.ShowDialog()
            End Using
            Assert.Equal({"mPro"}, aplikacie)
            Assert.Equal({"350000000000001"}, zariadenia)
        End Using
    End Sub
End Class

''' <summary>System messages (issue 5): a message written to a user (the users' list and the locks' list open the
''' writing dialog) is shown to him once by the main window's check of unread messages.</summary>
Public Class SpravyTesty

    ''' <summary>
    ''' The writing dialog offers the users with the addressee checked; Send stores the message; the check of unread
    ''' messages shows it with its sender and text, and it is not shown again.
    ''' </summary>
    <Fact>
    Public Sub SystemovaSprava_OdoslanaSaZobrazPrijemcoviRaz()
        Using p As New ShellProstredie()
            p.PrihlasSTabulkami()
            Dim ja = p.AppData.AktualnyUzivatel
            Dim ponuka As New List(Of String), od As String = Nothing, text As String = Nothing
            Using KedSaOtvori(Of frmDialogSpravaPoslat)(
                Sub(f)
                    For Each i As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Prvok(Of bCheckedComboBoxEdit)(f, "cbeKomu").Properties.Items
                        If i.CheckState = CheckState.Checked Then ponuka.Add(i.Description)
                    Next
                    Prvok(Of bMemoEdit)(f, "meeText").Text = "Zálohu spustím o 17:00"
                    Prvok(Of bSimpleButton)(f, "cmdOdoslat").PerformClick()
                End Sub)
                SystemoveSpravy.VytvoritNovu(ja, p.AppData)
            End Using
            Assert.Equal({ja.LoginMeno}, ponuka)

            Using KedSaOtvori(Of frmDialogSpravaPrijata)(
                Sub(f)
                    od = Prvok(Of bLabelControl)(f, "lblOd").Text
                    text = Prvok(Of bMemoEdit)(f, "meeText").Text
                    Prvok(Of bSimpleButton)(f, "cmdZatvorit").PerformClick()
                End Sub)
                Using s As New SystemoveSpravy(p.AppData)
                    s.ZobrazSystemoveSpravy()
                End Using
            End Using
            Assert.Equal(ja.LoginMeno, od)
            Assert.Equal("Zálohu spustím o 17:00", text)

            Dim znova = False
            Using KedSaOtvori(Of frmDialogSpravaPrijata)(Sub(f)
                                                            znova = True
                                                            f.Close()
                                                        End Sub)
                Using s As New SystemoveSpravy(p.AppData)
                    s.ZobrazSystemoveSpravy()
                End Using
                Application.DoEvents()
            End Using
            Assert.False(znova)
        End Using
    End Sub
End Class

' Bills a loan from a loan warehouse through the billing window and checks the invoice it stores.
' The test seeds an order with 4 pieces as its opening quantity in that warehouse and opens the
' window through the bridge's function 16. The handler fills the period, dates, choice and invoice
' type, then presses the list and generate buttons. Cancel is pressed in a Finally, so the bridge
' call returns even after an error, which is kept and rethrown after the run. The period bounds
' are read back from the editors, so the expected period text and day count use exactly what the
' form held. Zadaj writes each value through the editor's bindings.
Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>The loan billing ("Generovanie zápožičiek", 002 FormVypocetZapozicek), reached through 002's window bridge.</summary>
Public Class ZapozickyTesty

    ''' <summary>
    ''' An order has 4 pieces on loan from a loan warehouse since the start of the year (its card state's opening
    ''' quantity Stav00). The window opens as the order grid opens it (MostikWinFenrevelDll function 16); the user picks
    ''' the first period, "Všetky zákazky", presses "Vybrať zapožičané položky" (it builds the list: "Vytvoriť podklad" is
    ''' hidden in the designer), picks the issued-invoice type, presses
    ''' "Vygenerovať faktúry" and "Koniec". The order then has a loan invoice for the period whose line is 4 pieces x
    ''' the period's days.
    ''' </summary>
    <Fact>
    Public Sub GenerovanieZapoziciek_VsetkyZakazky_VystaviFakturuZaKusyKratDni()
        Dim pripadOid As Guid
        Dim otvorene As Boolean = False
        Dim chyba As Exception = Nothing
        ' These hold the period bounds as the form stored them, and they give the expected text
        ' and day count.
        Dim od As Date, [do] As Date
        ' Taken from the list after the select button and asserted positive after the run.
        Dim riadkov As Integer
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim typOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Požičovňa lešení s.r.o.", .ICO = "31333532"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Lešenie s.r.o."}
                            Dim pripad As New tPripad(uow) With {.Typ = eTypPripadu.Zákazka, .Popis = "Lešenie Zvolen", .Organizacia = org}
                            Dim sklad As New tSklad(uow) With {.Cislo = "9", .Nazov = "Zápožičky", .Zapozickovy = True}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "LES-01", .Nazov = "Rám lešenia", .DphSadzba = dph, .MJ = mj}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "LES-01", .Nazov = "Rám lešenia"}
                            ' Stav00 of 4 is this order's opening quantity on the card, the amount
                            ' billed per day.
                            Dim stav As New tKartaStavPripad(uow) With {.Karta = karta, .Pripad = pripad, .Stav00 = 4D}
                            ' The issued-invoice type (the year's initialisation may have made them).
                            Dim typ = New XPQuery(Of tDokladTyp)(uow).FirstOrDefault(Function(t) t.TypPohybu.Tpoh = eTpoh.VE AndAlso Not t.Neplatny)
                            If typ Is Nothing Then
                                Dim pohyb = New XPQuery(Of tTypPohybu)(uow).FirstOrDefault(Function(t) t.Tpoh = eTpoh.VE)
                                typ = New tDokladTyp(uow) With {.Kod = "FV", .Nazov = "Faktúra vystavená", .TypPohybu = pohyb}
                            End If
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            pripadOid = pripad.Oid
                            typOid = typ.Oid
                        End Using
                        ' The handler is registered before the bridge call that opens the window.
                        Using KedSaOtvori(Of FormVypocetZapozicek)(
                            Sub(f)
                                otvorene = True
                                Try
                                    Zadaj(f, "bLookUpEditObdobie", 1)
                                    ' The dates follow period 1, which is picked just above.
                                    Zadaj(f, "BDateEditOd", s.AppData.ROT.AppRok.ZaciatokObdobia(1))
                                    Zadaj(f, "BDateEditDo", s.AppData.ROT.AppRok.KoniecObdobia(1))
                                    ' Only the Date part is kept, so a time of day cannot change
                                    ' the day count.
                                    od = CDate(Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BDateEditOd").EditValue).Date
                                    [do] = CDate(Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BDateEditDo").EditValue).Date
                                    ' All three document dates are set to the period's last day.
                                    For Each d In {"BDateEditDatUP", "BDateEditDatumDP", "BDateEditDatumVystavenia"}
                                        Zadaj(f, d, [do])
                                    Next
                                    Zadaj(f, "BImageComboBoxEditNaplnat", eAkoGenerovatZapozicky.AllZak)
                                    Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "BSimpleButton1").PerformClick()
                                    ' The count is kept here because the assertions run after the
                                    ' window has closed.
                                    riadkov = DirectCast(f.Controls.Find("UPanelGridZoznam", True).First(), uPanelGrid).GridView.RowCount
                                    Zadaj(f, "BSearchLookUpEditLinqTypZber", typOid)
                                    ' This confirms that the type chosen in the lookup reached the
                                    ' parameters object, and it stops before generating if not.
                                    If f.otGenZberParametre.TypVystDokl Is Nothing Then Throw New Exception("the invoice type did not reach the parameters")
                                    Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "BSimpleButtonGenerovat").PerformClick()
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    ' Cancel in the Finally closes the window on every path,
                                    ' letting the bridge call return.
                                    Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "BSimpleButtonZrusit").PerformClick()
                                End Try
                            End Sub)
                            Using ZachytPravidla(pravidla)
                                ' Only this call is watched by ZachytPravidla, and its list must
                                ' stay empty.
                                MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(s.AppWin, 16, New MostikParams With {.VolaciObjekt = Nothing})
                            End Using
                        End Using
                    End Sub)
            End Using
            ' The kept error is rethrown as the inner exception, after the program has shut down.
            If chyba IsNot Nothing Then Throw New Exception("the loan billing failed", chyba)
            Assert.True(otvorene, "the loan billing window did not open")
            Assert.Empty(pravidla)
            Assert.True(riadkov > 0, "Vybrať zapožičané položky listed no rows")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' FirstOrDefault gives Nothing when no invoice refers to the order, which the next
                ' line rejects.
                Dim faktura = New XPQuery(Of tDokladVE)(uow).FirstOrDefault(Function(d) d.Zakazka.Oid = pripadOid)
                Assert.NotNull(faktura)
                Assert.True(faktura.JeZapozicka)
                Assert.Equal($"{od:dd.MM.yyyy} - {[do]:dd.MM.yyyy}", faktura.ObdobieZapozicky)
                ' The +1 counts both end days: a period from the 1st to the 30th gives 29 + 1 = 30
                ' days, so the line must issue 4 × 30 = 120.
                Dim dni = ([do] - od).Days + 1
                ' Any line on the LES-01 card with that issued quantity satisfies the check.
                Assert.Contains(faktura.Polozky.Cast(Of tPolFS)(), Function(p) p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Cislo = "LES-01" AndAlso p.Vydaj = 4D * dni)
            End Using
        End Using
    End Sub

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        ' Find searches nested controls, and First throws if no control has the name.
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        ' WriteValue pushes the value to the bound record now rather than on validation.
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub
End Class

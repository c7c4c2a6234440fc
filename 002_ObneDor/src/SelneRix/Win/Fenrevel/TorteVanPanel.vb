' A WinForms panel where the user picks a working day, a workplace and a production plan, sees
' that day's overview rows for the workplace in the grid, and sees the print records of the
' selected cycle in the lower grid. Each command button runs its action through Bezpecne and then
' calls Obnov, so a successful command always reloads the grid, while an exception skips the
' reload and leaves its message in the red label. Loading runs in a chain: Inicializuj, then
' NacitajPlany, then Obnov, then NacitajTlace. The nacitavam flag mutes the date, workplace and
' grid-selection handlers while these methods rebind data, so rebinding from code does not start
' nested reloads. The ade and sluzba fields are replaced each time the plan list is loaded for the
' chosen day's year.
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace SelneRix.Win.Fenrevel
    Public Class TorteVanPanel
        Inherits UserControl
        Private ReadOnly awe As AplikaciaWinSelneRix
        Private ade As AplikaciaDataSelnerix
        Private sluzba As TorteVanSluzba
        ''' <summary>
        ''' The starting value is set in the constructor to the working day that
        ''' TorteVanVypocet.PracovnyDen derives from the current time.
        ''' </summary>
        Private ReadOnly den As New DateTimePicker() With {.Width = 130, .Format = DateTimePickerFormat.[Short]}
        Private ReadOnly pracoviska As New ComboBox() With {.Width = 240, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly plany As New ComboBox() With {.Width = 340, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly grid As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Private ReadOnly tlace As New DataGridView() With {.Dock = DockStyle.Bottom, .Height = 190, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Private ReadOnly sprava As New Label() With {.Dock = DockStyle.Bottom, .Height = 55, .ForeColor = Drawing.Color.DarkRed}
        Private ReadOnly bar As New FlowLayoutPanel() With {.Dock = DockStyle.Top, .Height = 125, .AutoScroll = True}
        ''' <summary>
        ''' An optional plan Oid passed to the constructor. When present, Inicializuj moves the date
        ''' and workplace to that plan, and NacitajPlany preselects it in the plan list.
        ''' </summary>
        Private ReadOnly planFilter As Guid?
        ''' <summary>
        ''' True while data sources are being rebound. The event handlers check it and return early,
        ''' so rebinding from code does not trigger a reload.
        ''' </summary>
        Private nacitavam As Boolean

        Public Sub New(aplikacia As AplikaciaWinSelneRix, Optional planOid As Guid? = Nothing)
            awe = aplikacia
            ade = awe.AplikaciaDataSelneRix
            sluzba = New TorteVanSluzba(ade)
            planFilter = planOid
            Dock = DockStyle.Fill
            ' The handlers are attached at the end of the constructor, so setting the date here
            ' does not start a plan reload before Load.
            den.Value = TorteVanVypocet.PracovnyDen(Date.Now)
            ' The fill grid is added first, so it is docked last and takes whatever space the top
            ' bar and the bottom controls leave.
            Controls.Add(grid)
            Controls.Add(tlace)
            Controls.Add(sprava)
            Controls.Add(bar)
            bar.Controls.Add(den)
            bar.Controls.Add(pracoviska)
            bar.Controls.Add(plany)
            ' The command buttons flow into the same bar after the three pickers, in the order
            ' they are created here.
            Prikaz("Obnoviť",
                   Sub()
                       Obnov()
                   End Sub)
            Prikaz("Vybrať balenie plánu", AddressOf VyberBalenie)
            Prikaz("Aktivovať plán / prvý DL", AddressOf Aktivuj)
            Prikaz("Ďalší / čiastočný DL", AddressOf Pokracuj)
            Prikaz("Dokončiť starú krabicu",
                   Sub()
                       Dim riadok = Me.Riadok()
                       ' Only rows from days before the current working day are accepted; today's
                       ' boxes are rejected with a message.
                       If riadok.Datum >= TorteVanVypocet.PracovnyDen(Date.Now) Then
                           Throw New InvalidOperationException("Použite skener aktuálneho dňa.")
                       End If

                       If MessageBox.Show("Započítať hotovú krabicu do vybranej smeny pôvodného plánu?", "VeldeTro", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                           Return
                       End If

                       ' Passes a newly generated Guid on each call, together with the row's cycle
                       ' and shift.
                       sluzba.Zapocitaj(riadok.CyklusOid, Nothing, Guid.NewGuid(), Nothing, riadok.Smena)
                   End Sub)
            Prikaz("Potvrdiť vytlačenie",
                   Sub()
                       RozhodniTlac(True)
                   End Sub)
            Prikaz("Opakovať tlač",
                   Sub()
                       RozhodniTlac(False)
                   End Sub)
            Prikaz("Storno poslednej udalosti",
                   Sub()
                       ' TextVstup throws OperationCanceledException on empty input, so the
                       ' service is not called and Bezpecne drops the exception without a message
                       ' or a refresh.
                       sluzba.StornoPoslednej(Riadok().CyklusOid, TextVstup("Dôvod storna a odobratie neplatných štítkov", ""))
                   End Sub)
            Prikaz("Ukončiť / odovzdať plán",
                   Sub()
                       sluzba.Ukonci(Riadok().CyklusOid, TextVstup("Dôvod, rozpracované množstvo a cieľ odovzdania", ""))
                   End Sub)
            Prikaz("Korekcia a uzavretie smeny",
                   Sub()
                       UlozSmenu(True)
                   End Sub)
            Prikaz("Znovu otvoriť smenu",
                   Sub()
                       UlozSmenu(False)
                   End Sub)
            Prikaz("Pôvodný pult / história",
                   Sub()
                       Using okno As New BjPultMajstra(awe)
                           okno.ShowDialog(FindForm())
                       End Using
                   End Sub)
            ' Initialisation waits for Load, and any error it raises appears in the message label
            ' rather than escaping.
            AddHandler Load, Sub() Bezpecne(AddressOf Inicializuj)
            ' A new day can fall in another year, so the whole plan list and the service are
            ' rebuilt through NacitajPlany.
            AddHandler den.ValueChanged, Sub()
                                             If nacitavam Then
                                                 Return
                                             End If

                                             Bezpecne(AddressOf NacitajPlany)
                                         End Sub
            AddHandler pracoviska.SelectedIndexChanged, Sub()
                                                            If nacitavam Then
                                                                Return
                                                            End If

                                                            Bezpecne(AddressOf Obnov)
                                                        End Sub
            ' Moving the grid selection reloads the print list for the newly selected cycle.
            AddHandler grid.SelectionChanged, Sub()
                                                  If nacitavam Then
                                                      Return
                                                  End If

                                                  Bezpecne(AddressOf NacitajTlace)
                                              End Sub
        End Sub

        ''' <summary>
        ''' Creates a button whose click runs the action and then Obnov inside one Bezpecne call. If
        ''' the action throws, the refresh is skipped.
        ''' </summary>
        Private Sub Prikaz(text As String, action As Action)
            Dim btn As New Button() With {.Text = text, .AutoSize = True, .Height = 32}
            AddHandler btn.Click, Sub()
                                      Bezpecne(Sub()
                                                   action()
                                                   Obnov()
                                               End Sub)
                                  End Sub
            bar.Controls.Add(btn)
        End Sub

        ''' <summary>
        ''' Success clears the message label, and a general exception puts its text there.
        ''' Cancellation leaves the previous message untouched, so declining an input prompt changes
        ''' nothing on screen.
        ''' </summary>
        Private Sub Bezpecne(action As Action)
            Try
                action()
                sprava.Text = ""
            Catch ex As OperationCanceledException
            Catch ex As Exception
                sprava.Text = ex.Message
            End Try
        End Sub

        Private Sub Inicializuj()
            nacitavam = True
            Try
                Using rocny = New UnitOfWorkSelneRix(ade)
                    ' The workplaces are loaded once and sorted by Kod. The day-dependent data
                    ' comes later, from NacitajPlany.
                    Dim zoradene = (From p In New XPQuery(Of tBjPracovisko)(rocny)
                                    Order By p.Kod).ToList()
                    pracoviska.DataSource = (From p In zoradene
                                             Select New Volba() With {.Oid = p.Oid, .Text = p.KodNazov}).ToList()

                    If planFilter.HasValue Then
                        Dim vybranyPlan = rocny.GetObjectByKey(Of tBjPlanVyroby)(planFilter.Value)
                        If vybranyPlan IsNot Nothing Then
                            den.Value = vybranyPlan.Datum
                            Dim filtrovanePracoviska = (From p In New XPQuery(Of tBjPracovisko)(rocny)
                                                        Where p.Stroj.Oid = vybranyPlan.Stroj.Oid AndAlso p.Oddelenie.Oid = vybranyPlan.Oddelenie.Oid).ToList()
                            ' A workplace is selected only when exactly one matches both the
                            ' plan's machine and its department. Zero or several matches keep the
                            ' default selection from binding.
                            If filtrovanePracoviska.Count = 1 Then
                                pracoviska.SelectedItem = DirectCast(pracoviska.DataSource, List(Of Volba)).Single(Function(p) p.Oid = filtrovanePracoviska(0).Oid)
                            End If
                        End If
                    End If
                End Using
            Finally
                ' The flag is reset before NacitajPlany, which manages its own reload and calls
                ' Obnov explicitly.
                nacitavam = False
            End Try

            NacitajPlany()
        End Sub

        Private Sub NacitajPlany()
            ' Opens a unit of work for the year of the chosen date. The ade reference is taken
            ' from it and sluzba is rebuilt, so later queries and service calls go to that year's
            ' data.
            Dim uow = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(awe.AplikaciaDataSelneRix, den.Value.Year, eAplikaciaTyp.EcoBang, "1")
            Try
                ade = uow.AplikaciaDataSelneRix
            Finally
                uow?.Dispose()
            End Try

            sluzba = New TorteVanSluzba(ade)
            Using rocny = New UnitOfWorkSelneRix(ade)
                Dim datum = den.Value.Date
                ' Uses a half-open range from midnight to the next midnight, so every plan time
                ' within the chosen day matches.
                Dim dnesne = (From p In New XPQuery(Of tBjPlanVyroby)(rocny)
                              Where p.Datum >= datum AndAlso p.Datum < datum.AddDays(1)).ToList()
                ' Each entry shows the catalog number, the machine name and the plan value, and
                ' keeps the plan Oid for later calls.
                plany.DataSource = (From p In dnesne
                                    Select New Volba() With {.Oid = p.Oid, .Text = p.Vyrobok.Katalog.Cislo & " – " & p.Stroj.Nazov & " / " & p.Plan.ToString()}).ToList()
                If planFilter.HasValue Then
                    ' FirstOrDefault yields Nothing when the filtered plan is not on the chosen
                    ' day, which leaves the plan list without a selection.
                    plany.SelectedItem = DirectCast(plany.DataSource, List(Of Volba)).FirstOrDefault(Function(p) p.Oid = planFilter.Value)
                End If
            End Using

            Obnov()
        End Sub

        ''' <summary>
        ''' Returns the selected workplace's Oid, or throws with a prompt when none is selected.
        ''' Bezpecne turns that into the label message.
        ''' </summary>
        Private Function Pracovisko() As Guid
            Dim volba = TryCast(pracoviska.SelectedItem, Volba)
            If volba Is Nothing Then
                Throw New InvalidOperationException("Vyberte pracovisko.")
            End If

            Return volba.Oid
        End Function

        Private Function Riadok() As TorteVanRiadok
            Dim vysledok = TryCast(grid.CurrentRow?.DataBoundItem, TorteVanRiadok)
            ' Rows with an empty cycle Oid are treated as sums, not real cycle and shift rows, so
            ' commands refuse them.
            If vysledok Is Nothing OrElse vysledok.CyklusOid = Guid.Empty Then
                Throw New InvalidOperationException("Vyberte výrobný cyklus a smenu, nie súčet.")
            End If

            Return vysledok
        End Function

        Private Sub Obnov()
            If pracoviska.SelectedItem Is Nothing Then
                Return
            End If

            ' Captured before rebinding so the same cycle and shift can be selected again in the
            ' new data.
            Dim vybrany = TryCast(grid.CurrentRow?.DataBoundItem, TorteVanRiadok)
            nacitavam = True
            Try
                grid.DataSource = sluzba.Prehlad(den.Value.Date, Pracovisko())
                ' Key and technical columns stay bound, because their values are read back through
                ' DataBoundItem, but they are hidden from view.
                For Each nazov In {"CyklusOid", "PlanOid", "PracoviskoOid", "CasovyZaklad"}
                    If grid.Columns.Contains(nazov) Then
                        grid.Columns(nazov).Visible = False
                    End If
                Next

                If grid.Columns.Contains("DefectRate") Then
                    ' P2 shows a fraction as a percentage with two decimals, for example 0.0345
                    ' becomes 3.45 % (the exact form depends on the culture).
                    grid.Columns("DefectRate").DefaultCellStyle.Format = "P2"
                End If

                If grid.Columns.Contains("Efficiency") Then
                    grid.Columns("Efficiency").DefaultCellStyle.Format = "P2"
                End If

                If vybrany IsNot Nothing Then
                    For Each row As DataGridViewRow In grid.Rows
                        Dim candidate = TryCast(row.DataBoundItem, TorteVanRiadok)
                        If candidate IsNot Nothing AndAlso candidate.CyklusOid = vybrany.CyklusOid AndAlso candidate.Smena = vybrany.Smena Then
                            ' CurrentCell has to be a visible cell, so the first visible cell of
                            ' the matching row is used rather than a hidden key column.
                            grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                            Exit For
                        End If
                    Next
                End If
            Finally
                nacitavam = False
            End Try

            ' Selection events were muted during the rebind, so the print list is loaded here for
            ' the row that ended up current.
            NacitajTlace()
        End Sub

        Private Sub NacitajTlace()
            Dim riadok = TryCast(grid.CurrentRow?.DataBoundItem, TorteVanRiadok)
            ' With no row, or a sum row, selected, the print grid is cleared instead of queried.
            If riadok Is Nothing OrElse riadok.CyklusOid = Guid.Empty Then
                tlace.DataSource = Nothing
                Return
            End If

            Using rocny = New UnitOfWorkSelneRix(ade)
                Dim cyklusId = riadok.CyklusOid
                ' Newest first: the highest Poradie is listed at the top.
                Dim listy = (From x In New XPQuery(Of tTorteVanDl)(rocny)
                             Where x.Cyklus.Oid = cyklusId
                             Order By x.Poradie Descending).ToList()
                tlace.DataSource = (From x In listy
                                    Select New With {.Oid = x.Oid, .DL = x.Poradie, .Kusy = x.Mnozstvo, .Stav = x.Stav.ToString(), .Pokusy = x.Pokusy, .Tlaciaren = x.Cyklus.Tlaciaren, .Pocitac = x.Cyklus.Pocitac, .Chyba = x.ChybaTlace}).ToList()
                ' Hidden rather than removed, because RozhodniTlac reads this cell to identify the
                ' chosen record.
                If tlace.Columns.Contains("Oid") Then
                    tlace.Columns("Oid").Visible = False
                End If
            End Using
        End Sub

        Private Sub VyberBalenie()
            ' The service check runs before anything else, so its exception stops the method
            ' before any dialog opens.
            sluzba.OverMajstra()
            Dim volba = TryCast(plany.SelectedItem, Volba)
            If volba Is Nothing Then
                Throw New InvalidOperationException("Vyberte plán.")
            End If

            Using rocny = New UnitOfWorkSelneRix(ade)
                Dim plan = rocny.GetObjectByKey(Of tBjPlanVyroby)(volba.Oid)
                ' Once any cycle exists for the plan, it counts as activated and its packaging can
                ' no longer be changed.
                If (From c In New XPQuery(Of tTorteVanCyklus)(rocny) Where c.PlanVyroby.Oid = plan.Oid).Any() Then
                    Throw New InvalidOperationException("Aktivovaný plán má balenie uzamknuté.")
                End If

                ' Only the product's units of type Balenie are offered; with none of them the
                ' method stops with a message.
                Dim moznosti = (From mj As tMjPV In plan.Vyrobok.Katalog.VsetkyMJ Where mj.Typ = eTypMJ.Balenie).ToList()
                If moznosti.Count = 0 Then
                    Throw New InvalidOperationException("Na karte výrobku doplňte balenie.")
                End If

                Using okno As New Form() With {.Text = "Balenie krabice", .Width = 450, .Height = 160, .StartPosition = FormStartPosition.CenterParent}
                    Dim combo As New ComboBox() With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
                    combo.DataSource = (From mj In moznosti
                                        Select New Volba() With {.Oid = mj.Oid, .Text = mj.MJ.Kod & " / " & mj.Konstanta.ToString()}).ToList()
                    Dim ok As New Button() With {.Text = "Použiť", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                    okno.Controls.Add(combo)
                    okno.Controls.Add(ok)
                    If okno.ShowDialog(FindForm()) <> DialogResult.OK Then
                        Return
                    End If

                    ' The chosen list item is mapped back to its unit object by Oid.
                    plan.BjBalenie = moznosti.Single(Function(mj) mj.Oid = DirectCast(combo.SelectedItem, Volba).Oid)
                    ' TorteVanVypocet.Balenie runs before the commit. If it throws, CommitChanges
                    ' is never reached and the new packaging is not saved.
                    TorteVanVypocet.Balenie(plan.BjBalenie)
                    rocny.CommitChanges()
                End Using
            End Using
        End Sub

        Private Sub Aktivuj()
            Dim volba = TryCast(plany.SelectedItem, Volba)
            If volba Is Nothing Then
                Throw New InvalidOperationException("Vyberte plán.")
            End If

            ' The prompt is prefilled with this computer's name; an empty answer cancels
            ' activation.
            Dim pocitac = TextVstup("Názov výrobného počítača (Windows)", Environment.MachineName)
            sluzba.Aktivuj(volba.Oid, Pracovisko(), pocitac)
        End Sub

        Private Sub Pokracuj()
            Dim riadok = Me.Riadok()
            ' Integer.Parse and Decimal.Parse throw on non-numeric text. Bezpecne shows that
            ' message and no new DL is created.
            Dim dobre = Integer.Parse(TextVstup("Počet dobrých kusov na nasledujúcom DL", ""))
            Dim limit = Decimal.Parse(TextVstup("Celkový povolený limit dobrých kusov plánu", ""))
            If MessageBox.Show("Odoberte starý nepoužitý štítok. Vytvoriť nový DL?", "VeldeTro", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                Return
            End If

            sluzba.Pokracuj(riadok.CyklusOid, dobre, limit)
        End Sub

        Private Sub RozhodniTlac(vytlacene As Boolean)
            If tlace.CurrentRow Is Nothing Then
                Throw New InvalidOperationException("Vyberte DL.")
            End If

            ' Guid Nothing is Guid.Empty, so an empty Oid cell sends Guid.Empty to the service.
            Dim oid As Guid = Nothing
            Dim value = tlace.CurrentRow.Cells("Oid").Value
            If value IsNot Nothing Then
                oid = DirectCast(value, Guid)
            End If

            ' Printing is confirmed or repeated only after the user confirms the paper and copy
            ' check.
            If MessageBox.Show("Bol skontrolovaný papier a počet fyzických kópií?", "VeldeTro", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                Return
            End If

            sluzba.RozhodniTlac(oid, vytlacene)
        End Sub

        Private Sub UlozSmenu(uzavriet As Boolean)
            Dim riadok = Me.Riadok()
            ' Each prompt is prefilled with the row's current value. A missing LossTime shows as
            ' 0, so pressing OK without edits resubmits the existing values.
            Dim good = Integer.Parse(TextVstup("Korekčný rozdiel Good v kusoch", riadok.GoodKorekcia.ToString()))
            Dim ng = Integer.Parse(TextVstup("Korekčný rozdiel NG v kusoch", riadok.NGKorekcia.ToString()))
            Dim loss = Integer.Parse(TextVstup("Potvrdený prestoj tohto plánu v minútach", riadok.LossTime.GetValueOrDefault().ToString()))
            Dim dovod = TextVstup("Dôvod a potvrdenie kontroly skladu", "")
            sluzba.UlozSmenu(riadok.CyklusOid, riadok.Smena, good, ng, loss, dovod, uzavriet)
        End Sub

        ''' <summary>
        ''' Shows an input box with a default value and returns the trimmed text. Empty or
        ''' whitespace-only input, which Cancel also returns, throws OperationCanceledException so
        ''' the calling command stops quietly.
        ''' </summary>
        Private Shared Function TextVstup(popis As String, hodnota As String) As String
            Dim text = InputBox(popis, "VeldeTro", hodnota)
            If String.IsNullOrWhiteSpace(text) Then
                Throw New OperationCanceledException()
            End If

            Return text.Trim()
        End Function

        ''' <summary>
        ''' A list item pairing an Oid with display text. ToString returns Text, so the combo boxes
        ''' show the text while the code reads the Oid.
        ''' </summary>
        Private Class Volba
            Public Property Oid As Guid
            Public Property Text As String

            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class
    End Class
End Namespace

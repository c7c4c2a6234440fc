''' <summary>Audit log (issue 5): a change to an audited record shows in its history; the range form limits the log.</summary>
Public Class AuditTesty

    Private Shared ReadOnly Tabulky As Type() = {GetType(tMobilnaAplikacia), GetType(tMobilneZariadenia), GetType(tMobilneZariadeniaOperacie), GetType(tZoznamStlpcov), GetType(tStlpec)}

    ''' <summary>A record created and then changed; its Oid.</summary>
    Private Shared Function ZmenenyZaznam(p As ShellProstredie) As Guid
        Dim oid As Guid
        Using uow As New UnitOfWorkSun(p.AppData)
            Dim app As New tMobilnaAplikacia(uow) With {.Nazov = "mPro", .Popis = "Servis"}
            uow.CommitChanges()
            oid = app.Oid
        End Using
        Using uow As New UnitOfWorkSun(p.AppData)
            uow.GetObjectByKey(Of tMobilnaAplikacia)(oid).Popis = "Servis 2"
            uow.CommitChanges()
        End Using
        p.AppData.DokonciAuditLog(5000)
        Return oid
    End Function

    ''' <summary>The history window the grid panel opens on its focused row.</summary>
    Private Shared Function Historia() As GridAuditLog
        Dim koniec = DateTime.Now.AddSeconds(20)
        Dim f As GridAuditLog = Nothing
        Do
            Application.DoEvents()
            f = Application.OpenForms.OfType(Of GridAuditLog)().FirstOrDefault(Function(x) x.Visible)
        Loop While f Is Nothing AndAlso DateTime.Now < koniec
        Return f
    End Function

    ''' <summary>
    ''' The record's history (the grid panel's history of its focused row, here the mobile apps list): the new and
    ''' the changed entry, and for the change the field with its new and old value.
    ''' </summary>
    <Fact>
    Public Sub ZmenaZaznamu_JeVHistoriiZaznamu()
        Using p As New ShellProstredie()
            p.PrihlasSTabulkami(Tabulky)
            Dim oid = ZmenenyZaznam(p)
            Dim zmeny As New List(Of String), polia As New List(Of String)
            Using KedSaOtvori(Of GridMobilneAlikacie)(
                Sub(f)
                    Dim panel = Prvok(Of uPanelGrid)(f, "UPanelGridMbilneAplikacie")
                    panel.GridView.FocusedRowHandle = 0
                    panel.ZobrazAuditLogOznacenehoZaznamu()
                    Dim h = Historia()
                    Try
                        Dim log = Prvok(Of uPanelGrid)(h, "UPanelGridAuditLog").GridView
                        For i = 0 To log.RowCount - 1
                            Dim z = DirectCast(log.GetRow(i), tAuditLog)
                            zmeny.Add(z.Zmena)
                            If z.Zmena = "Zmena" Then
                                log.FocusedRowHandle = i
                                Application.DoEvents()
                                Dim detail = Prvok(Of DevExpress.XtraGrid.GridControl)(h, "GridControl1").MainView
                                Dim v = DirectCast(detail, DevExpress.XtraGrid.Views.Grid.GridView)
                                For j = 0 To v.RowCount - 1
                                    polia.Add($"{v.GetRowCellValue(j, "Pole")}|{v.GetRowCellValue(j, "NovaHodnota")}|{v.GetRowCellValue(j, "StaraHodnota")}")
                                Next
                            End If
                        Next
                    Finally
                        h.Close()
                        f.Close()
                    End Try
                End Sub)
                Dim okno As New GridMobilneAlikacie(p.AppWin)
                okno.ShowDialog()
            End Using
            Assert.Equal({"Novy", "Zmena"}, zmeny.OrderBy(Function(x) x).ToArray())
            Assert.Contains("Popis|Servis 2|Servis", polia)
        End Using
    End Sub

    ''' <summary>
    ''' The range form (System menu, history of record changes) refuses a start after the end; with a valid range
    ''' the log opened for it (the criteria the menu builds) leaves out an entry older than the range.
    ''' </summary>
    <Fact>
    Public Sub RozsahAuditLogu_ObmedziZaznamy()
        Using p As New ShellProstredie()
            p.PrihlasSTabulkami(Tabulky)
            Dim oid = ZmenenyZaznam(p)
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim stary As New tAuditLog(uow) With {.Datum = Today.AddMonths(-3), .ObjektOid = oid, .Zmena = "Zmena", .Tabulka = "tMobilnaAplikacia", .ZmenenePolia = "Popis: Servis [Starý]"}
                uow.CommitChanges()
            End Using
            Dim odmietnute As Boolean = False
            Dim rozsah As New FormRozsahAuditLogu(p.AppWin)
            Using KedSaOtvori(Of FormRozsahAuditLogu)(
                Sub(f)
                    Prvok(Of bDateEdit)(f, "BDateEditOd").EditValue = Today.AddDays(1)
                    Prvok(Of bSimpleButton)(f, "BSimpleButton1").PerformClick()
                    Application.DoEvents()
                    odmietnute = f.Visible
                    Prvok(Of bDateEdit)(f, "BDateEditOd").EditValue = Today.AddDays(-7)
                    Prvok(Of bSimpleButton)(f, "BSimpleButton1").PerformClick()
                End Sub)
                Assert.Equal(DialogResult.OK, rozsah.ShowDialog())
            End Using
            Assert.True(odmietnute)
            Assert.Equal(Today.AddDays(-7), rozsah.Datumod)
            Assert.Equal(Today, rozsah.Datumdo)

            Dim param As New GridFormParametre
            param.Criteria = CriteriaOperator.Parse("Datum >= ? and Datum < ?", rozsah.Datumod.Date, rozsah.Datumdo.Date.AddDays(1))
            Dim log As New GridAuditLog(p.AppWin, param, False)
            Dim datumy As New List(Of Date)
            log.Show()
            Try
                Assert.Same(log, Historia())
                Dim v = Prvok(Of uPanelGrid)(log, "UPanelGridAuditLog").GridView
                For i = 0 To v.RowCount - 1
                    datumy.Add(DirectCast(v.GetRow(i), tAuditLog).Datum)
                Next
            Finally
                log.Close()
            End Try
            Assert.Equal(2, datumy.Count)
            Assert.All(datumy, Sub(d) Assert.True(d >= Today.AddDays(-7)))
        End Using
    End Sub
End Class

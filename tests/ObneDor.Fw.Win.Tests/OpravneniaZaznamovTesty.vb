''' <summary>The base a module's data part derives its records from (the grid offers record rights only below such a base).</summary>
<NonPersistent>
Public MustInherit Class XpoModulTest
    Inherits XPObjectObneDor
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
End Class

''' <summary>
''' A module's record with record rights, as a product's data part declares it: PravaRead/PravaWrite/PravaDelete list
''' the Ids of users or groups, each followed by ";". No class of the framework (029) has them.
''' </summary>
<NazovTabulky("Zmluva", "Zmluvy")>
Public Class tZmluvaTest
    Inherits XpoModulTest
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Private _nazov, _pravaRead, _pravaWrite, _pravaDelete As String
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property
    <Size(40)>
    Public Property PravaRead As String
        Get
            Return _pravaRead
        End Get
        Set(value As String)
            SetPropertyValue("PravaRead", _pravaRead, value)
        End Set
    End Property
    <Size(40)>
    Public Property PravaWrite As String
        Get
            Return _pravaWrite
        End Get
        Set(value As String)
            SetPropertyValue("PravaWrite", _pravaWrite, value)
        End Set
    End Property
    <Size(40)>
    Public Property PravaDelete As String
        Get
            Return _pravaDelete
        End Get
        Set(value As String)
            SetPropertyValue("PravaDelete", _pravaDelete, value)
        End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
End Class

''' <summary>
''' Rights on records (issue 4): the grid's "record rights" item (uPanelGrid, barButtonItemCriteriaSetting) opens
''' GridOpravnenia for the selected records; its New opens EditOpravnenia; what is saved becomes the records'
''' PravaRead/PravaWrite/PravaDelete, which the framework's own checks (XPObjectObneDor.OnSaving, PovolenyDelete) apply.
''' </summary>
Public Class OpravneniaZaznamovTesty

    ''' <summary>Opens the grid of the records as the program opens a table's grid, selects the rows and runs
    ''' the record-rights item; odpoved answers GridOpravnenia.</summary>
    Private Shared Sub VGridOpravnenia(p As ShellProstredie, riadky As String(), odpoved As Action(Of GridOpravnenia))
        Dim chyba As Exception = Nothing
        ' Message boxes on the way are answered No/OK, their texts kept.
        DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                           p.Hlasky.Add(text)
                                                           Return If(buttons = MessageBoxButtons.OK, DialogResult.OK, DialogResult.No)
                                                       End Function
        Using KedSaOtvori(Of frmVyberZGridu)(
            Sub(f)
                Try
                    Dim panel = Prvok(Of uPanelGrid)(f, "UPanelGridVyber")
                    Dim oznacene = Enumerable.Range(0, panel.GridView.RowCount).Where(Function(i) riadky.Contains(CStr(panel.GridView.GetRowCellValue(i, "Nazov")))).ToArray()
                    panel.GridView.FocusedRowHandle = oznacene(0)
                    For Each i In oznacene
                        panel.GridView.SelectRow(i)
                    Next
                    p.ObsluzFormu(Of GridOpravnenia)(Sub() GridPanelTesty.Klik(panel, "barButtonItemCriteriaSetting"),
                        Sub(g)
                            Try
                                odpoved(g)
                            Finally
                                If Not g.IsDisposed AndAlso g.Visible Then g.Close()
                            End Try
                        End Sub)
                Catch ex As Exception
                    chyba = ex
                End Try
                If Not f.IsDisposed Then f.Close()
            End Sub)
            Try
                AplikaciaWin.ZobrazGridZaTypTabuly(p.AppWin, GetType(tZmluvaTest), EditMod.Oprava)
                Application.DoEvents()
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
        End Using
        If chyba IsNot Nothing Then Throw New Exception("record rights failed: " & String.Join(" | ", p.Hlasky), chyba)
    End Sub

    Private Shared Function Zmluva(p As ShellProstredie, nazov As String) As tZmluvaTest
        Return New UnitOfWorkSun(p.AppData).FindObject(Of tZmluvaTest)(CriteriaOperator.Parse("Nazov = ?", nazov))
    End Function

    Private Shared Sub VytvorZmluvy(p As ShellProstredie, ParamArray nazvy As String())
        p.VytvorTabulky(GetType(tZmluvaTest))
        Using uow As New UnitOfWorkSun(p.AppData)
            For Each n In nazvy
                Dim z As New tZmluvaTest(uow) With {.Nazov = n}
            Next
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>Jana, a user of a group of ordinary users; the group is saved before her (as the program saves them), so
    ''' she and the group get Ids of their own.</summary>
    Private Shared Function NovaJana(p As ShellProstredie) As tUzivatel
        Dim eva = p.VytvorSkupinuSPouzivatelom("Obchod", "Eva")
        Using uow As New UnitOfWorkSun(p.AppData)
            Dim j As New tUzivatel(uow) With {.LoginMeno = "Jana", .Skupina = uow.GetObjectByKey(Of tUzivatelBase)(eva.Skupina.Oid)}
            uow.CommitChanges()
        End Using
        Return New UnitOfWorkSun(p.AppData).FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "Jana"))
    End Function

    ''' <summary>Runs akcia with the user logged in (his rights read as a login reads them), then the first user again.</summary>
    Private Shared Sub AkoPouzivatel(p As ShellProstredie, pouzivatel As tUzivatel, akcia As Action)
        Dim admin = p.AppData.AktualnyUzivatel
        p.AppData.AktualnyUzivatel = pouzivatel
        p.AppData.NacitajOpravnenieAktualnehoUzivatela(True)
        Try
            akcia()
        Finally
            p.AppData.AktualnyUzivatel = admin
            p.AppData.NacitajOpravnenieAktualnehoUzivatela(True)
        End Try
    End Sub

    ''' <summary>
    ''' The administrator gives Jana read-only rights on one record (GridOpravnenia, New: EditOpravnenia, then Save);
    ''' logged in, Jana is refused the change (XPObjectObneDor.OnSaving) and the deletion (PovolenyDelete) of that
    ''' record, and may still change and delete the other one.
    ''' </summary>
    <Fact>
    Public Sub PravoNaZaznam_LenCitanie_PouzivatelovaZmenaOdmietnuta()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            p.AppData.NastaveniaFw.Uzivatel.ModalneEditFormy = True
            Dim jana = NovaJana(p)
            VytvorZmluvy(p, "Z1", "Z2")
            VGridOpravnenia(p, {"Z1"},
                Sub(g)
                    Dim prava = Prvok(Of uPanelGrid)(g, "UPanelOpravnenia")
                    p.ObsluzFormu(Of EditOpravnenia)(Sub() GridPanelTesty.Klik(prava, "BarButtonItemNovy"),
                        Sub(e)
                            Try
                                Dim kto = Prvok(Of DevExpress.XtraEditors.LookUpEdit)(e, "BLookUpUzivatel")
                                kto.EditValue = CType(kto.Properties.DataSource, IEnumerable).Cast(Of tUzivatelBase)().First(Function(u) u.LoginMeno = "Jana")
                                Prvok(Of DevExpress.XtraEditors.CheckEdit)(e, "BCheckEditWriteRecord").Checked = False
                                Prvok(Of DevExpress.XtraEditors.CheckEdit)(e, "BCheckEditDeleteRecord").Checked = False
                                e.BarButtonItemUlozZavri.PerformClick()
                            Finally
                                If Not e.IsDisposed AndAlso e.Visible Then e.Close()
                            End Try
                        End Sub)
                    Prvok(Of Button)(g, "BSimpleButtonUloz").PerformClick()
                End Sub)
            Dim z1 = Zmluva(p, "Z1")
            Assert.Equal(jana.Id & ";", z1.PravaRead)
            Assert.True(String.IsNullOrEmpty(z1.PravaWrite))
            Assert.Null(Zmluva(p, "Z2").PravaRead)
            ' Logged in, Jana changes and would delete both records: the framework refuses (its message) the change of Z1
            ' only, and its deletion.
            Dim odmietnute As New List(Of String)
            Dim zmazanie As New List(Of Boolean)
            AkoPouzivatel(p, jana,
                Sub()
                    Using uow As New UnitOfWorkSun(p.AppData)
                        For Each z In New XPCollection(Of tZmluvaTest)(uow).OrderBy(Function(x) x.Nazov)
                            Dim nazov = z.Nazov
                            AddHandler z.CommitOznam, Sub(o, text, stav) odmietnute.Add(nazov & ": " & text)
                            z.Nazov &= "-zmena"
                            zmazanie.Add(z.PovolenyDelete())
                        Next
                        uow.CommitChanges()
                    End Using
                End Sub)
            Assert.Equal({"Z1: Nemáte oprávnenie meniť tento"}, odmietnute)
            Assert.Equal({False, True}, zmazanie)
        End Using
    End Sub

    ''' <summary>
    ''' GridOpravnenia lists the rights already on the selected records (one row per user); saving writes them to
    ''' every selected record, so the record that had none gets Jana's read and write too.
    ''' </summary>
    <Fact>
    Public Sub PravaViacerychZaznamov_UlozeneNaVsetkyOznacene()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim jana = NovaJana(p)
            VytvorZmluvy(p, "Z1", "Z2")
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim z1 = uow.FindObject(Of tZmluvaTest)(CriteriaOperator.Parse("Nazov = ?", "Z1"))
                z1.PravaRead = jana.Id & ";"
                z1.PravaWrite = jana.Id & ";"
                uow.CommitChanges()
            End Using
            Dim riadky As New List(Of String)
            VGridOpravnenia(p, {"Z1", "Z2"},
                Sub(g)
                    Dim prava = Prvok(Of uPanelGrid)(g, "UPanelOpravnenia")
                    For i = 0 To prava.GridView.RowCount - 1
                        Dim r = CType(prava.GridView.GetRow(i), tOpravnenieZaznamBase)
                        riadky.Add($"{r.Uzivatel.LoginMeno} {r.ReadRecord} {r.WriteRecord} {r.DeleteRecord}")
                    Next
                    Prvok(Of Button)(g, "BSimpleButtonUloz").PerformClick()
                End Sub)
            Assert.Equal({"Jana True True False"}, riadky)
            Dim z2 = Zmluva(p, "Z2")
            Assert.Equal(jana.Id & ";", z2.PravaRead)
            Assert.Equal(jana.Id & ";", z2.PravaWrite)
            AkoPouzivatel(p, jana, Sub() Assert.False(Zmluva(p, "Z2").ZakazanySave))
        End Using
    End Sub

    ''' <summary>
    ''' A user without the right to set record rights (NastavitOpravneniaZaznamu, refused for a new group) sees the
    ''' records' rights in GridOpravnenia but cannot save or add them.
    ''' </summary>
    <Fact>
    Public Sub BezPravaNastavovat_GridOpravneniaLenNaCitanie()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim jana = NovaJana(p)
            VytvorZmluvy(p, "Z1")
            Dim stav As New List(Of Boolean)
            For Each kto In {p.AppData.AktualnyUzivatel, jana}
                AkoPouzivatel(p, kto,
                    Sub() VGridOpravnenia(p, {"Z1"},
                        Sub(g)
                            Dim prava = Prvok(Of uPanelGrid)(g, "UPanelOpravnenia")
                            stav.AddRange({Prvok(Of Button)(g, "BSimpleButtonUloz").Enabled, prava.BarButtonItemNovy.Enabled})
                            Prvok(Of Button)(g, "BSimpleButtonZrus").PerformClick()
                        End Sub))
            Next
            Assert.Equal({True, True, False, False}, stav.ToArray())
        End Using
    End Sub
End Class

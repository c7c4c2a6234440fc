' Generates an accounting batch of correction items over a date range. The constructor creates a
' unit of work, loads the global settings and a GenerovanieDavkyPu object, and binds two date
' editors to its DatumOd and DatumDo. The check and write buttons both call GenerujDavku. It
' validates the input, runs generation with progress reporting, commits when writing, and shows
' the result in a GridDavka dialog. The close button commits the form's unit of work before
' closing.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Pu

Public Class FormGenerovanieUctDavkyOprPol
    Inherits bXtraFormParam

    Private Uow As UnitOfWorkSelneRix
    Public gdo As GenerovanieDavkyPu

    Private dtObdo As DataTable = Nothing

    Dim compareValidationIsNotBlank As ValidationNieJePrazdny
    Private ngo As tNastaveniaPuGlobal

    Public ReadOnly Property EditObject As Object
        Get
            Return gdo
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        Inicializacia()
    End Sub

    Private Sub Inicializacia()
        If IsDesignMode Then Exit Sub

        Uow = New UnitOfWorkSelneRix(AplikaciaWin.AplikaciaData)

        ngo = Uow.GetObjectByOid(Of tNastaveniaPuGlobal)(CType(Me.AplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPu)

        gdo = New GenerovanieDavkyPu(CType(Uow.AplikaciaData, AplikaciaDataSelnerix))

        ' Binding both editors to gdo means the dates the user picks become the generation range
        ' without any copying.
        SpolFun.BindXpoTextEdit(CType(Me.BDateEditDatum1, DevExpress.XtraEditors.TextEdit), "DatumOd", Me.gdo, Nothing, True)
        SpolFun.BindXpoTextEdit(CType(Me.BDateEditDatum2, DevExpress.XtraEditors.TextEdit), "DatumDo", Me.gdo, Nothing, True)

    End Sub

    Private Sub GenerAutoPredkontacii_Load(sender As Object, e As EventArgs) Handles Me.Load
        If IsDesignMode Then Exit Sub

        Me.BLayoutControlItem1.ContentVisible = True
        Me.BLayoutControlItem4.ContentVisible = True

        ' Defaults the range to the whole current month, e.g. in a 30-day month DatumOd is day 1
        ' and DatumDo is day 30.
        Me.BDateEditDatum1.DateTime = New Date(Date.Now.Year(), Date.Now.Month(), 1)
        Me.BDateEditDatum2.DateTime = New Date(Date.Now.Year(), Date.Now.Month(), Date.DaysInMonth(Date.Now.Year(), Date.Now.Month()))

        ' The date editors stay hidden until RadioButtonDatumy is checked.
        Me.BLayoutControlItem1.ContentVisible = False
        Me.BLayoutControlItem4.ContentVisible = False

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Uow.CommitChanges()
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPredkont.Click
        GenerujDavku(True)
    End Sub

    Private Sub BSimpleButtonKontrola_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKontrola.Click
        GenerujDavku(False)
    End Sub

    Private Sub GenerujDavku(ByVal zapis As Boolean)
        ' Pushes any value still being edited into gdo, so validation and generation see the
        ' latest dates.
        Me.BindingContext(gdo).EndCurrentEdit()
        Dim porusenePravidla As Boolean = False
        If Me.dxValidationProvider1.ValidateEx Then

            ' The progress handler is attached only for this run and detached afterwards, so
            ' repeated clicks do not stack subscriptions.
            AddHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            gdo.RozsahGenerovania = eRozsahGener.RozsahDatumov
            gdo.OpravnePolozky = True
            gdo.Zapis = zapis
            gdo.GenerovanieUctovnejDavky()

            RemoveHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

            ' Only write mode commits. If the commit fails, the violated rules are listed and the
            ' flag makes the grid show its functions panel.
            If zapis Then
                If Not gdo.Commit() Then
                    SpolFun.ZobrazitZoznamPorusenychPravidiel(gdo.PorusenePravidla, "Dávka obsahuje záznamy s porušenými pravidlami")
                    porusenePravidla = True
                End If
            End If
        End If

        ' In write mode, documents returned from the journal into the batch get their items
        ' completed, and the user is warned with their list.
        If zapis And Not gdo.VrateneDoDavkyText.IsEmpty Then
            gdo.DoplnPolozkyDokladov()
            'zobrazenie informacie o vratenych dokladoch
            Info.Vystraha("Pri generovaní dávky boli zlúčené podľa druhu dokladu a čísla",
                          "účtovné doklady so zaúčtovanými dokladmi.",
                          "Do dávky boli z denníka vrátené nasledovné účtovné doklady:",
                          gdo.VrateneDoDavkyText)
        End If

        ' The grid opens in the same mode as the generation, and the generator's unit of work is
        ' released only after the dialog closes.
        Dim rezim As eRezimDennika = If(zapis, eRezimDennika.Zapis, eRezimDennika.Kontrola)
        Dim d As New GridDavka(Me.AplikaciaWin, Me.gdo.Davka, rezim, gdo.CisloDavky)
        d.FunkcieNaUPanelGrideVisibility = porusenePravidla
        d.ShowDialog()
        Me.gdo.ReleaseUow()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

    End Sub

    Private Sub RadioButtonDatumy_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonDatumy.CheckedChanged
        If Me.RadioButtonDatumy.Checked Then
            Me.BLayoutControlItem1.ContentVisible = True
            Me.BLayoutControlItem4.ContentVisible = True
        Else
            Me.BLayoutControlItem1.ContentVisible = False
            Me.BLayoutControlItem4.ContentVisible = False
        End If
    End Sub
End Class

End Namespace

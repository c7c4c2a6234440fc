''' <summary>
''' The four buttons of a detail form: previous record, next record, save and cancel. Before a button does its
''' work the form is asked through PredVykonanimClickTlacitka, which may stop it; then TlacitkoStlacene tells
''' which one was pressed.
''' </summary>
Public Class ucStyriEditTlacitka
    Inherits UserControl

    ''' <summary>Where the detail form moves after a save.</summary>
    Public Enum eSmer
        Aktualny = 0
        Predosly = 1
        Dalsi = 2
    End Enum

    Public Enum eTlacitko
        Predosly = 0
        Dalsi = 1
        Uloz = 2
        Zrus = 3
        Novy = 4
        PrikazUloz = 5
    End Enum

    Public Event PredVykonanimClickTlacitka(ByVal coStlacil As eTlacitko, ByRef VykonajTlacitko As Boolean)
    Public Event TlacitkoStlacene(ByVal coStlacil As eTlacitko)

    ''' <summary>The record is saved as a new copy (the form offers it; set by the edit forms that copy records).</summary>
    Public Property NovyKopia As Boolean

    Public WithEvents cmdPredosly As bSimpleButton
    Public WithEvents cmdDalsi As bSimpleButton
    Public WithEvents cmdUlozit As bSimpleButton
    Public WithEvents cmdZrusit As bSimpleButton

    Public Sub New()
        cmdPredosly = New bSimpleButton With {.Text = "<", .Name = "cmdPredosly", .Width = 40}
        cmdDalsi = New bSimpleButton With {.Text = ">", .Name = "cmdDalsi", .Width = 40}
        cmdUlozit = New bSimpleButton With {.Text = "Uložiť", .Name = "cmdUlozit", .Width = 80}
        cmdZrusit = New bSimpleButton With {.Text = "Zrušiť", .Name = "cmdZrusit", .Width = 80}
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.LeftToRight, .WrapContents = False}
        panel.Controls.AddRange(New Control() {cmdPredosly, cmdDalsi, cmdUlozit, cmdZrusit})
        Controls.Add(panel)
        Height = 32
    End Sub

    Private Sub Stlac(ByVal tlacitko As eTlacitko)
        Dim vykonaj As Boolean = True
        RaiseEvent PredVykonanimClickTlacitka(tlacitko, vykonaj)
        If vykonaj Then RaiseEvent TlacitkoStlacene(tlacitko)
    End Sub

    Private Sub cmdPredosly_Click(sender As Object, e As EventArgs) Handles cmdPredosly.Click
        Stlac(eTlacitko.Predosly)
    End Sub

    Private Sub cmdDalsi_Click(sender As Object, e As EventArgs) Handles cmdDalsi.Click
        Stlac(eTlacitko.Dalsi)
    End Sub

    Private Sub cmdUlozit_Click(sender As Object, e As EventArgs) Handles cmdUlozit.Click
        Stlac(eTlacitko.Uloz)
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Stlac(eTlacitko.Zrus)
    End Sub
End Class

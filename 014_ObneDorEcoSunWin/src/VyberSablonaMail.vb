Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


''' <summary>
''' Formulár pre výber šablóny e-mailu.
''' </summary>
Public Class VyberSablonaMail

    Private ReadOnly Uow As UnitOfWorkEcoSun       ' Dátová jednotka práce
    Private ReadOnly Agenda As tSablonaMail.eAgenda ' Agenda šablón
    Private ReadOnly schovajZTextovOknaSlovoEmail As Boolean ' Parameter pre schovanie slova "e-mailov"
    Public ReadOnly Property Sablona As tSablonaMail ' Vybratá šablóna e-mailu


    ''' <summary>
    ''' Konštruktor formulára (pre návrhára).
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Konštruktor formulára pre výber šablóny e-mailu.
    ''' </summary>
    ''' <param name="lAplikaciaWin">Aplikácia</param>
    ''' <param name="pParentForm">Nadradený formulár (kvôli ikone)</param>
    ''' <param name="pAgenda">Agenda šablón</param>
    ''' <param name="pUow">Dátová jednotka práce</param>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pAgenda As tSablonaMail.eAgenda, pUow As UnitOfWorkEcoSun, Optional schovajZTextovOknaSlovoEmail As Boolean = False)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Icon = pParentForm.Icon

        Uow = pUow
        Agenda = pAgenda
        Me.schovajZTextovOknaSlovoEmail = schovajZTextovOknaSlovoEmail
    End Sub

    ''' <summary>
    ''' Inicializácia dát formulára.
    ''' </summary>
    Private Sub InicializaciaData()
        Dim tabulka As String = String.Empty
        Dim typFormulara As Type = Nothing
        tSablonaMail.VratSablonaInfo(Agenda, tabulka, typFormulara)
        ' With no table for the agenda the lookup stays unbound, so OK can only show the warning.
        If tabulka.IsEmpty() Then Exit Sub

        ' Only templates of this dialog's agenda are offered, shown by Nazov.
        SpolFun.BindXpoLookup(BLookUpEditSablonaMail, "Nazov", New XPCollectionSun(Of tSablonaMail)(Uow, CriteriaOperator.Parse($"{NameOf(tSablonaMail.Agenda)} = ?", Agenda)), Nothing, New String() {NameOf(tSablonaMail.Nazov)}, Nothing, 0)
        Text = $"Výber šablóny{IIf(schovajZTextovOknaSlovoEmail, String.Empty, " e-mailov")}"

    End Sub

    ''' <summary>
    ''' Načítanie formulára.
    ''' </summary>
    Private Sub VyberSablonaMail_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The designer uses the parameterless constructor, where Uow is Nothing, so no data is
        ' loaded there.
        If Systemove.IsDesignMode Then Exit Sub
        InicializaciaData()
    End Sub

    ''' <summary>
    ''' Udalosť na kliknutie tlačidla OK.
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Sablona is only overwritten by a real selection, so an empty lookup leaves it Nothing
        ' and triggers the warning below.
        If DataSpolFun.MaHodnotu(BLookUpEditSablonaMail.EditValue) Then
            _Sablona = BLookUpEditSablonaMail.EditValue
        End If
        If Sablona Is Nothing Then
            Info.Vystraha($"Nie je zadaná šablóna{IIf(schovajZTextovOknaSlovoEmail, String.Empty, " e-mailov")}!")
            ' The dialog stays open after the warning so the user can still pick a template.
            Exit Sub
        End If
        DialogResult = DialogResult.OK
        Close()

    End Sub

    ''' <summary>
    ''' Udalosť na kliknutie tlačidla Zrušiť.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' The designer gives this button DialogResult Cancel, so the caller gets Cancel and
        ' Sablona stays Nothing.
        Close()
    End Sub

End Class

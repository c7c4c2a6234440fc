Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Dialog that copies the shop fields of one category into its controls and writes them back only
''' on OK. Nothing here commits; the changes stay in EditObject's unit of work.
''' </summary>
Public Class EditStromKarty
    Inherits bXtraForm

#Region "Atributy"
    Private ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun                    'Aplikacna praca s databazou
    Private EditObject As ObneDor.EcoSun.Data.tKategorieStrom                             'objekt kategorie ktory je predmetom spracovania
#End Region

#Region "Konstruktory a vnutorne funkcie formulara"
    Sub New()
        ' Toto volanie je vyžadované programom Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Konstruktor formulara
    ''' </summary>
    ''' <param name="lAplikaciaWin">Aplikacia win</param>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As System.Windows.Forms.Form, ByVal pEditObject As ObneDor.EcoSun.Data.tKategorieStrom)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované programom Windows Form Designer.
        InitializeComponent()
        ' pParentForm must not be Nothing.
        Me.Icon = pParentForm.Icon
        ' Throws if AplikaciaData is not an AplikaciaDataEcosun.
        ADE = CType(lAplikaciaWin.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        EditObject = pEditObject
    End Sub

    ''' <summary>
    ''' An empty code is always accepted, so many categories may have none. With InTransaction the
    ''' search also covers changes not yet committed in the same unit of work. The Oid condition
    ''' stops the edited category from matching its own stored code.
    ''' </summary>
    Private Function Validator() As Boolean
        Dim lKod As String = If(BTextEditKod.EditValue?.ToString(), String.Empty)
        ' Vynechaj kontrolu, ak je hodnota Kod prazdna
        If lKod.IsEmpty() Then Return True
        ' Skontroluj, ci existuje kategoria, ktora ma zhodna hodnotu Kod, ale nemala by to byt prave EditObject
        Dim lExist = EditObject.Uow.FindObject(Of ObneDor.EcoSun.Data.tKategorieStrom)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"({NameOf(ObneDor.EcoSun.Data.tKategorieStrom.Kod)} = ?) And ({NameOf(ObneDor.EcoSun.Data.tKategorieStrom.Oid)} <> ?)", lKod, EditObject.Oid))
        If Not IsNothing(lExist) Then
            Info.Vystraha("Zadaný kód už existuje!", $"Kategória: {lExist.Nazov}.")
            ' The dialog stays open and focus returns to the code so it can be corrected.
            BTextEditKod.Select()
            Return False
        End If
        Return True
    End Function

#End Region

#Region "Udalosti formulara"

    ''' <summary>
    ''' Inicializacia formularu
    ''' </summary>
    Private Sub EditStromKarty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Nasledujuci kod sa vykona pri nacitani formulara
        If Systemove.IsDesignMode Then Exit Sub 'ak sa formular vykreslocuje v designeri tak sa dalej nepokracuje

        'nastav defaultnu cestu
        Me.BButtonEditObrazok1.DefaultCesta = ADE.NastaveniaFw.Global.CestaPreObrazky
        Me.BButtonEditObrazok2.DefaultCesta = ADE.NastaveniaFw.Global.CestaPreObrazky
        Me.BButtonEditObrazok3.DefaultCesta = ADE.NastaveniaFw.Global.CestaPreObrazky
        Me.BButtonEditObrazok4.DefaultCesta = ADE.NastaveniaFw.Global.CestaPreObrazky
        Me.BButtonEditObrazok5.DefaultCesta = ADE.NastaveniaFw.Global.CestaPreObrazky

        'Vykresli data do formulara
        Me.BTextEditKod.EditValue = EditObject.Kod
        Me.BCheckEditTyp.Checked = EditObject.TypZobrazenia
        Me.BButtonEditObrazok1.EditValue = EditObject.Obrazok1
        Me.BButtonEditObrazok2.EditValue = EditObject.Obrazok2
        Me.BButtonEditObrazok3.EditValue = EditObject.Obrazok3
        Me.BButtonEditObrazok4.EditValue = EditObject.Obrazok4
        Me.BButtonEditObrazok5.EditValue = EditObject.Obrazok5
        Me.BMemoEditPopis.EditValue = EditObject.Poznamka

    End Sub

#End Region

#Region "Udalosti prvkov"

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        'Kontrola dát
        If Not Validator() Then Exit Sub
        'Vyčítaj sa do objektu
        EditObject.Kod = Me.BTextEditKod.EditValue?.ToString()
        EditObject.TypZobrazenia = Me.BCheckEditTyp.Checked
        EditObject.Obrazok1 = If(Me.BButtonEditObrazok1.EditValue?.ToString(), String.Empty)
        EditObject.Obrazok2 = If(Me.BButtonEditObrazok2.EditValue?.ToString(), String.Empty)
        EditObject.Obrazok3 = If(Me.BButtonEditObrazok3.EditValue?.ToString(), String.Empty)
        EditObject.Obrazok4 = If(Me.BButtonEditObrazok4.EditValue?.ToString(), String.Empty)
        EditObject.Obrazok5 = If(Me.BButtonEditObrazok5.EditValue?.ToString(), String.Empty)
        EditObject.Poznamka = If(Me.BMemoEditPopis.EditValue?.ToString(), String.Empty)
        ' The OK button has no DialogResult of its own, so the caller sees OK only after
        ' validation passes.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves EditObject unchanged, since values are copied into it only on OK.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

#End Region

End Class

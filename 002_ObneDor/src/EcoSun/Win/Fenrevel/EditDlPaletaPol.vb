' Edits one pallet line in a detail dialog, letting the user pick a goods item of the pallet's
' document and enter a quantity. The constructor with parameters links a new record to its parent
' pallet, fills the item lookup and binds the editors. AktualizujZostatok computes how much can
' still be assigned and stores it in MoznoPriradit. The quantity editor's "Max" button then copies
' that value into the quantity.
Option Compare Text

Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class EditDlPaletaPol
    Inherits Fw.Win._frmEditDetail

    Private ReadOnly Property Obsah As EcoSun.Data.tDlPaletaPol
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Written only by AktualizujZostatok and read by the "Max" button handler; 0 when no item is
    ''' selected.
    ''' </summary>
    Private MoznoPriradit As Decimal

    Public Sub New()
        MyBase.New() ' Designer support...
        InitializeComponent()
    End Sub

    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.ValidujLenKonkretnyZaznam = True

        If EditMod = Fw.Win.EditMod.Insert Then
            ' Must run before the item list is built, because that list is read through
            ' Obsah.Paleta.Doklad.
            Obsah.Paleta = ParentObject
        End If

        '---- Položky dokladu
        Dim POlozky As New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tPolFS), False)
        ' Only items that PaletySsccSluzba.JeTovar accepts are offered in the lookup.
        For Each Polozka In CType(Obsah.Paleta.Doklad, EcoSun.Data.tDokladFS).Polozky.Cast(Of Data.tPolFS).Where(Function(p) Data.PaletySsccSluzba.JeTovar(p))
            POlozky.Add(Polozka)
        Next

        '---- Bind
        BindXpoLookup(BLookUpEditPolozka, "Nazov", POlozky, "PolozkaDokladu!", "PoradieRiadku", "Cislo", "Nazov", "Vydaj_mj")
        BindXpoTextEdit(BCalcEditMnozstvo, "Mnozstvo")
        ' Runs after binding so that an existing record shows its remainder as soon as the form
        ' opens.
        AktualizujZostatok()

        '---- Panely
        InitPanels()
    End Sub

    Private Sub Polozka_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditPolozka.EditValueChanged
        AktualizujZostatok()
    End Sub

    Private Sub Mnozstvo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BCalcEditMnozstvo.ButtonClick
        If (e.Button.Tag <> "Max" OrElse EditObject Is Nothing OrElse EditMod = Fw.Win.EditMod.Query OrElse Not BCalcEditMnozstvo.Enabled) OrElse BCalcEditMnozstvo.Properties.ReadOnly Then Exit Sub

        ' Recomputed here so the value matches the item selected now, not when it was last
        ' refreshed.
        AktualizujZostatok()
        If MoznoPriradit <= 0 Then Exit Sub
        BCalcEditMnozstvo.EditValue = MoznoPriradit
        ' Pushes the value into the bound object at once instead of waiting for the editor to lose
        ' focus.
        BCalcEditMnozstvo.DataBindings("EditValue")?.WriteValue()

        BCalcEditMnozstvo.Focus()
    End Sub

    Private Sub AktualizujZostatok()
        If EditObject Is Nothing Then Exit Sub

        Dim Pol As Data.tPolFS = TryCast(BLookUpEditPolozka.EditValue, Data.tPolFS)

        Me.MoznoPriradit = 0
        If Pol Is Nothing Then
            BTextEditZostatok.Text = String.Empty
            BTextEditZostatok.ToolTip = String.Empty
            BTextEditZostatokDokladu.Text = String.Empty
        Else
            Dim ZostavaPriradit As Decimal = Data.PaletySsccSluzba.ZostavaPriradit(Pol, Obsah)
            Dim VolnaKapacita As Decimal? = Data.PaletySsccSluzba.VolnaKapacitaPalety(Obsah.Paleta, Pol, Obsah)

            Dim MJ As String = Pol.SkladKarta.Katalog.MJ.Kod

            ' The smaller of the two limits wins: 10 left on the document and 4 free on the pallet
            ' gives 4. With no known capacity it gives 10.
            Me.MoznoPriradit = If(VolnaKapacita Is Nothing, ZostavaPriradit, Math.Min(ZostavaPriradit, VolnaKapacita.Value))
            BTextEditZostatok.Text = $"{Me.MoznoPriradit:n3} {MJ}"
            BTextEditZostatokDokladu.Text = $"{ZostavaPriradit:n3} {MJ}"

            BTextEditZostatok.ToolTip = $"Z dokladu zostáva priradiť {ZostavaPriradit:n3} {MJ}. " & If(Not VolnaKapacita Is Nothing, $"Voľné miesto na tejto palete: {VolnaKapacita.Value:n3} {MJ}.", "Kapacita palety nie je jednoznačne určená.")
        End If

        ' The editor's second button is enabled only for a positive remainder, outside query mode
        ' and when the editor is not read-only.
        BCalcEditMnozstvo.Properties.Buttons(1).Enabled = (Me.MoznoPriradit > 0 AndAlso EditMod <> Fw.Win.EditMod.Query) AndAlso Not BCalcEditMnozstvo.Properties.ReadOnly
    End Sub
End Class
End Namespace

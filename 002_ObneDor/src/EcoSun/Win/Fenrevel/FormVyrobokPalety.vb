' Lets the user add a quantity of one product to one pallet of a pallet proposal. Inicializacia
' must run first: it binds the product lookup to the proposal's product balances and picks a
' starting product. Picking a product reloads that product's sources for this pallet. Picking a
' source sets the quantity. Each change reruns validation, which enables or disables the add
' button.
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Namespace EcoSun.Win.Fenrevel
Public Class FormVyrobokPalety
    Inherits Fw.Win.bXtraForm

    Private Navrh As Data.PaletySsccNavrh
    Private PoradiePalety As Integer
    Private Vyrobky As List(Of Data.PaletySsccNavrh.Bilancia)
    Private Zdroje As New List(Of Data.PaletySsccNavrh.ZdrojVyrobku)
    ''' <summary>
    ''' While set, the source and quantity handlers exit early, so the source-list rebuild does not
    ''' trigger their work midway.
    ''' </summary>
    Private Obnovujem As Boolean

    Public Sub New()
        MyBase.New()
        ' Toto volanie je potrebné pre Windows Form Designer.
        Me.InitializeComponent()
        ' Pridajte alsí inicializaný kód po volaní InitializeComponent().
    End Sub

    Public Sub New(ByVal aplikaciaWin As AplikaciaWin)
        MyBase.New(aplikaciaWin)

        ' Toto volanie je potrebné pre Windows Form Designer.
        Me.InitializeComponent()
        ' Pridajte alsí inicializaný kód po volaní InitializeComponent().
    End Sub

    Public Sub Inicializacia(ByVal navrhPaliet As Data.PaletySsccNavrh, ByVal poradie As Integer, Optional ByVal predvoleny As Data.PaletySsccNavrh.Bilancia = Nothing)
        Navrh = navrhPaliet
        PoradiePalety = poradie
        Me.Text = String.Format("Pridať výrobok na paletu {0}", poradie)
        Vyrobky = Navrh.BilanciaVyrobkov

        Me.BLookUpEditVyrobok.Properties.DataSource = Vyrobky
        ' The product is chosen in this order: the preselected product if its Zostava is above
        ' zero, then the first product with Zostava above zero, then the preselected product, then
        ' the first product. For example, if the preselected product has Zostava 0 and another has
        ' 5, the other one wins. Setting EditValue then loads its sources.
        Dim vybrany = Vyrobky.FirstOrDefault(Function(b As Data.PaletySsccNavrh.Bilancia) b.Id = (If(predvoleny Is Nothing, Guid.Empty, predvoleny.Id)) AndAlso b.Zostava > 0)
        If vybrany Is Nothing Then vybrany = Vyrobky.FirstOrDefault(Function(v) v.Zostava > 0)
        If vybrany Is Nothing Then vybrany = Vyrobky.FirstOrDefault(Function(b As Data.PaletySsccNavrh.Bilancia) b.Id = (If(predvoleny Is Nothing, Guid.Empty, predvoleny.Id)))
        If vybrany Is Nothing Then vybrany = Vyrobky.FirstOrDefault
        If vybrany IsNot Nothing Then Me.BLookUpEditVyrobok.EditValue = vybrany.Id
    End Sub

    Private Function VybranyVyrobok() As Data.PaletySsccNavrh.Bilancia
        ' EditValue is an Object, so Object.Equals compares it with the Id. Before Inicializacia,
        ' Vyrobky is Nothing and this returns Nothing.
        Return Vyrobky?.FirstOrDefault(Function(v) Object.Equals(v.Id, Me.BLookUpEditVyrobok.EditValue))
    End Function

    Private Function VybranyZdroj() As Data.PaletySsccNavrh.ZdrojVyrobku
        Return Zdroje.FirstOrDefault(Function(z) Object.Equals(z.Id, Me.BLookUpEditZdroj.EditValue))
    End Function

    Private Sub Vyrobok_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditVyrobok.EditValueChanged
        ' Ignores events raised before Inicializacia has set Navrh.
        If Navrh Is Nothing OrElse Obnovujem Then Exit Sub
        Me.Obnovujem = True
        Try
            Zdroje = Navrh.ZdrojeVyrobku(VybranyVyrobok, PoradiePalety)
            ' Clearing the value before swapping DataSource drops any Id left over from the
            ' previous product's list.
            Me.BLookUpEditZdroj.EditValue = Nothing
            Me.BLookUpEditZdroj.Properties.DataSource = Zdroje
            If Zdroje.Count > 0 Then Me.BLookUpEditZdroj.EditValue = Zdroje(0).Id
        Finally
            Me.Obnovujem = False
        End Try
        ' Runs after the flag is reset, so the quantity is set once per product change.
        NastavMnozstvo()
    End Sub

    Private Sub Zdroj_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditZdroj.EditValueChanged
        If Obnovujem Then Exit Sub
        NastavMnozstvo()
    End Sub

    Private Sub NastavMnozstvo()
        If Navrh Is Nothing Then Exit Sub
        Dim bil = VybranyVyrobok()
        Dim zdrj = VybranyZdroj()
        Dim volne = Navrh.VolnaKapacitaVyrobku(bil, PoradiePalety)
        ' The quantity is the source amount, capped by the pallet's free capacity when that is
        ' known. A source of 12 with 8 free gives 8. With unknown capacity it stays 12. With no
        ' source it is 0.
        Dim maxMnozstvo = If(zdrj?.Mnozstvo, 0D)
        Me.BSpinEditMnozstvo.EditValue = If(volne.HasValue, Math.Min(maxMnozstvo, volne.Value), maxMnozstvo)
        Me.BMemoEditInfo.Text = String.Format("Dostupné zo zdroja: {0:n3} {1}   |   Voľné na palete: {2}",
                                              maxMnozstvo, bil?.MJ,
                                              If(volne.HasValue, volne.Value.ToString("n3") & " " & bil?.MJ, "kapacita neurčená"))
        AktualizujValidaciu()
    End Sub

    Private Sub Mnozstvo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSpinEditMnozstvo.EditValueChanged
        If Obnovujem Then Exit Sub
        AktualizujValidaciu()
    End Sub

    Private Sub AktualizujValidaciu()
        If Navrh Is Nothing Then Exit Sub
        Dim chyba = Navrh.ChybaPridania(VybranyVyrobok, VybranyZdroj, PoradiePalety, Me.BSpinEditMnozstvo.Value)
        ' These two checks override the proposal's own error. GetValueOrDefault(-1) treats unknown
        ' capacity as not full.
        If VybranyZdroj Is Nothing Then
            chyba = "Nie sú dostupné nerozdelené kusy ani obsah inej navrhovanej palety."
        ElseIf Navrh.VolnaKapacitaVyrobku(VybranyVyrobok, PoradiePalety).GetValueOrDefault(-1) = 0 Then
            chyba = "Paleta je plná. Najprv znížte množstvo alebo presuňte časť jej obsahu na inú paletu."
        End If
        Me.BMemoEditChyba.Text = If(chyba, "")
        Me.BSimpleButtonPridat.Enabled = chyba Is Nothing
    End Sub

    Private Sub BSimpleButtonPridat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonPridat.Click
        Try
            ' On a commit validation error the dialog stays open and shows the message. Other
            ' exceptions propagate.
            Navrh.PridajVyrobok(VybranyVyrobok, VybranyZdroj, PoradiePalety, Me.BSpinEditMnozstvo.Value)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Fw.Data.ExceptionValidaciaCommit
            Me.BMemoEditChyba.Text = ex.Message
        End Try
    End Sub

End Class
End Namespace

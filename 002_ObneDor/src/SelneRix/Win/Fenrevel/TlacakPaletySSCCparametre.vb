' Provides print parameters for pallet SSCC labels. The constructor takes the document from the
' focused pallet, or else from the panel's parent document, and loads addresses belonging to that
' document's organization into a lookup. NastavParametre then fills the report: two parameters are
' left blank, the logistics text falls back to a default, and the handover text is built from the
' chosen address. PoShowGroup puts the same logistics default into the edit box.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class TlacakPaletySSCCparametre

    Inherits TlacakBase

    ''' <summary>
    ''' Owned by components while loaded; replaced on each NacitajAdresy call and left Nothing when
    ''' the document has no organization.
    ''' </summary>
    Dim adresy As XPCollectionSun

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(parametre As TlacakParametreSelneRix, polozka As TlacakForm.TlacakTreeItem, aplikacia As AplikaciaWinSelneRix)
        MyBase.New(parametre, polozka, aplikacia)
        InitializeComponent()

        TypParametrov = eGroupNastavenieTlace.Vlastne

        ' Načítame adresy podľa odberateľa na doklade.
        Dim doklad = If(TryCast(parametre?.Panel?.FocusedObject, tDlPaleta)?.Doklad, TryCast(parametre?.Panel?.ParentObject, tDokladVE))

        NacitajAdresy(doklad)
    End Sub

    Public Sub NacitajAdresy(doklad As tDokladVE)
        BLookUpEditAdresa.EditValue = Nothing
        BLookUpEditAdresa.Properties.DataSource = Nothing

        ' Removing it from components first keeps the container from disposing it a second time.
        If adresy IsNot Nothing Then
            components.Remove(adresy)
            adresy.Dispose()
            adresy = Nothing
        End If

        BLookUpEditAdresa.Enabled = DirectCast(doklad, tDokladFenrevelShop)?.Organizacia IsNot Nothing
        If DirectCast(doklad, tDokladFenrevelShop)?.Organizacia Is Nothing Then Exit Sub
        ' The organization is passed twice to fill both placeholders, so addresses owned directly
        ' or through a branch both match.
        Dim filter As CriteriaOperator = CriteriaOperator.Parse(
            "Organizacia = ? Or Prevadzka.Organizacia = ?",
            DirectCast(doklad, tDokladFenrevelShop).Organizacia,
            DirectCast(doklad, tDokladFenrevelShop).Organizacia)

        adresy = New XPCollectionSun(DirectCast(doklad, XpoSelneRix).Uow, GetType(tAdresa), filter)
        adresy.DisplayableProperties = "Oid;OsobaAleboAdresa;Prevadzka.Nazov;Popis;Ulica;PSC;Mesto"
        components.Add(adresy)
        BLookUpEditAdresa.Properties.DataSource = adresy
    End Sub

    Private Function OdovzdaniePreTlac() As String

        Dim text As String = String.Empty
        Dim vybranaAdresa As Guid
        ' Returns an empty string when nothing is loaded or the edit value is not a Guid, for
        ' example after the Delete button cleared it.
        If adresy Is Nothing OrElse Not Guid.TryParse(Convert.ToString(BLookUpEditAdresa.EditValue), vybranaAdresa) Then Return text

        Dim adresa = adresy.Cast(Of tAdresa).FirstOrDefault(Function(a) a.Oid = vybranaAdresa AndAlso Not a.IsDeleted)
        If adresa Is Nothing Then Return text

        Dim separator = ", "

        ' Example: organization "A", branch organization "A", branch "B", address "X" gives "A, B,
        ' X".
        Dim collection As String() = {adresa.Organizacia?.Nazov, adresa.Prevadzka?.Organizacia?.Nazov, adresa.Prevadzka?.Nazov, adresa.CelaAdresa}

        text = String.Join(separator, (From x In collection Where Not String.IsNullOrWhiteSpace(x) Distinct)) ' Odstránim duplicitné a prázdne položky.

        Return text
    End Function

    Private Sub Adresa_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BLookUpEditAdresa.ButtonClick
        If e.Button.Kind = ButtonPredefines.Delete Then BLookUpEditAdresa.EditValue = Nothing
    End Sub

    Public Sub NastavParametre(report As rptData)
        report.SetReportParameter(String.Empty, "SsccSkladRdc")
        report.SetReportParameter(String.Empty, "SsccCountry")
        ' A blank box prints the default text.
        report.SetReportParameter(If(String.IsNullOrWhiteSpace(BTextEditLogistika.Text), "Suchá logistika", BTextEditLogistika.Text.Trim), "SsccLogistika")
        report.SetReportParameter(OdovzdaniePreTlac, "SsccOdovzdanie")
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If String.IsNullOrWhiteSpace(BTextEditLogistika.Text) Then
            BTextEditLogistika.EditValue = "Suchá logistika"
        End If
    End Sub

    Public Overrides Sub ZmenTlacitka()
        MyBase.SchovajTlacitko(True)
    End Sub
End Class
End Namespace

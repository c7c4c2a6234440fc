' Builds a sales document from the sold items of the record being edited (EditRP), stamps those
' items with the resulting document number, and checks whether that stamping already happened. It
' also drives the form's status labels and tab pages: tabs other than the parameters tab open only
' once the register object rp reports initialization. Showing a tab refreshes that tab's content
' and then blanks every status label. Option Compare Text makes string comparisons here, such as
' the DKP "-" test, ignore case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditRegPokladnica
    Inherits _frmEditDetail

    ''' <summary>
    ''' Creates the document in EditUnitOfWork, dated now, with one tPolFS line per sold item, and
    ''' does not save it.
    ''' </summary>
    Private Function VytvorDoklad() As tDokladVE
        Dim lDokad As New tDokladVE(EditUnitOfWork) With {.Typ = EditRP.TypDokladu, .Datum = Date.Now, .DatumV = Date.Now}
        ' A DKP of "-" or empty falls back to the trimmed PoradoveCisloRP as the organization key.
        If EditRP.DKP = "-" OrElse String.IsNullOrEmpty(EditRP.DKP) Then
            lDokad.Organizacia = GetOrganizacia(EditRP.PoradoveCisloRP.Trim())
        Else
            lDokad.Organizacia = GetOrganizacia(EditRP.DKP)
        End If
        ' The document object already exists in EditUnitOfWork when this throws, but no lines have
        ' been added to it yet.
        If lDokad.Organizacia Is Nothing Then
            Throw New Exception("Nenájdená organizácia pre vytvorenie dokladu z RP. Skontrolujte Poradové číslo RP a DKP.")
        End If
        lDokad.Popis = String.Format("Predaj z registračnej pokladne '{0}'", EditRP.Typ)
        lDokad.DL = True
        lDokad.FA = True

        'Naplnenie danového rozpisu
        Dim lKarty As List(Of sPluKarta)

        ' Matches cards in the record's warehouse to its items by PLU number, keeping only PLU
        ' above 0 and a non-zero sold quantity. For example, items PLU 5 with quantity 2 and PLU 7
        ' with quantity 0 yield one line, for PLU 5. Items with no matching card are dropped.
        lKarty = (From k In New XPQuery(Of tKarta)(EditUnitOfWork)
                  Join e In New XPQuery(Of tRpPolozka)(EditUnitOfWork) On k.CisloPLU Equals e.PLU
                  Where k.Sklad.Oid = EditRP.Sklad.Oid AndAlso k.CisloPLU > 0 AndAlso e.PredaneMnozstvo <> 0 AndAlso e.RP.Oid = EditRP.Oid
                  Select New sPluKarta With {.Karta = k, .Vydaj = e.PredaneMnozstvo, .Cena = e.JednotkovaCena, .Nazov = e.Nazov, .DphSadzba = e.DphHladina}).ToList()

        For Each k In lKarty
            Dim lPolozka As New tPolFS(EditUnitOfWork) With {.DokladFS = lDokad}
            lPolozka.SkladKarta = k.Karta
            lPolozka.Nazov = k.Nazov
            lPolozka.Vydaj_mj = k.Vydaj
            lPolozka.CenaDph = k.Cena
            lPolozka.DphSadzba = k.DphSadzba
            ' The sold quantity fills both Vydaj_mj and Vydaj.
            lPolozka.Vydaj = k.Vydaj

            ' Works from the VAT-inclusive price, as a retail price, using the global sales-price
            ' rounding setting.
            PrepoctyOasis.VypocitajCenyZhora(lPolozka.CenaBezDph, lPolozka.CenaDph, lPolozka.DphSadzba, eCharakterCeny.Maloobchodná, AplikaciaData.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, False)
        Next

        Return lDokad

    End Function

    ''' <summary>
    ''' Renames the found organization in EditUnitOfWork, so the new name goes out with any later
    ''' save of that unit.
    ''' </summary>
    Public Function GetOrganizacia(lDKP As String) As tOrganizacia

        Dim org As tOrganizacia = ObneDor.EcoSun.Data.DataSpolfunEcoSun.VratOrganizaciuPodlaDKP(EditUnitOfWork, lDKP)
        If org IsNot Nothing Then
            org.Nazov = String.Format("Registračná pokladnica - {0}", lDKP)
        End If
        Return org

    End Function

    Private Sub SetDokladPrePolozky(lCisloDokladu As Long)

        ' Takes every item of the record, including zero-quantity ones that produced no document
        ' line.
        Dim lPolozky = (From e In New XPQuery(Of tRpPolozka)(EditUnitOfWork) Where e.RP.Oid = EditRP.Oid Select e).ToList()

        For Each item In lPolozky
            item.CisloDokladu = lCisloDokladu
        Next
        EditUnitOfWork.Save(lPolozky)

    End Sub

    ''' <summary>
    ''' Inspects only the first item found and relies on SetDokladPrePolozky having given all items
    ''' the same number. With no items it returns False.
    ''' </summary>
    Private Function DokladGenerovany() As Boolean

        Dim polozka = (From p In New XPQuery(Of tRpPolozka)(EditUnitOfWork) Where p.RP.Oid = EditRP.Oid Select p).FirstOrDefault()

        Return (polozka IsNot Nothing AndAlso polozka.CisloDokladu <> 0)

    End Function

    Private Sub SetLabelInfo(lLabelInfo As bLabelControl, lMessage As String, lColor As Color)
        lLabelInfo.Text = lMessage
        lLabelInfo.ForeColor = lColor
    End Sub

    ''' <summary>
    ''' Only AllRight shows blue; every other state is red.
    ''' </summary>
    Private Sub SetLabelInfo(lLabelInfo As bLabelControl, lState As eCommunicationState)
        SetLabelInfo(lLabelInfo, EnumHelper.GetDescription(lState), IIf(lState = eCommunicationState.AllRight, Color.Blue, Color.Red))
    End Sub

    Private Sub SetLabelInfo(lLabelInfo As bLabelControl)
        SetLabelInfo(lLabelInfo, String.Empty, Color.Black)
    End Sub

    ''' <summary>
    ''' The overloads without a label argument write to BLabelInfo.
    ''' </summary>
    Private Sub SetLabelInfo(lMessage As String, lColor As Color)
        BLabelInfo.Text = lMessage
        BLabelInfo.ForeColor = lColor
    End Sub

    Private Sub SetLabelInfo(lState As eCommunicationState)
        ' Unlike the per-label overload, DkpNotExist also counts as a non-error here.
        SetLabelInfo(EnumHelper.GetDescription(lState), IIf(lState = eCommunicationState.AllRight OrElse lState = eCommunicationState.DkpNotExist, Color.Blue, Color.Red))
    End Sub

    Private Sub SetLabelInfo()
        SetLabelInfo(String.Empty, Color.Black)
    End Sub

    Private Sub LayoutControlGroup_Shown(sender As Object, e As EventArgs) Handles LayoutControlGroupTabTXTLogos.Shown, layoutControlGroupParams.Shown, LayoutControlGroupGFXLogos.Shown, LayoutControlGroupTS.Shown
        If (sender Is LayoutControlGroupTabTXTLogos) Then
            SetTXTLogosTab()
        ElseIf (sender Is LayoutControlGroupGFXLogos) Then
            SetGFXLogosTab()
        ElseIf sender Is layoutControlGroupKarty Then
            UPanelGridRpKarta1.ObnovData(EditRP)
            ' Restricts the grid to cards with a positive PLU in the record's warehouse.
            CType(UPanelGridRpKarta1.DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.Parse(String.Format("{0} > ? And {1} = ?", NameOf(tKarta.CisloPLU), NameOf(tKarta.Sklad)), 0, EditRP.Sklad)
            NastavLog(UPanelGridRpKarta1.GridView.RowCount)
        End If

        ' Every shown tab clears the main label and the four logo labels to empty black text.
        SetLabelInfo()
        SetLabelInfo(BLabelInfoHorneLogo)
        SetLabelInfo(BLabelInfoDolneLogo)
        SetLabelInfo(BLabelInfoHGL)
        SetLabelInfo(BLabelInfoDGL)
    End Sub

    ''' <summary>
    ''' Keeps the parameters tab usable so the register can still be initialized.
    ''' </summary>
    Private Sub Initialized_Changed(isInitialized As Boolean) Handles Me.OnInitializeChanged
        For Each lGroup As DevExpress.XtraLayout.LayoutControlGroup In Me.tabbedControlGroup1.TabPages
            If lGroup IsNot layoutControlGroupParams Then lGroup.PageEnabled = isInitialized
        Next

        If Not isInitialized Then
            SetLabelInfo("Pokladňa nie je inicializovaná, stlačte tlačidlo 'Inicializovať RP'", Color.Red)
        Else
            SetLabelInfo()
        End If

        ' Passes the flag on to rp after the UI has been updated.
        rp.Initialized = isInitialized
    End Sub

    Private Sub BSimpleButtonTest_Click(sender As Object, e As EventArgs)

        Dim lList = New List(Of ItemInfo)
        rp.GetRPMerneJednotky(EditRP, lList)

        Dim lTaxList = New List(Of ItemInfo)
        rp.GetRPDanoveHladiny(EditRP, lTaxList)

    End Sub

End Class
End Namespace

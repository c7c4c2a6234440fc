' A panel of catalog-card description fields that binds its editors to the binding sources and
' objects of the EditKatalogKarta passed to Inicializuj. Inicializuj stores that editor first,
' because every later binding reads its sources from it. It then binds the text fields and the
' lookups and hands the four second-name fields to the shared routine. It shows the card note only
' when a card binding source exists and ends by calling the empty InitPanels hook. Disposal drops
' the stored editor reference.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKatalogPopisy
    Inherits bXtraUserControl

    ''' <summary>
    ''' Set only by Inicializuj and cleared in the Disposed handler, so the panel shows no bound
    ''' data until Inicializuj has run.
    ''' </summary>
    Private oEditKatalog As EditKatalogKarta

    Public Sub Inicializuj(ByVal lEditKatalog As EditKatalogKarta)
        oEditKatalog = lEditKatalog

        SpolFun.BindXpoTextEdit(BButtonEditMultiLineVahaPopis, "Popis", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(BButtonEditMultiLineVahaZlozenie, "Zlozenie", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        ' The country-of-origin lookup is filled from a tStat view, shows its Stat column, and
        ' binds through the EditValueObject property named in the last argument.
        SpolFun.BindXpoLookupView(BLookUpEditXnoKrajinaPovodu, "Stat", oEditKatalog.GetView(Of tStat)(), "KrajinaPovodu!", New String() {"Stat"}, oEditKatalog.BindingKatalog, , , "EditValueObject")
        SpolFun.BindXpoTextEdit(BTextEditSkladovanieTeplota, "SkladovanieTeplota", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        SpolFun.BindXpoTextEdit(BTextEditDopln_No1, "Dopln_No1", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        ' The manufacturer search lookup queries tOrganizacia through a QueryHelper with a
        ' New(Oid) projection, and the application data supplies its grid columns.
        SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditLinqVyrobca, "Nazov", New QueryHelper(oEditKatalog.GetQuery(Of tOrganizacia)(), Nothing, "New(Oid)", "", ""), "Vyrobca!", SpolFunES.GetStlpceOrganizacia(oEditKatalog.AplikaciaData), oEditKatalog.BindingKatalog, , 750)

        ' Only catalog records whose Skupinova is True can be chosen as the group card: the
        ' parameterized criterion Skupinova=? gets True as its value. The view is read in the same
        ' session as the edited catalog object.
        Dim viewSkupiny = DataSpolFun.GetView(Of tKatalog)(oEditKatalog.ObjektKatalog.Session, CriteriaOperator.Parse($"{NameOf(tKatalog.Skupinova)}=?", True))
        ' The lookup binds by Guid to SkupinovaOid and shows Nazov and Cislo for each group card.
        SpolFun.BindXpoLookupViewGuid(BLookUpEditXpcSkupinovaKarta, "Nazov", viewSkupiny, "SkupinovaOid", {"Nazov", "Cislo"}, oEditKatalog.BindingKatalog, )

        ' Each of the four language names is bound to the catalog binding source in the same way
        ' as the description fields.
        SpolFun.BindXpoTextEdit(BTextEditJazykNazov1, "JazykNazov1", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(BTextEditJazykNazov2, "JazykNazov2", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(BTextEditJazykNazov3, "JazykNazov3", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        SpolFun.BindXpoTextEdit(BTextEditJazykNazov4, "JazykNazov4", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)

        Dim obrazovkaEllarel As Boolean
        ' The second-name fields are shown and bound only when the Ellarel flag is off; this local
        ' holds the inverted flag.
        obrazovkaEllarel = Not oEditKatalog.ADE.SpolocneAppDataEcoSun.Ellarel
        InicializaciaBindujNazov2PreJazyky1az4(obrazovkaEllarel, oEditKatalog, BTextEditJazyk1Nazov2, BTextEditJazyk2Nazov2, BTextEditJazyk3Nazov2, BTextEditJazyk4Nazov2, BLCItemJazyk1Nazov2, BLCItemJazyk2Nazov2, BLCItemJazyk3Nazov2, BLCItemJazyk4Nazov2)

        ' With no card binding source, the note item's content is hidden and its editor is left
        ' unbound, so no binding is made against a missing source.
        If oEditKatalog.BindingKarta Is Nothing Then
            BLayoutControlItemPoznamkaKarta.ContentVisible = False
        Else
            BLayoutControlItemPoznamkaKarta.ContentVisible = True
            SpolFun.BindXpoTextEdit(BButtonEditMultiLinePoznamkaKarta, "PoznamkaKarta", oEditKatalog.BindingKarta, oEditKatalog.ObjektKarta)
        End If

        InitPanels()
    End Sub

    ''' <summary>
    ''' Has an empty body; Inicializuj calls it as its last step.
    ''' </summary>
    Public Sub InitPanels()
    End Sub

    ''' <summary>
    ''' Because it is Shared, the routine keeps no panel state and works only on the editor and the
    ''' eight controls it is given. The dostupne argument decides visibility and binding, while the
    ''' captions follow the flag. With dostupne False, the items are hidden and unbound but still
    ''' get their captions and tooltips.
    ''' </summary>
    Public Shared Sub InicializaciaBindujNazov2PreJazyky1az4(ByVal dostupne As Boolean, oEditKatalog As EditKatalogKarta, editJ1N2 As bTextEdit, editJ2N2 As bTextEdit, editJ3N2 As bTextEdit, editJ4N2 As bTextEdit,
                                                             layJ1N2 As LayoutControlItem, layJ2N2 As LayoutControlItem, layJ3N2 As LayoutControlItem, layJ4N2 As LayoutControlItem)
        If dostupne Then
            ExtensionsControl.SetVisibility(New LayoutControlItem() {layJ1N2, layJ2N2, layJ3N2, layJ4N2}, True, True)

            ' Editor and property are paired by position: editor 1 goes to Jazyk1Nazov2 and so on
            ' up to editor 4 and Jazyk4Nazov2.
            SpolFun.BindXpoTextEdit(editJ1N2, "Jazyk1Nazov2", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
            SpolFun.BindXpoTextEdit(editJ2N2, "Jazyk2Nazov2", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
            SpolFun.BindXpoTextEdit(editJ3N2, "Jazyk3Nazov2", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
            SpolFun.BindXpoTextEdit(editJ4N2, "Jazyk4Nazov2", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog)
        Else
            ExtensionsControl.SetVisibility(New LayoutControlItem() {layJ1N2, layJ2N2, layJ3N2, layJ4N2}, False, False)
        End If

        ' This branch tests the Ellarel flag itself, not dostupne, so the labels are set whether or
        ' not the fields are visible.
        If oEditKatalog.ADE.SpolocneAppDataEcoSun.Ellarel Then
            layJ1N2.Text = "TecDoc číslo karty"
            layJ1N2.OptionsToolTip.ToolTip = "použít číslo TecDoc karty, pokud chci spárovat přímo na origo TecDoc kartu [catalogue_code]"

            layJ2N2.Text = "Číslo výrobcu/dodávateľa"
            layJ2N2.OptionsToolTip.ToolTip = "číslo výrobce (dodavatele) z tecdocu ve formátu s vedoucími nulami např. pro výrobce ATE to je ""0003"". POZOR !!! číslo se neimportuje, slouží pouze ke spárování produktu spolu s kat. kódem. Pokud je vyplněno a produkt se nenajde v originál tecdoc dodavatelích tak se produkt nezaloží [supplier_number]"

            layJ3N2.Text = "Tecdoc kód pre kópiu"
            layJ3N2.OptionsToolTip.ToolTip = "kompletní kód z tecdocu (originálu ze kterého chci dělat kopii) [tecdoc_code]"

            layJ4N2.Text = "Číslo výrobcu pre kópiu"
            layJ4N2.OptionsToolTip.ToolTip = "číslo výrobce (dodavatele) z tecdocu ve formátu s vedoucími nulami např. pro výrobce ATE to je ""0003"". Pokud není zadáno produkt se nedokáže zařadit do tecdoc struktury (originálu ze kterého chci dělat kopii) [tecdoc_supplier_number]"
        Else
            layJ1N2.Text = "Názov 2 pre jazyk 1"
            layJ1N2.OptionsToolTip.ToolTip = String.Empty

            layJ2N2.Text = "Názov 2 pre jazyk 2"
            layJ2N2.OptionsToolTip.ToolTip = String.Empty

            layJ3N2.Text = "Názov 2 pre jazyk 3"
            layJ3N2.OptionsToolTip.ToolTip = String.Empty

            layJ4N2.Text = "Názov 2 pre jazyk 4"
            layJ4N2.OptionsToolTip.ToolTip = String.Empty
        End If
        ' The customization text copies whichever caption was chosen above, so the layout
        ' customization list matches the visible label in either mode.
        layJ1N2.CustomizationFormText = layJ1N2.Text
        layJ2N2.CustomizationFormText = layJ2N2.Text
        layJ3N2.CustomizationFormText = layJ3N2.Text
        layJ4N2.CustomizationFormText = layJ4N2.Text

        ' The edit boxes get the same tooltip as their layout items. In the non-Ellarel case this
        ' sets them to an empty string.
        editJ1N2.ToolTip = layJ1N2.OptionsToolTip.ToolTip
        editJ2N2.ToolTip = layJ2N2.OptionsToolTip.ToolTip
        editJ3N2.ToolTip = layJ3N2.OptionsToolTip.ToolTip
        editJ4N2.ToolTip = layJ4N2.OptionsToolTip.ToolTip
    End Sub

    ''' <summary>
    ''' Releasing the reference on disposal keeps the panel from holding the catalog editor after it
    ''' is gone.
    ''' </summary>
    Private Sub uPanelKatalogPopisy_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        oEditKatalog = Nothing
    End Sub
End Class
End Namespace

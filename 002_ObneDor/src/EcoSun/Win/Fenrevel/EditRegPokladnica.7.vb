' Handles part of the cash-register edit form. Choosing a warehouse filters the grid of PLU cards.
' Receipts in the receipt grid are grouped by calendar day and DKP and turned into documents.
' Changes to the price-change flag and the device list are also handled here. Small structures are
' declared for columns, PLU card data and packaging units. Most handlers act only after `Loaded`
' is set, so the values that come in during initialization do not mark the record or its code
' lists as changed.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports System.IO
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FiskalProPortalAPI
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditRegPokladnica : Inherits _frmEditDetail

#Region "Premenne"

#End Region

    ''' <summary>
    ''' Parameterless delegate that `BeginInvoke` uses to queue `NastavDatasourceTyp` on the form's
    ''' message loop.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
    Private Delegate Sub OnInitializeChangedEventHandler(isInitialized As Boolean)

    ''' <summary>
    ''' With no warehouse selected, the handler returns and the card grid keeps its previous data.
    ''' Otherwise it shows cards with a PLU number above 0 from that warehouse. The first time, it
    ''' builds the collection on `unitPreKarty` and binds it through `InitAsParent`. On later
    ''' changes, it only swaps the criteria on the existing collection and reloads it.
    ''' </summary>
    Private Sub BLookUpEditXnoSklad_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditXnoSklad.EditValueChanged
        If EditRP.Sklad Is Nothing Then Return

        lCenyNaKarte.SkladNeviazany = EditRP.Sklad.Neviazany
        lCenyNaKarte.VsetkySklady = True

        If UPanelGridRpKarta1.DataSource IsNot Nothing Then
            CType(UPanelGridRpKarta1.DataSource, XPCollectionSun(Of tKarta)).Criteria = CriteriaOperator.Parse(String.Format("{0} > ? And {1} = ?", "CisloPLU", "Sklad"), 0, EditRP.Sklad.Oid)
            CType(UPanelGridRpKarta1.DataSource, XPCollectionSun(Of tKarta)).Reload()
        Else
            xpCollectionKarty = New XPCollectionSun(Of tKarta)(unitPreKarty, CriteriaOperator.Parse(String.Format("{0} > ? And {1}.Oid = ?", "CisloPLU", "Sklad"), 0, EditRP.Sklad.Oid))
            UPanelGridRpKarta1.InitAsParent(xpCollectionKarty, GetType(EditKatalogKarta), Me.AplikaciaWin, False, False, Nothing)
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Passes the layout upgrade on to `LayoutUpgradeReset`.
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub GenerujDokladyZParagonov() Handles UPanelGridParagon.OnDocGenerate
        ' `DirectCast` throws if `rp` is not a `RpFiskalPro`, and this happens before the wait
        ' cursor is set.
        Dim lRpFiskalPro As RpFiskalPro = DirectCast(Me.rp, RpFiskalPro)

        Cursor = Cursors.WaitCursor

        SetLabelInfo()
        ' Without a document type nothing is generated, so the cursor is restored before exiting.
        If Not DataSpolFun.MaHodnotu(Me.EditRP.TypDokladu) Then
            Info.Vystraha("Pozor, nevybrali ste v nastaveniach RP žiadny typ dokladu")
            Cursor = Cursors.Default
            Exit Sub
        End If

        Dim lParagony As List(Of tParagon) = xPCollectionSunDoklady.ToList
        ' The key drops the time of day. Receipts at 09:00 and 17:00 on one day with the same DKP
        ' form one group. The same day with two DKPs gives two groups.
        Dim lDokladyPodlaDatumaDKP As Dictionary(Of Tuple(Of Date, String), List(Of tParagon)) = lParagony.GroupBy(Function(p) Tuple.Create(DirectCast(p, tDokladFenrevelShop).Datum.Date, p.DKP)).ToDictionary(Function(g) g.Key, Function(g) g.ToList)
        Dim lGenerovaneDni As List(Of Tuple(Of Date, String)) = New List(Of Tuple(Of Date, String))

        For Each lDeazTyp In lDokladyPodlaDatumaDKP
            ' Each group is cut down to the receipts not yet used on documents. An empty result
            ' only produces a notice.
            Dim lParagonyNepouzite As List(Of tParagon) = lRpFiskalPro.ParagonyNepouziteNaDokladoch(lDeazTyp.Value)

            If lParagonyNepouzite.Count = 0 Then
                Info.Oznam(String.Format("Pre všetky paragony za dátum {0:dd.MM.yyyy} a DKP {1} už boli vytvorené doklady.", lDeazTyp.Key.Item1, lDeazTyp.Key.Item2))
            Else
                ' A group counts as generated only when the call returns True. Its receipts are
                ' then passed with the grid collection to `OdoberDokladyZKolekcie`, and a False
                ' result adds nothing.
                Select Case lRpFiskalPro.UzatvorenieDataGenerovanieOasis(lParagonyNepouzite)
                    Case True : lGenerovaneDni.Add(Tuple.Create(lDeazTyp.Key.Item1, lDeazTyp.Key.Item2))
                        lRpFiskalPro.OdoberDokladyZKolekcie(lParagonyNepouzite, xPCollectionSunDoklady)
                End Select
            End If
        Next

        ' The summary lists one line per successful group, for example "05.03.2024 - DKP". It
        ' appears only when at least one group succeeded.
        If lGenerovaneDni.Count > 0 Then
            Dim lVypisGenerovanychDni As String = "Boli vygenerované doklady pre tieto dni a DKP:" & vbNewLine & String.Join(vbNewLine, lGenerovaneDni.Select(Function(t) $"{t.Item1:dd.MM.yyyy} - {t.Item2}"))
            Info.Oznam(lVypisGenerovanychDni)
        End If

        Cursor = Cursors.Default

    End Sub

    Private Sub BCheckEditZmenaCeny_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZmenaCeny.EditValueChanged
        ' Code lists are flagged for reload only after load. `BeginInvoke` delays
        ' `NastavDatasourceTyp` until the current event has finished.
        If Me.Loaded Then Me.NacitaneCiselnikyFP = False
        BeginInvoke(New InvokeDelegate(AddressOf NastavDatasourceTyp))

    End Sub

    Private Sub BCheckedComboBoxEditZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditZariadenia.EditValueChanged
        ' Stores the checked devices as the editor's string value. A null `EditValue` stores
        ' Nothing.
        If Me.Loaded Then Me.EditRP.Zariadenia = BCheckedComboBoxEditZariadenia.EditValue?.ToString
    End Sub

    ''' <summary>
    ''' Pairs a column caption with the name of its bound field.
    ''' </summary>
    Private Structure ColumnInfo
        Public Caption As String
        Public FieldName As String

        Public Sub New(lCaption As String, lFieldName As String)
            Caption = lCaption
            FieldName = lFieldName
        End Sub
    End Structure

#Region "Inicializacia FiskalPro"
    ''' <summary>
    ''' Holds one card's name, issue amount, price and VAT rate together for FiskalPro
    ''' initialization.
    ''' </summary>
    Private Structure sPluKarta
        Public Karta As tKarta
        Public Nazov As String
        Public Vydaj As Decimal
        Public Cena As Decimal
        Public DphSadzba As tDphSadzba
    End Structure
#End Region

End Class

''' <summary>
''' Describes one packaging unit: its unit, reference unit, conversion constant and function, EAN,
''' and the catalog item with its packaging item.
''' </summary>
Public Structure Obaly
    Public Property Typ As eTypMJ
    Public Property MJ As tMJ
    Public Property ReferencnaMJ As tMJ
    Public Property Funkcia As eFunkciaMJ
    Public Property Konstanta As Decimal
    Public Property Ean As String
    Public Property ZadavatObeMJ As Boolean

    Public Property Katalog As tKatalog
    Public Property Obal As tKatalog
End Structure
End Namespace

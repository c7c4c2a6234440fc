' Provides an edit form for one alternative card of a production component, chosen first by
' warehouse and then by card. The constructor calls InitProperties, which fixes the card being
' edited, binds the warehouse lookup and links it to the alternative search lookup. Each warehouse
' change narrows the alternative search to that warehouse's cards, minus the edited card. Load
' then picks a starting warehouse or restores the stored alternative. The warehouse must be set
' before the alternative, because a warehouse change clears the alternative's value.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Layout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraLayout


Namespace EcoSun.Win.Fenrevel
Public Class EditKomponentAlternativa
    Inherits Fw.Win._frmEditDetail

#Region "EditControls"


    ''' <summary>
    ''' replacement of base.AplikaciaDAta
    ''' (casting)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property ADE() As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' replacement of base.EditObject
    ''' (casting)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property EditKomponent() As ObneDor.EcoSun.Data.tKomponentarAlternativa
        Get
            Return CType(EditObject, Data.tKomponentarAlternativa)
        End Get
    End Property

    ''' <summary>
    ''' returns Vyrobok for Kompon or Sklacdova karta for polozka
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property EditKarta() As ObneDor.EcoSun.Data.tKarta
        Get
            ' The parent is either a production order line, whose stock card is used, or a
            ' component record. A component without its own product falls back to the stock card
            ' of its production order line.
            If TypeOf Me.ParentObject Is ObneDor.EcoSun.Data.tVyrobnyPrikazPol Then
                Return CType(Me.ParentObject, ObneDor.EcoSun.Data.tVyrobnyPrikazPol).SkladKarta
            Else
                If CType(Me.ParentObject, tKomponentar).Vyrobok IsNot Nothing Then
                    Return CType(Me.ParentObject, ObneDor.EcoSun.Data.tKomponentar).Vyrobok
                Else
                    Return CType(Me.ParentObject, ObneDor.EcoSun.Data.tKomponentar).VyrobnyPrikazPol.SkladKarta
                End If
            End If
        End Get
    End Property

    Public ReadOnly Property Komponentar() As tKomponentar
        Get
            Return CType(ParentObject, tKomponentar)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Set in InitProperties and combined into every warehouse filter, so the edited card is never
    ''' offered as its own alternative.
    ''' </summary>
    Public CriteriaPreDoklad As CriteriaOperator = Nothing
    ''' <summary>
    ''' Read when the search lookup is first bound, which gives it the agenda "KOMP_X".
    ''' </summary>
    Public Agenda As String = "KOMP"
    Private NastaveniaOasis As tNastaveniaOasisGlobal
    Public Sub New()
        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
        ' Pridať akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().
    End Sub

    ''' <summary>
    ''' Runs the base setup, then builds the controls. InitProperties needs the controls and the
    ''' edit data to exist, so it runs last.
    ''' </summary>
    Public Sub New(ByVal lEDP As Fw.Win.EditDetailParametre)
        ' Toto volanie je požadované dizajnérom.
        MyBase.New(lEDP)
        InitializeComponent()

        ' Pridať akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().
        ' initialisation of data new, duplicate
        If lEDP.EditMod = Fw.Win.EditMod.ModNew Or lEDP.EditMod = Fw.Win.EditMod.ModDuplicate Then
            Me.InitNewData()
        End If
        InitProperties()
    End Sub

    ''' <summary>
    ''' common initialisation of Property New or Duplicate
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitNewData()

    End Sub

    Private Sub InitProperties()
        ' With the & operator, a Nothing from the null-conditional chain becomes an empty string.
        ' A missing component therefore shows " ()" rather than failing.
        Me.BTextEditKomponent.EditValue = Komponentar?.Komponent?.KatalogCisloNazov & " (" & Komponentar?.Komponent?.Sklad?.Cislo & ")"
        NastaveniaOasis = ADE.Nastavenia.GlobalOasis

        CType(EditUnitOfWork, Data.UnitOfWorkEcoSun).PomocnyObjekt = New Data.CenyNaKarte(False)
        ' The "?" placeholder takes EditKarta.Oid. For example, if that Oid is 42, only cards with
        ' Oid other than 42 can be chosen.
        CriteriaPreDoklad = CriteriaOperator.Parse("Oid <> ?", EditKarta.Oid)
        pbSearchLookUpEditAlternativa.CriteriaPreDoklad = CriteriaPreDoklad
        pbSearchLookUpEditAlternativa.NadradenyLookUpEditXpc = Me.pbLookUpEditXpcSklad
        ' Warehouses are sorted ascending by Cislo, so index 0 in Load is the one with the lowest
        ' number.
        Dim xpcSklad As New XPCollectionSun(EditUnitOfWork, GetType(Data.tSklad))
        Dim s As New DevExpress.Xpo.SortingCollection
        s.Add(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        xpcSklad.Sorting = s
        Me.BindXpoLookup(Me.pbLookUpEditXpcSklad, "CisloNazov", xpcSklad, Nothing, {"CisloNazov"})
        pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
        InitPanels()

    End Sub



    Private Sub LookUpEditXpcSklad_EditValueChanged(sender As Object, e As EventArgs) Handles pbLookUpEditXpcSklad.EditValueChanged
        ' Empty selections are ignored, which leaves the previous filter in place.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(sender.EditValue) Then
            ' Restricts the cards to the chosen warehouse and keeps the exclusion from
            ' CriteriaPreDoklad.
            Dim Crit As CriteriaOperator = CriteriaOperator.Parse("Sklad.Oid = ? ", CType(sender.EditValue, Data.tSklad).Oid)
            Crit = CriteriaOperator.And(Crit, Me.CriteriaPreDoklad)
            ' The first selection binds the lookup to a LINQ query over cards. Later selections
            ' only replace its filter.
            If pbSearchLookUpEditAlternativa.Binded = False Then
                Dim qh As New ObneDor.Fw.Data.QueryHelper(New DevExpress.Xpo.XPQuery(Of Data.tKarta)(EditUnitOfWork), Crit, "New(Oid)")
                Dim display As String() = {
                    "$Katalog.CisloNazov", "Katalog.Cislo", "Katalog.Nazov", "Katalog.EAN", "Stav"}
                If Fw.Win.AplikaciaWin.MainForm.AplikaciaData.SpolocneAppData.LcPartners Then
                    ' With LcPartners on, the popup also lists Katalog.Nazov2.
                    display = {"$Katalog.CisloNazov", "Katalog.Cislo", "Katalog.Nazov", "Katalog.Nazov2", "Katalog.EAN", "Stav"}
                End If
                BindSearchLookUpEditLinq(pbSearchLookUpEditAlternativa, GetType(Data.tKarta), "Katalog.Cislo", qh, "Alternativa!", display)
                pbSearchLookUpEditAlternativa.Agenda = Agenda & "_X"
                pbSearchLookUpEditAlternativa.oAplikaciaWin = AplikaciaWin
                pbSearchLookUpEditAlternativa.OknoZVonka = True
            Else
                pbSearchLookUpEditAlternativa.UpdateWhere(Crit)
                ' Clears the chosen card because it may belong to the previous warehouse.
                pbSearchLookUpEditAlternativa.EditValue = Nothing
            End If
        End If
    End Sub

    Private Sub EditKartaKomponent_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Skipped in the designer, where there is no edit data or lookup source.
        If DesignMode Then Return

        If Me.pbSearchLookUpEditAlternativa IsNot Nothing Then
            pbSearchLookUpEditAlternativa.PoVybereZCombaNechajFocus = True
        End If

        If Me.pbLookUpEditXpcSklad IsNot Nothing Then
            Select Case Me.EditMod
                Case Fw.Win.EditMod.ModDuplicate, Fw.Win.EditMod.ModNew
                    If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.pbLookUpEditXpcSklad.EditValue) = False Then
                        ' Selecting the first warehouse raises the change handler, which binds the
                        ' alternative search for new records.
                        Me.pbLookUpEditXpcSklad.EditValue = Me.pbLookUpEditXpcSklad.Properties.DataSource(0)
                    End If
                Case Fw.Win.EditMod.ModEdit, Fw.Win.EditMod.ModView
                    ' Setting the warehouse first triggers filtering and clearing of the
                    ' alternative. Assigning the stored alternative on the next line puts it back
                    ' afterwards.
                    pbLookUpEditXpcSklad.EditValue = EditKomponent?.Alternativa?.Sklad
                    pbSearchLookUpEditAlternativa.EditValueObject = EditKomponent?.Alternativa

            End Select

        End If
        ' Focus starts on the alternative search.
        pbSearchLookUpEditAlternativa.Select()
    End Sub

    Private Sub pbSearchLookUpEditKarta_EditValueChanged(sender As Object, e As EventArgs) Handles pbSearchLookUpEditAlternativa.EditValueChanged

        If Me.IsDisposed Then Return

    End Sub

    ''' <summary>
    ''' Passes layout upgrades to the shared reset routine.
    ''' </summary>
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Public Delegate Sub InvokeDelegate()
End Class
End Namespace

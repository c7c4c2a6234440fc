' Edits a tKartaStavPozicia record that pairs a card (tKarta) with a storage position
' (tSkladovaPozicia). Outside design mode, InitControls attaches the record to the parent card and
' binds the position lookup and two numeric editors. On load, the position lookup is locked once
' movement rows exist for that card and position. Before saving, a new or EditEnabledUse record is
' rejected if the same card and position pair already exists, and the record is recalculated in
' full.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Extensions
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditKartaPoziciaPocStav
#Region " Dizajnér "
    Sub New()

        ' Initialize komponent v dizajnéry.
        InitializeComponent()

        ' Tu pridajte zakladný konštruktorov kód.

    End Sub
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Initialize komponent v dizajnéry.
        InitializeComponent()

        ' Tu pridajte zakladný konštruktorov kód.
        If Not Systemove.IsDesignMode Then InitControls()
    End Sub
#End Region

#Region "Form"

    Private ReadOnly Property EditPozicia As tKartaStavPozicia
        Get
            Return CType(EditObject, tKartaStavPozicia)
        End Get
    End Property

    ''' <summary>
    ''' Returns False while no position is chosen; otherwise True if any tPolFsSkladovaPozicia row
    ''' matches both this card and this position.
    ''' </summary>
    Private Function MaPohyby() As Boolean
        If EditPozicia.SkladovaPozicia Is Nothing Then Return False
        MaPohyby = (From pol In EditUnitOfWork.Query(Of tPolFsSkladovaPozicia)() _
                    Where pol.PolFS.SkladKarta.Oid = EditPozicia.Karta.Oid And pol.SkladovaPozicia.Oid = EditPozicia.SkladovaPozicia.Oid).Any
    End Function

    ''' <summary>
    ''' Looks in the edit unit of work for any tKartaStavPozicia with the same card and position
    ''' Oids.
    ''' </summary>
    Private Function UzExistuje() As Boolean
        UzExistuje = (From kss In EditUnitOfWork.Query(Of tKartaStavPozicia)()
                      Where kss.Karta.Oid = EditPozicia.Karta.Oid And kss.SkladovaPozicia.Oid = EditPozicia.SkladovaPozicia.Oid).Any
    End Function

    Private Sub InitControls()
        'Data
        Dim Kry As tKartaStavPozicia
        Dim Criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        ' With no parent object, no card is assigned and Criteria stays Nothing, so the lookup
        ' lists every position.
        If Not ParentObject Is Nothing Then
            Kry = EditObject
            Kry.Karta = EditUnitOfWork.FindObjectByOid(Of tKarta)(ParentObject.Oid, False)
            ' The filter applies only in New or EditEnabledUse mode when the card's Sklad has a
            ' Cislo; for Cislo "01" it allows positions with no Sklad or with Sklad "01".
            If Not String.IsNullOrEmpty(Kry.Karta?.Sklad?.Cislo) AndAlso (EditMod = EditMod.[New] Or EditMod = EditMod.EditEnabledUse) Then
                Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse($"IsNull({NameOf(tSkladovaPozicia.Sklad)}) Or ({NameOf(tSkladovaPozicia.Sklad)}) = ?", Kry.Karta.Sklad.Cislo)
            End If
        End If
        'LookUp Skladova pozicia
        Dim Query As New ObneDor.Fw.Data.QueryHelper(GetQuery(Of tSkladovaPozicia)(), Criteria, "New(Oid)", "", "")
        SpolFun.BindSearchLookUpEditLinq(BLookUpEditPozicia, NameOf(tSkladovaPozicia.Nazov), Query, "SkladovaPozicia!", New String() {NameOf(tSkladovaPozicia.Nazov), NameOf(tSkladovaPozicia.Sklad)}, EditObject, 0, 750)

        ' The first editor binds Stav00 on this record; the second shows the card's overall Stav.
        BindXpoTextEdit(BCalcEditKusy, "Stav00")
        BindXpoTextEdit(BCalcEditKusyCelkom, $"{NameOf(tKartaStavBase.Karta)}.{NameOf(tKartaStavBase.Stav)}")
    End Sub
#End Region

#Region "Form Events"
    Private Sub InicializaciaDesign()
        ' Locking the lookup keeps the position from changing after movements refer to it.
        BLookUpEditPozicia.ReadOnly = MaPohyby()
    End Sub
    Private Sub EditSarzaPocStav_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return

        InicializaciaDesign()
    End Sub

    Private Sub EditDoprava_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ActiveControl = BLookUpEditPozicia
    End Sub

    Private Sub EditSarzaPocStav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' Date.MinValue makes PrepocetKomplet start from the earliest possible date.
        EditPozicia.PrepocetKomplet(Date.MinValue)
    End Sub

    Public Overrides Function BeforeSave(ByVal TypSave As ObneDor.Fw.Win.SavedType) As ObneDor.Fw.Win.OdpovedPredSaved
        If EditMod = EditMod.[New] Or EditMod = EditMod.EditEnabledUse Then
            ' On a duplicate, warns with the selected position's name and cancels the save.
            If UzExistuje() Then
                Info.Vystraha($"Skladová pozícia ""{DirectCast(BLookUpEditPozicia.EditValueObject, ObneDor.EcoSun.Data.tSkladovaPozicia).Nazov}"" už existuje!")
                Return OdpovedPredSaved.ZrusitUlozenie
            End If
        End If

        ' Vykonanie SAVE
        Return MyBase.BeforeSave(TypSave)

    End Function

#End Region

#Region "LayoutUpgrade"
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
#End Region

End Class
End Namespace

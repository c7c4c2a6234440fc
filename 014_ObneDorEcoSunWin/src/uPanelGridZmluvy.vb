' Shows contracts (tZmluva) in a grid and adds toolbar actions that work on them. The actions
' generate invoices from marked contracts, create an amendment from the focused contract, raise
' counter prices by a percentage and extend validity by each contract's month count. All of them
' use the panel's shared Uow, and each is gated by SamostatneFunkciePovolene, whose buttons PoInit
' and PoInitAsChild hide when it is false. Option Compare Text makes string comparisons such as
' the DetailMember check case-insensitive.
Option Compare Text

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Public Class uPanelGridZmluvy


    Public ReadOnly Property FocusedZmluva As tZmluva
        Get
            Return DirectCast(FocusedObject, tZmluva)
        End Get
    End Property

    Private DatumPlnenia As Date
    Private DatumVystavenia As Date
    Private Zoskupit As Boolean
    ''' <summary>
    ''' Copied from the invoice generation dialog on each click, before the marked contracts are
    ''' requested.
    ''' </summary>
    Private GenerovatAjDL As Boolean

    Private ReadOnly Property SamostatneFunkciePovolene As Boolean
        Get
            ' False only when all three hold: multi-select picking, a tPripad parent and the
            ' "Zmluvy" detail member.
            Return Not (Rezim = ePanelRezim.VyberViac AndAlso TypeOf (ParentObject) Is tPripad AndAlso Me.DetailMember = "Zmluvy")
        End Get
    End Property

    Public Sub New()
        InitializeComponent()

        If Not Systemove.IsDesignMode Then
        End If
    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        ' The column caption carries the application's current year from oAplikaciaData.Rok.
        DoplnDoZamenStlpcov("PoslednaFakturacia", "PoslednaFakturacia", String.Format(My.Resources.Pro_uPanelGridZmluvy_PoslednaFakturacia0, oAplikaciaData.Rok), False)
        Me.RokVisible = True
    End Sub

    Private Sub BarButtonItemGenerovatFaktury_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatFaktury.ItemClick
        Dim VygenerovaneFaktury As New List(Of tDokladVE)
        If SamostatneFunkciePovolene Then
            Dim oGenerovanieFaktur = New GenerovanieFaktur(oAplikaciaWin, ParentForm, True, False)
            GenerovatAjDL = oGenerovanieFaktur.GenerovatAjDL

            Dim oAsignedObjects = oGenerovanieFaktur.Oznacene(Me, DatumPlnenia, DatumVystavenia)
            ' Each marked amendment is mapped to its parent contract, then duplicates are removed.
            ' Marking master A together with its amendment A1 therefore invoices only A once. The
            ' null-conditionals leave ozmluva Nothing when nothing is marked.
            Dim ozmluva As List(Of tZmluva) = oAsignedObjects?.Cast(Of tZmluva)()?.Select(Function(zmluva) If(zmluva.NadradenaZmluva, zmluva))?.Distinct.ToList
            If ozmluva IsNot Nothing AndAlso ozmluva.Count > 0 Then
                ' Declining the confirmation leaves before anything is generated.
                If Not Info.Yn(String.Format(My.Resources.Pro_uPanelGridZmluvy_VygenerovatFakturyPre0Zmluv, ozmluva.Count)) Then Exit Sub

                Dim module2 As New PrepoctyOasis(oAplikaciaData)
                AddHandler module2.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

                Dim text As System.Text.StringBuilder
                text = module2.GenerovanieFaZoZmluv(ozmluva, DatumPlnenia, DatumVystavenia, Zoskupit, GenerovatAjDL, VygenerovaneFaktury, Uow)

                ' Only when a PDF path is configured: each generated invoice gets the
                ' GenerujUlozPDF callback, is marked modified with application logic off, and is
                ' committed through its own Uow.
                If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreGenerovaniePDF.IsNotEmpty Then
                    For Each vfFaktura In VygenerovaneFaktury
                        vfFaktura.FuncGenerujUlozPDF = AddressOf GenerujUlozPDF
                        vfFaktura.SetModified()
                        vfFaktura.AplikacnaLogikaVypnuta = True
                        vfFaktura.Uow.CommitChanges()
                    Next
                End If

                RemoveHandler module2.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

                RefreshGrid()

                ' Problems collected by the generator are shown only when the text is non-empty.
                If Not text.ToString.IsEmpty Then Info.ZobrazitText(My.Resources.Pro_uPanelGridZmluvy_ChybneUdajePriGenerovaniFakturZoZmluv, text.ToString, True, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the contract email variant and returns True whatever the PDF step does.
    ''' </summary>
    Private Function GenerujUlozPDF(in_FV As XPObjectObneDor) As Boolean
        SpolFunES.AutomatGenerovaniePDF(in_FV, Me, False, False, "", False, FakturaTlacakFV.EmailZmluva)
        Return True
    End Function

    Private Sub BarButtonItemDodatok_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDodatok.ItemClick
        If SamostatneFunkciePovolene Then
            If FocusedZmluva IsNot Nothing AndAlso Not FocusedZmluva.JeDodatok Then
                ' The amendment starts from the latest signed amendment by Datum, or from the
                ' contract itself when none is signed. For example, with signed amendments from
                ' January and March and an unsigned one from May, the March one is copied.
                Dim zmluva As tZmluva = (From x As tZmluva In FocusedZmluva.Dodatky
                                         Where x.PodpisanyDodatok = True).OrderBy(Function(x) x.Datum).LastOrDefault
                If zmluva Is Nothing Then zmluva = FocusedZmluva
                Dim param As New EditDetailParametre
                Dim novy As tZmluva = zmluva.Kopia
                novy.DodatokKuZmluve = FocusedZmluva
                novy.Datum = Now
                novy.PlatnaOd = Now
                ' Numbered with the count before adding, so with two existing amendments the new
                ' one gets "2".
                novy.Cislo = FocusedZmluva.Dodatky.Count.ToString
                ' Added before the dialog opens. Because UseMyUow is False, the dialog edits
                ' inside the panel's Uow, which is committed only on OK.
                Me.FocusedZmluva.Dodatky.Add(novy)
                param.EditMod = EditMod.NovyZaznam
                param.Uow = Uow
                param.UseMyUow = False
                param.EditObject = novy
                param.AplikaciaWin = oAplikaciaWin
                param.ParentObject = Nothing

                Dim oEditZmluva As New EditZmluva(param)
                oEditZmluva.ShowDialog()
                If oEditZmluva.DialogResult = DialogResult.OK Then Uow.CommitChanges()
                oEditZmluva.Dispose()
                RefreshGrid()
            ElseIf FocusedZmluva IsNot Nothing AndAlso FocusedZmluva.JeDodatok Then
                Info.Oznam(My.Resources.Pro_uPanelGridZmluvy_VybranaZmluvaJeDodatokDodatokKNejSaNebudeGenerovat)
            End If
        End If
    End Sub


    Public Overrides Sub PoInit()
        If Not Systemove.IsDesignMode Then
            ' Outside picker modes only, so VyberDodatky stays Nothing while picking, which
            ' OpravFilter checks for.
            If Rezim <> ePanelRezim.Vyber AndAlso Rezim <> ePanelRezim.VyberViac Then
                'sem pakujem polozky ktore su viditelne v standardnej verzii 
                PridajPolozkyNaHlavnyBar(Bar1, 5)
                VyberDodatky = New VyberDodatkyHelper(Me, BarEditItemZobrazitDodatky)
            End If
        End If
        ' This button is shown only when the Obrefen flag is set, and the click handler checks the
        ' flag again.
        Me.BarButtonItem1.Visibility = If(DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Obrefen, BarItemVisibility.Always, BarItemVisibility.Never)
        MyBase.PoInit()
        ' Runs after base initialization so that its hiding wins over any visibility set before
        ' it.
        NastavSamostatneFunkcie()
    End Sub

    Public Overrides Sub PoInitAsChild()
        MyBase.PoInitAsChild()
        NastavSamostatneFunkcie()
    End Sub

    Private Sub NastavSamostatneFunkcie()
        If Not SamostatneFunkciePovolene Then
            ' Only disables and hides; nothing here shows the items again.
            For Each item In {BarButtonItemGenerovatFaktury, BarButtonItemDodatok, BarButtonItem1, BarButtonItem2}
                item.Enabled = False
                item.Visibility = BarItemVisibility.Never
            Next
            BarSubItemFunkcieBase.Visibility = BarItemVisibility.Never
        End If
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If SamostatneFunkciePovolene Then
            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Obrefen Then
                Dim oGenerovanieFaktur = New GenerovanieFaktur(oAplikaciaWin, ParentForm, False, True)
                Dim oAsignedObjects = oGenerovanieFaktur.Oznacene(Me, DatumPlnenia, DatumVystavenia)
                ' Flattens the counters of all marked contracts that have at least one.
                Dim oPoctadla = oAsignedObjects?.Cast(Of tZmluva)()?.Where(Function(x) x.Pocitadla.Count > 0).SelectMany(Function(x) x.Pocitadla.Select(Function(p) p))?.ToList
                If oPoctadla IsNot Nothing Then
                    Dim PercentoZdrazenia As Decimal = oGenerovanieFaktur.PercentoNavysenia
                    If PercentoZdrazenia <> 0 Then
                        'najskor vypocitat navysenia
                        oPoctadla.ForEach(Sub(x) x.Cena *= (1 + PercentoZdrazenia / 100))
                        Me.Uow.CommitChanges()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If SamostatneFunkciePovolene Then
            ' Keeps only contracts with a non-zero month count and a set PlatnaDo; Nothing for a
            ' Date compares as its default value.
            Dim Zmluvy = Me.DajOznacene(My.Resources.Pro_uPanelGridZmluvy_PredlzeniePlatnostiZmluv, My.Resources.Pro_uPanelGridZmluvy_Predlzit, Nothing, False, False, False, False, eTypVyberu.Jeden_Aktivny).Cast(Of tZmluva)?.Where(Function(x) x.PredlzitOMesiace <> 0 AndAlso x.PlatnaDo <> Nothing).ToList
            ' AddMonths clamps the day, so 31 January plus one month becomes the last day of
            ' February.
            Zmluvy.ForEach(Sub(x) x.PlatnaDo = x.PlatnaDo.AddMonths(x.PredlzitOMesiace))
            Me.Uow.CommitChanges()
        End If
    End Sub

#Region "Zobrazenie grida"

    ''' <summary>
    ''' Each change in row count gives OpravFilter a chance to restore a filter that was cleared.
    ''' </summary>
    Public Sub GridViewRowCountChanged() Handles GridView.RowCountChanged
        OpravFilter()
    End Sub

    Public VyberDodatky As VyberDodatkyHelper

    Public Sub OpravFilter()
        If oAplikaciaData.SpolocneAppData.SOLLEREN Then
            If VyberDodatky IsNot Nothing AndAlso TypeOf (Me.DataSource) Is XPCollectionSun Then
                Dim Zoznam = DirectCast(Me.DataSource, XPCollectionSun)
                ' Restores the copy kept by VyberDodatky only when the collection has no filter,
                ' so an existing filter is never replaced.
                If Zoznam.Filter Is Nothing AndAlso VyberDodatky.OdlozenaKopiaFiltra IsNot Nothing Then
                    Zoznam.Filter = VyberDodatky.OdlozenaKopiaFiltra
                End If
            End If
        End If
    End Sub

#End Region


End Class

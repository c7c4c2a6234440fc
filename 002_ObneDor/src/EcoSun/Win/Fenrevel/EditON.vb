' Edit form for a tON record that belongs to a tDokladPE document. It binds the record's text and
' date fields and fills a checked combo box with the document's stock lines. After a save it can
' show cards whose price changed for the chosen lines. NaplnData runs once from the constructor
' through InitProperties and again on Load, and each run replaces ZoznamSkladovychPoloziek.
' DajVybraneAleboVsetkyPolozky reads that field, and it stays Nothing while the record has no
' document, so nothing is processed after a save in that case.
Namespace EcoSun.Win.Fenrevel
Public Class EditON
    Private ZoznamSkladovychPoloziek As Fw.Data.XPCollectionSun
    Dim formLoaded As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private ReadOnly Property ADE() As Data.AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    Private ReadOnly Property AWIN() As Fw.Win.AplikaciaWin
        Get
            Return AplikaciaWin
        End Get
    End Property

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        'Inicializacia vlastnosti ovladacich prvkov
        InitProperties()

        ' A new record (EditMod 0) with a parent is linked to it here. CType throws if the parent
        ' is not a tDokladPE.
        If MyBase.EditMod = 0 And Not ParentObject Is Nothing Then
            CType(EditObject, Data.tON).Doklad = CType(ParentObject, Data.tDokladPE)
        End If
    End Sub

    Private Sub EditON_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        'ak nejaka polozka sa zmenila zmenilo sa aj v hlavicke
        Dim [ON] As Data.tON = CType(MyBase.EditObject, Data.tON)
        ' Doklad must already be set, because a record without a document cannot be marked through
        ' it.
        [ON].Doklad.SetModified()
    End Sub

    Private Sub EditON_AfterSave() Handles Me.AfterSave
        ' Each level is checked before it is cast. The grid check uses an exact type match, so a
        ' subclass of uPanelGridPe does not qualify.
        If ParentPanel IsNot Nothing Then
            If CType(ParentPanel, Fw.Win.bPanelData).ParentPanel IsNot Nothing Then
                If CType(ParentPanel, Fw.Win.bPanelData).ParentPanel.GetType() Is GetType(uPanelGridPe) Then
                    If ADE.Nastavenia.UzivatelOasis.ZmenuCenyPredCenyVykonatPodla = Data.eZmenaCenyNakupu.PoslednaNakupCenaON OrElse ADE.Nastavenia.GlobalOasis.ZmenaPredajnychCienPoZadaniON Then
                        Dim Polozky As IEnumerable(Of Data.tPolFS) = DajVybraneAleboVsetkyPolozky()
                        For Each Polozka As Data.tPolFS In Polozky

                            ' Runs once per line, in PoradieRiadku order, with the form's current
                            ' edit mode.
                            SpolfunOasis.ZobrazKartySoZmenenouCenou(AWIN, ADE, EditUnitOfWork, Polozka, MyBase.EditMod, True)
                        Next
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Parses the combo's EditValue into Oids. It may be a collection of items or one string split
    ''' on commas and semicolons, for example "a, b;c" gives three parts. Parts that are not valid
    ''' Guids are skipped silently.
    ''' </summary>
    Private Function DajVybraneOidPoloziek() As List(Of Guid)

        Dim ZoznamOid As New List(Of Guid)
        Dim Vybrane As Object = CType(BCheckedComboBoxEditRozpocitatNaPolozky, DevExpress.XtraEditors.CheckedComboBoxEdit).EditValue

        If Vybrane Is Nothing Then
            Return ZoznamOid
        End If

        ' A String is itself IEnumerable of Char, so it is excluded here and handled by the split
        ' below.
        If TypeOf Vybrane Is System.Collections.IEnumerable AndAlso Not TypeOf Vybrane Is String Then
            For Each Item As Object In CType(Vybrane, System.Collections.IEnumerable)
                If Item Is Nothing Then Continue For
                Dim Text As String = Item.ToString().Trim()
                Dim Parsed As Guid
                If Guid.TryParse(Text, Parsed) Then
                    ZoznamOid.Add(Parsed)
                End If
            Next
            Return ZoznamOid
        End If

        Dim Text2 As String = Vybrane.ToString()
        If String.IsNullOrWhiteSpace(Text2) Then Return ZoznamOid

        Dim Casti As String() = Text2.Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
        For Each Cast As String In Casti
            Dim Text As String = Cast.Trim()
            Dim Parsed As Guid
            If Guid.TryParse(Text, Parsed) Then
                ZoznamOid.Add(Parsed)
            End If
        Next

        Return ZoznamOid
    End Function

    ''' <summary>
    ''' An empty or unparseable selection means all stock lines are used. Otherwise only lines whose
    ''' Oid was checked are used, and both results are sorted by PoradieRiadku.
    ''' </summary>
    Private Function DajVybraneAleboVsetkyPolozky() As IEnumerable(Of Data.tPolFS)

        If ZoznamSkladovychPoloziek Is Nothing Then
            Return Enumerable.Empty(Of Data.tPolFS)()
        End If

        Dim ZoznamOid As List(Of Guid) = DajVybraneOidPoloziek()
        If ZoznamOid.Count = 0 Then
            Return ZoznamSkladovychPoloziek.Cast(Of Data.tPolFS)().OrderBy(Function(p) p.PoradieRiadku)
        End If

        ' The HashSet collapses duplicate Oids and gives constant-time lookup inside the filter.
        Dim HashOid As New HashSet(Of Guid)(ZoznamOid)
        Return ZoznamSkladovychPoloziek.Cast(Of Data.tPolFS)().Where(Function(p) HashOid.Contains(p.Oid)).OrderBy(Function(p) p.PoradieRiadku)
    End Function

    Private Sub InitProperties()

        'Nastavenie dataBindingov textBoxov ohraniceni sme len na zobrazenie
        MyBase.BindXpoTextEdit(BTextEditCelkomON1, "ON1")
        MyBase.BindXpoTextEdit(BTextEditDokladON, "DokladON")
        MyBase.BindXpoTextEdit(BTextEditPopis, "Popis")
        MyBase.BindXpoDateEdit(BDateEditDatum, "Datum")

        NaplnData()
        ' Binds the checked values to PolozkyPreON on the edit collection with formatting enabled,
        ' so the selection is stored on the record.
        BCheckedComboBoxEditRozpocitatNaPolozky.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", MyBase.EditCollection, "PolozkyPreON", True))
        ' An existing record (EditMod 1) created from items keeps its totals, document,
        ' description and date read-only.
        If MyBase.EditMod = 1 AndAlso CType(MyBase.EditObject, Data.tON).ZPoloziek Then
            Me.BTextEditCelkomON1.Enabled = False
            Me.BTextEditDokladON.Enabled = False
            Me.BTextEditPopis.Enabled = False
            Me.BDateEditDatum.Enabled = False
        End If

    End Sub

    Private Sub NaplnData()

        If CType(MyBase.EditObject, Data.tON).Doklad Is Nothing Then
        Else
            ' Keeps only document lines whose SkladKarta passes the two parameters, Nothing and
            ' True, where True is compared with SkladKarta.Skladova. The combo stores Oid and
            ' shows PopisPolozkyPrijem.
            ZoznamSkladovychPoloziek = New Fw.Data.XPCollectionSun(CType(MyBase.EditObject, Data.tON).Doklad.Polozky, DevExpress.Data.Filtering.CriteriaOperator.Parse("SkladKarta <>? and SkladKarta.Skladova=?", Nothing, True))
            CType(Me.BCheckedComboBoxEditRozpocitatNaPolozky, DevExpress.XtraEditors.CheckedComboBoxEdit).Properties.ValueMember = "Oid"
            CType(Me.BCheckedComboBoxEditRozpocitatNaPolozky, DevExpress.XtraEditors.CheckedComboBoxEdit).Properties.DisplayMember = "PopisPolozkyPrijem"
            CType(Me.BCheckedComboBoxEditRozpocitatNaPolozky, DevExpress.XtraEditors.CheckedComboBoxEdit).Properties.DataSource = ZoznamSkladovychPoloziek
        End If
    End Sub

    Private Sub EditON_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Rebuilds the collection and combo source again at Load, after the constructor has
        ' already done so once.
        NaplnData()
    End Sub
End Class
End Namespace

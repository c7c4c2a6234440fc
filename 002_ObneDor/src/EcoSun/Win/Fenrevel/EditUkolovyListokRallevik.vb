' Edits one tUkolovyListok record. InitProperties binds the fields and five lookup sources, all
' built on the edit's EditUnitOfWork. The Load handler then limits workers to the own
' organization, prefills the order and product when a new record is opened under a production
' order, and focuses the data matrix field. A scanned data matrix string is split into order
' number, product number, operation code, sequence number and quantity, and these are pushed into
' the lookups. The lookup handlers form a chain: the order narrows the products, the product
' narrows the performance norms, and a norm sets the operation, with two flags keeping these
' handlers from undoing each other.
Option Compare Text
Option Strict Off
Option Explicit On

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Imports ObneDor.EcoSun.Data.Fenrevel

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Helpers

Namespace EcoSun.Win.Fenrevel
Public Class EditUkolovyListokRallevik
    ''' <summary>
    ''' Server-mode sources for the five lookups. They are created in InitProperties on
    ''' EditUnitOfWork, so a picked object belongs to the same unit of work as the edited record.
    ''' </summary>
    Private xpPracovnici As XPServerCollectionSourceSun
    Private xpVyrobnePrikazy As XPServerCollectionSourceSun
    Private xpVyrobky As XPServerCollectionSourceSun
    Private xpVykonoveNormy As XPServerCollectionSourceSun
    Private xpVyrobneOperacie As XPServerCollectionSourceSun

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Typed view of the base EditObject; every handler here reads and writes the record through
    ''' it.
    ''' </summary>
    Public Shadows ReadOnly Property EditObjekt As tUkolovyListok
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Designer constructor. In design mode InitProperties is skipped, so no data sources or
    ''' bindings are created in the designer.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then InitProperties()
    End Sub

    ''' <summary>
    ''' Runtime constructor that hands EDP to the base form before running the same setup.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then InitProperties()
    End Sub

    ''' <summary>
    ''' Runs after InitializeComponent, because it binds the controls that call creates.
    ''' </summary>
    Private Sub InitProperties()
        xpPracovnici = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOsoba))
        xpVyrobnePrikazy = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tVyrobnyPrikaz))
        xpVyrobky = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tKatalog))
        xpVykonoveNormy = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tVykonovaNorma))
        xpVyrobneOperacie = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tVyrobnaOperacia))

        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BTimeSpanEditNCas, "MnozstvoCasuE")
        BindXpoTextEdit(BCalcEditNormoMinuty, "NormoMinuty")
        BindXpoTextEdit(BCalcEditNormoEura, "NormoEura")
        BindXpoTextEdit(BSpinEditPoradoveCislo, "PoradoveCislo")
        BindXpoTextEdit(BCalcEditKoeficientOp, "KoeficientOperacie")
        BindXpoTextEdit(BCalcEditMnozstvo, "KusyDobre")

        BindXpoGridLookup(BGridLookUpEditPracovnik, "Priezvisko", xpPracovnici,
                             String.Format("{0}!", "Pracovnik"),
                             New String() {"OSC", "Priezvisko", "Meno"}, 0)
        BindXpoGridLookup(BGridLookUpEditVyrobnyPrikaz, "Cislo", xpVyrobnePrikazy,
                             String.Format("{0}!", "VyrobnyPrikaz"),
                             New String() {"Cislo", "Popis", String.Format("{0}.{1}", "Sklad", "Cislo"), "Datum"}, 0)
        BindXpoGridLookup(BGridLookUpEditVyrobok, "CisloNazov", xpVyrobky,
                             String.Format("{0}!", "Vyrobok"),
                             New String() {"Cislo", "Nazov"}, 0)
        BindXpoGridLookup(BGridLookUpEditVykonovaNorma, String.Format("{0}", "PoradoveCislo"), xpVykonoveNormy,
                             String.Format("{0}!", "OperaciaVN"),
                             New String() {String.Format("{0}", "PoradoveCislo"), String.Format("{0}.{1}", "Operacia", "Kod"), String.Format("{0}.{1}", "Operacia", "Nazov")}, 0)
        BindXpoGridLookup(BGridLookUpEditOperacia, String.Format("{0}", "Kod"), xpVyrobneOperacie,
                             String.Format("{0}!", "VyrobnaOperacia"),
                             New String() {String.Format("{0}", "Kod"), String.Format("{0}", "Nazov")}, 0)

        ' The duration is typed and shown as hours and minutes.
        BTimeSpanEditNCas.Properties.EditMask = "hh:mm"
        BTimeSpanEditNCas.Properties.UseMaskAsDisplayFormat = True

        ' The norm values are displayed but cannot be typed.
        BCalcEditNormoEura.ReadOnly = True
        BCalcEditNormoMinuty.ReadOnly = True

        InitPanels()
    End Sub

    ''' <summary>
    ''' Called from Load at run time only. It limits the worker lookup to people whose organization
    ''' is the own organization from the global settings.
    ''' </summary>
    Private Sub InicializaciaData()
        xpPracovnici.FixedFilterCriteria = CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "Organizacia", "Oid"), ADE.Nastavenia.Global.VlastnaOrganizacia.Oid)
    End Sub

    Private Sub EditUkolovyListokRallevik_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        InicializaciaData()

        ' For a new record opened from a production order, the order is taken over and the product
        ' comes from the order's Polozka stock card. The ?. operator leaves Vyrobok Nothing when
        ' that item has no stock card.
        If EditMod = ObneDor.Fw.Win.EditMod.EM_NewObject AndAlso TypeOf ParentObject Is tVyrobnyPrikaz Then
            Dim vp = CType(ParentObject, tVyrobnyPrikaz)
            EditObjekt.VyrobnyPrikaz = vp
            EditObjekt.Vyrobok = vp.Polozka.SkladKarta?.Katalog
        End If

        ' Nothing here is the default Date, so only an unset date is replaced by the current time.
        If EditObjekt.Datum = Nothing Then EditObjekt.Datum = Now

        ' Focus starts on the data matrix field so a scan goes straight into it.
        Me.ActiveControl = BTextEditDataMatrix
    End Sub

    ''' <summary>
    ''' Expects +1C-order+1P-product+10-operation+1W-sequence+1M-quantity. Input missing any of the
    ''' five markers is ignored, so partial scanner input just waits for more characters.
    ''' </summary>
    Private Sub BTextEditDataMatrix_EditValueChanged(sender As Object, e As System.EventArgs) Handles BTextEditDataMatrix.EditValueChanged
        If BTextEditDataMatrix.EditValue Is Nothing Then Exit Sub

        Dim _datamatrix = BTextEditDataMatrix.EditValue.ToString
        Dim tK = "+1C-"
        Dim tV = "+1P-"
        Dim op = "+10-"
        Dim j = "+1W-"
        Dim m = "+1M-"

        If Not _datamatrix.Contains(tK) OrElse Not _datamatrix.Contains(tV) OrElse Not _datamatrix.Contains(op) OrElse Not _datamatrix.Contains(j) OrElse Not _datamatrix.Contains(m) Then Exit Sub

        Dim cisloVP As String
        Dim cisloV As String
        Dim kodOp As String
        Dim cisloPC As String
        ' All five markers are four characters long, so one length serves for each of them.
        Dim len = tK.Length
        Dim J_osc As String
        ' Parts are cut from the end: each step takes the text after a marker, then drops that
        ' marker and everything after it. For example, "+1C-15+1P-A7+10-K2+1W-3+1M-40" gives
        ' quantity "40", sequence "3", operation "K2", product "A7" and order "15".
        J_osc = _datamatrix.Substring(_datamatrix.IndexOf(m) + len)
        _datamatrix = _datamatrix.Remove(_datamatrix.IndexOf(m))
        cisloPC = _datamatrix.Substring(_datamatrix.IndexOf(j) + len)
        _datamatrix = _datamatrix.Remove(_datamatrix.IndexOf(j))
        kodOp = _datamatrix.Substring(_datamatrix.IndexOf(op) + len)
        _datamatrix = _datamatrix.Remove(_datamatrix.IndexOf(op))
        cisloV = _datamatrix.Substring(_datamatrix.IndexOf(tV) + len)
        _datamatrix = _datamatrix.Remove(_datamatrix.IndexOf(tV))
        cisloVP = _datamatrix.Substring(_datamatrix.IndexOf(tK) + len)
        _datamatrix = _datamatrix.Remove(_datamatrix.IndexOf(tK))

        'Fill data
        'VP
        Dim _vp As tVyrobnyPrikaz = New XPQuery(Of tVyrobnyPrikaz)(Me.EditUnitOfWork).Where(Function(vp As tVyrobnyPrikaz) vp.Cislo = CLng(cisloVP)).FirstOrDefault
        If _vp Is Nothing Then Throw New Exception(String.Format("VP s číslom {0} sa nenašiel", cisloVP))
        BGridLookUpEditVyrobnyPrikaz.EditValue = _vp
        'V
        Dim v As tKatalog = _vp.PolozkyVP.Cast(Of Object).Where(Function(polVP) CType(polVP, Data.tVyrobnyPrikazPol).Katalog.Cislo = cisloV).Select(Function(polVP) CType(polVP, Data.tVyrobnyPrikazPol).Katalog).FirstOrDefault()
        If v Is Nothing Then Throw New Exception(String.Format("Katalóg s číslom {0} sa nenašiel", cisloV))
        BGridLookUpEditVyrobok.EditValue = v
        'Vyk norma
        Dim _vn As tVykonovaNorma = v.VykonovaNorma.Cast(Of Object).Where(Function(vn) CType(vn, tVykonovaNorma).Operacia.Kod = kodOp AndAlso CType(vn, tVykonovaNorma).PoradoveCislo = CDec(cisloPC)).Select(Function(vn) CType(vn, tVykonovaNorma)).FirstOrDefault()
        If _vn Is Nothing Then _vn = v.VykonovaNorma.Cast(Of Object).Where(Function(vn) CType(vn, tVykonovaNorma).Operacia.Kod = kodOp).Select(Function(vn) CType(vn, tVykonovaNorma)).FirstOrDefault()
        BGridLookUpEditVykonovaNorma.EditValue = _vn
        'Op
        BGridLookUpEditOperacia.EditValue = _vn.Operacia
        'PC
        BSpinEditPoradoveCislo.EditValue = CDec(cisloPC)
        'Mnozstvo
        BCalcEditMnozstvo.EditValue = CDec(J_osc)

        ' Clearing the field readies it for the next scan; the change event this raises stops at
        ' the Nothing check at the top of the handler.
        BTextEditDataMatrix.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Typing a personal number selects the person with that OSC in the own organization; an
    ''' unknown number leaves the worker lookup unchanged.
    ''' </summary>
    Private Sub BCalcEditOSC_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditOSC.EditValueChanged
        If BCalcEditOSC.EditValue Is Nothing OrElse BCalcEditOSC.EditValue Is BCalcEditOSC.OldEditValue Then Exit Sub

        Dim osc = CInt(BCalcEditOSC.EditValue)
        Dim organ = ADE.Nastavenia.Global.VlastnaOrganizacia.Oid
        Dim _osoba = New XPQuery(Of Data.tOsoba)(Me.EditUnitOfWork).Where(Function(o As Data.tOsoba) o.Organizacia.Oid = organ AndAlso o.OSC = osc).FirstOrDefault

        If Not _osoba Is Nothing Then BGridLookUpEditPracovnik.EditValue = _osoba
    End Sub

    ''' <summary>
    ''' Mirrors the chosen worker into the OSC field. Clearing the worker sets OSC to 0, and the OSC
    ''' handler then changes the worker only if a person with OSC 0 exists.
    ''' </summary>
    Private Sub BGridLookUpEditPracovnik_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditPracovnik.EditValueChanged
        If BGridLookUpEditPracovnik.EditValue Is BGridLookUpEditPracovnik.OldEditValue Then Exit Sub

        If BGridLookUpEditPracovnik.EditValue Is Nothing Then
            BCalcEditOSC.EditValue = 0
            Exit Sub
        End If

        Dim osoba = CType(BGridLookUpEditPracovnik.EditValue, Data.tOsoba)
        BCalcEditOSC.EditValue = osoba.OSC
    End Sub

    ''' <summary>
    ''' Restricts the product lookup to the catalogs of the chosen order's items. With no order the
    ''' filter is Nothing and every product is listed.
    ''' </summary>
    Private Sub BGridLookUpEditVyrobnyPrikaz_EditValueChanged(sender As Object, e As System.EventArgs) Handles BGridLookUpEditVyrobnyPrikaz.EditValueChanged
        Dim _vp As tVyrobnyPrikaz = Nothing
        Dim _vyrobky As Guid() = {}
        If DataSpolFun.MaHodnotu(BGridLookUpEditVyrobnyPrikaz.EditValue) Then
            _vp = TryCast(BGridLookUpEditVyrobnyPrikaz.EditValue, Data.tVyrobnyPrikaz)
        End If

        Dim _filter As CriteriaOperator

        If Not _vp Is Nothing Then
            For Each vp_pol As Data.tVyrobnyPrikazPol In _vp.PolozkyVP
                If Not _vyrobky.Contains(vp_pol.SkladKarta.Katalog.Oid) Then _vyrobky.Add(vp_pol.SkladKarta.Katalog.Oid)
            Next
            _filter = New InOperator("Oid", _vyrobky)
        Else
            _filter = Nothing
        End If

        Me.xpVyrobky.FixedFilterCriteria = _filter

        ' Only after loading, and only on a real change, is the product replaced by the one
        ' NajdiObjekt finds under the new filter, both in the control and on the record. Opening
        ' an existing record therefore keeps its stored product.
        If Loaded And BGridLookUpEditVyrobnyPrikaz.OldEditValue IsNot BGridLookUpEditVyrobnyPrikaz.EditValue Then
            BGridLookUpEditVyrobok.EditValue = xpVyrobky.NajdiObjekt(_filter)
            EditObjekt.Vyrobok = xpVyrobky.NajdiObjekt(_filter)
        End If
    End Sub

    ''' <summary>
    ''' Restricts the norm lookup to the norms of the chosen product. With no product the filter is
    ''' parsed from the text of False, so the norm lookup lists nothing.
    ''' </summary>
    Private Sub BGridLookUpEditVyrobok_EditValueChanged(sender As Object, e As System.EventArgs) Handles BGridLookUpEditVyrobok.EditValueChanged
        Dim _vyrobok As tKatalog = Nothing
        If DataSpolFun.MaHodnotu(BGridLookUpEditVyrobok.EditValue) Then
            _vyrobok = TryCast(BGridLookUpEditVyrobok.EditValue, tKatalog)
        End If

        Dim _filter As CriteriaOperator

        If Not _vyrobok Is Nothing Then
            _filter = CriteriaOperator.Parse(String.Format("{0} = ?", "Vyrobok"), _vyrobok.Oid)

        Else
            _filter = CriteriaOperator.Parse(False.ToString)

        End If

        ' A product changed after loading clears the operation that was chosen for the previous
        ' product.
        If Loaded And BGridLookUpEditVyrobok.EditValue IsNot BGridLookUpEditVyrobok.OldEditValue Then
            BGridLookUpEditOperacia.EditValue = Nothing
        End If

        xpVykonoveNormy.FixedFilterCriteria = _filter
    End Sub

    ''' <summary>
    ''' p_vn holds the first norm chosen in this form, and p_vratene is True only during the handler
    ''' call that stored it. Neither is cleared elsewhere.
    ''' </summary>
    Private p_vratene As Boolean
    Private p_vn As Data.tVykonovaNorma

    ''' <summary>
    ''' Choosing a norm sets the operation from it, raising prepinac_opNastavenaCezNormu first so
    ''' the operation handler does not clear the norm again. On the first norm ever chosen, the norm
    ''' is assigned once more after the operation update. p_vratene is reset before that assignment
    ''' so the nested change does not repeat it.
    ''' </summary>
    Private Sub BGridLookUpEditVykonovaNorma_EditValueChanged(sender As Object, e As System.EventArgs) Handles BGridLookUpEditVykonovaNorma.EditValueChanged
        If MaLookUpHodnotu(BGridLookUpEditVykonovaNorma) Then
            prepinac_opNastavenaCezNormu = True

            If p_vn Is Nothing Then
                p_vratene = True
                p_vn = CType(BGridLookUpEditVykonovaNorma.EditValue, Data.tVykonovaNorma)
            End If

            BGridLookUpEditOperacia.EditValue = CType(BGridLookUpEditVykonovaNorma.EditValue, Data.tVykonovaNorma).Operacia
        End If

        If Not p_vn Is Nothing AndAlso p_vratene Then
            p_vratene = False
            BGridLookUpEditVykonovaNorma.EditValue = p_vn
        End If
    End Sub

    ''' <summary>
    ''' True only while a norm is writing the operation. The operation handler resets it at its end,
    ''' so the next operation change counts as one made directly.
    ''' </summary>
    Private prepinac_opNastavenaCezNormu As Boolean
    Private Sub BGridLookUpEditOperacia_EditValueChanged(sender As Object, e As System.EventArgs) Handles BGridLookUpEditOperacia.EditValueChanged
        ' An operation picked directly, not through a norm, clears the norm.
        If MaLookUpHodnotu(BGridLookUpEditOperacia) AndAlso prepinac_opNastavenaCezNormu = False Then
            BGridLookUpEditVykonovaNorma.EditValue = Nothing
        End If

        ' With an order on the record and both norm and operation set, the sequence number and
        ' coefficient are locked and focus moves to the quantity; otherwise both stay editable.
        If Not EditObjekt.VyrobnyPrikaz Is Nothing AndAlso MaLookUpHodnotu(BGridLookUpEditVykonovaNorma) AndAlso MaLookUpHodnotu(BGridLookUpEditOperacia) Then
            BSpinEditPoradoveCislo.ReadOnly = True
            BCalcEditKoeficientOp.ReadOnly = True

            Me.ActiveControl = BCalcEditMnozstvo
        Else
            BSpinEditPoradoveCislo.ReadOnly = False
            BCalcEditKoeficientOp.ReadOnly = False
        End If

        prepinac_opNastavenaCezNormu = False
    End Sub

    ''' <summary>
    ''' A lookup counts as filled only when its value is not Nothing, not DBNull, and its text is
    ''' not "-".
    ''' </summary>
    Private Function MaLookUpHodnotu(ByVal prvok As bGridLookUpEdit) As Boolean
        If Not prvok.EditValue Is Nothing AndAlso Not IsDBNull(prvok.EditValue) AndAlso Not prvok.EditValue.ToString = "-" Then Return True
        Return False
    End Function
End Class
End Namespace

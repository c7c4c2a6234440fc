' Settings page that shows global options from NastaveniaPuGlobal in a DevExpress property grid,
' grouped into categories. On load the grid is bound to that object, CreateRows builds the
' categories and decides which rows may be edited, then the description panel and editors are
' attached. The editor-validation handler checks the one numeric setting as the user edits. With
' Option Compare Text, the Select Case on property names compares case-insensitively.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class parPuSpecialne
    Inherits _parEcoSun
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Always accepts, so this page adds no check of its own when the base page validates; the
    ''' range check lives in the grid's ValidatingEditor handler.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parOasisVydaj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PropertyGridControl1.XpObject = NastaveniaPuGlobal
        CreateRows()
        PropertyDescriptionControl1.PropertyGrid = PropertyGridControl1
        PropertyGridControl1.InitEditors()

        ' Drops whichever row is first in the grid's top-level collection once the rows are built,
        ' before OznacGlobalnePrvky marks the remaining rows.
        Me.PropertyGridControl1.Rows.Remove(PropertyGridControl1.Rows(0))
        OznacGlobalnePrvky(PropertyGridControl1)

        PropertyGridControl1.RecordWidth = 50
    End Sub

    Private Sub CreateRows()
        ' This category keeps the literal caption "Misc" and gets no resource caption, unlike the
        ' others. The third CreateChildRow argument is True only for the first row created in each
        ' category.
        Dim lRows As DevExpress.XtraVerticalGrid.Rows.CategoryRow = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Misc")
        Me.PropertyGridControl1.CreateChildRow(lRows, NameOf(NastaveniaPuGlobal.Pocet), True)

        Dim lRowsUctovanieADPH As DevExpress.XtraVerticalGrid.Rows.CategoryRow = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Účtovanie a DPH")
        lRowsUctovanieADPH.Properties.Caption = My.Resources.NastaveniaparPuSpecialneUctovanieADPH
        Me.PropertyGridControl1.CreateChildRow(lRowsUctovanieADPH, NameOf(NastaveniaPuGlobal.GenerovatDavkuBezValidacie), True)
        Me.PropertyGridControl1.CreateChildRow(lRowsUctovanieADPH, NameOf(NastaveniaPuGlobal.DovolitOpravuGenerovanych), False)
        Me.PropertyGridControl1.CreateChildRow(lRowsUctovanieADPH, NameOf(NastaveniaPuGlobal.VypnutaOptimalizaciaGenDavok), False)
        Me.PropertyGridControl1.CreateChildRow(lRowsUctovanieADPH, NameOf(NastaveniaPuGlobal.VypnutaOptimalizaciaVykazuDPH), False)
        Me.PropertyGridControl1.CreateChildRow(lRowsUctovanieADPH, NameOf(NastaveniaPuGlobal.NekontrolovatSuladDennikHK), False)
        Me.PropertyGridControl1.CreateChildRow(lRowsUctovanieADPH, NameOf(NastaveniaPuGlobal.UcetAnalytikaMaxSize), False)
        Me.PropertyGridControl1.CreateChildRow(lRowsUctovanieADPH, NameOf(NastaveniaPuGlobal.ZmenaUdajovZauctPoklDoklad), False)

        Dim lRowsPokladna As DevExpress.XtraVerticalGrid.Rows.CategoryRow = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Pokladňa")
        lRowsPokladna.Properties.Caption = My.Resources.NastaveniaparPuSpecialnePokladna
        Me.PropertyGridControl1.CreateChildRow(lRowsPokladna, NameOf(NastaveniaPuGlobal.PokladnaPamatatPoslednyDatum), True)

        Dim lRowsRozne As DevExpress.XtraVerticalGrid.Rows.CategoryRow = New DevExpress.XtraVerticalGrid.Rows.CategoryRow("Rôzne")
        lRowsRozne.Properties.Caption = My.Resources.NastaveniaparEcosunSpecialneRozne
        Me.PropertyGridControl1.CreateChildRow(lRowsRozne, NameOf(NastaveniaPuGlobal.Odstranit0zVS), True)
        Me.PropertyGridControl1.CreateChildRow(lRowsRozne, NameOf(NastaveniaPuGlobal.NepamatatDatumBV), False)
        Me.PropertyGridControl1.CreateChildRow(lRowsRozne, NameOf(NastaveniaPuGlobal.PoznamkyZaokruhlenie), False)
        Me.PropertyGridControl1.CreateChildRow(lRowsRozne, NameOf(NastaveniaPuGlobal.NastavitDatumSEPA), False)

        ' Or evaluates both sides, so the cast of ADE to AplikaciaData runs even in developer
        ' mode. In that mode, or when the Britetix flag is set, child rows 1 and 2 are forced
        ' editable and an extra RokKontrolyZKR row is appended to the Rôzne category; otherwise
        ' that row is never created.
        If Systemove.VyvojarskyMod Or CType(Me.ADE, AplikaciaData).SpolocneAppData.Britetix Then
            lRowsUctovanieADPH.ChildRows(1).Properties.ReadOnly = False
            lRowsUctovanieADPH.ChildRows(2).Properties.ReadOnly = False
            Me.PropertyGridControl1.CreateChildRow(lRowsRozne, NameOf(NastaveniaPuGlobal.RokKontrolyZKR), False)
        Else
            ' Outside that mode, each row is made read-only only when its flag is currently False;
            ' when the flag is True, the row keeps whatever ReadOnly state it was created with.
            If Not NastaveniaPuGlobal.GenerovatDavkuBezValidacie Then lRowsUctovanieADPH.ChildRows(1).Properties.ReadOnly = True
            If Not NastaveniaPuGlobal.DovolitOpravuGenerovanych Then lRowsUctovanieADPH.ChildRows(2).Properties.ReadOnly = True
        End If

    End Sub


    Private Sub PropertyGridControl1_ValidatingEditor(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles PropertyGridControl1.ValidatingEditor
        Dim focusedRow As DevExpress.XtraVerticalGrid.Rows.EditorRow = TryCast(Me.PropertyGridControl1.FocusedRow, DevExpress.XtraVerticalGrid.Rows.EditorRow)
        If focusedRow Is Nothing Then Return
        Dim propertyName As String = focusedRow.Properties.FieldName

        ' Only UcetAnalytikaMaxSize is checked, and every other field passes unchanged. For
        ' example, "abc" fails parsing, "2" or "101" fails the range, and "3" and "100" are
        ' accepted because both bounds are inclusive.
        Select Case propertyName
            Case NameOf(NastaveniaPuGlobal.UcetAnalytikaMaxSize)
                Dim value As Integer
                If Not Integer.TryParse(e.Value.ToString(), value) Then
                    e.Valid = False
                    e.ErrorText = My.Resources.NastaveniaparPuSpecialneMaximalnyPocetZnakovUctuMusiBytCeleCislo
                ElseIf value < 3 OrElse value > 100 Then
                    e.Valid = False
                    e.ErrorText = My.Resources.NastaveniaparPuSpecialneMaximalnyPocetZnakovUctuMusiBytVRozsahu3100
                End If
        End Select

    End Sub

End Class

' Builds a settings panel where the user ticks warehouses and document types in six checked combo
' boxes, each bound to a named member of NastaveniaOasisUzivatel. On load, the panel queries
' warehouses and five groups of document types (split by movement value) from the settings' unit
' of work. It turns each result into a list of SimpleItem and binds that list to its editor, so
' each change is written straight back to the settings object. A shared display-text handler shows
' ticked items as a comma-separated list of short codes instead of the long display names.
Option Compare Text
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Public Class parOasismFENREVEL

    Inherits _parEcoSun

    ''' <summary>
    ''' Row type for the editors: ValueMember holds the record's Oid and is what gets stored,
    ''' DisplayMember is the long text shown in the drop-down, and DisplayMember2 is the short code
    ''' shown in the closed editor.
    ''' </summary>
    Private Class SimpleItem
        Public Property ValueMember As Guid
        Public Property DisplayMember As String
        Public Property DisplayMember2 As String
    End Class

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Private Sub parOasismFENREVEL_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Returns early in the designer, so no database query runs while the form is being edited.
        If Systemove.IsDesignMode Then Return

        Dim lxpqSklady = From l As tSklad In New XPQuery(Of tSklad)(NastaveniaOasisUzivatel.Uow) Order By l.Cislo
        ' ToList materializes the query into a List(Of SimpleItem), which the display-text handler
        ' relies on when it casts DataSource back to that type.
        Dim lSklady = (From l In lxpqSklady Select New SimpleItem With {.DisplayMember = l.CisloNazov,
                                                                        .DisplayMember2 = l.Cislo,
                                                                        .ValueMember = l.Oid}).ToList()

        ' Each document-type query filters on a different TypPohybu.Tpoh value and orders by Kod,
        ' so each editor offers only its own group in code order.
        Dim lxpqPrijemkaTypy = From l As tDokladTyp In New XPQuery(Of tDokladTyp)(NastaveniaOasisUzivatel.Uow) Where l.TypPohybu.Tpoh = 100 Order By l.Kod
        Dim lPrijemkaTypy = (From l In lxpqPrijemkaTypy Select New SimpleItem With {.DisplayMember = l.KodNazov,
                                                                                    .DisplayMember2 = l.Kod,
                                                                                    .ValueMember = l.Oid}).ToList()

        Dim lxpqInterna_Prijemka_Typy = From l As tDokladTyp In New XPQuery(Of tDokladTyp)(NastaveniaOasisUzivatel.Uow) Where l.TypPohybu.Tpoh = 150 Order By l.Kod
        Dim lInterna_Prijemka_Typy = (From l In lxpqInterna_Prijemka_Typy Select New SimpleItem With {.DisplayMember = l.KodNazov,
                                                                                    .DisplayMember2 = l.Kod,
                                                                                    .ValueMember = l.Oid}).ToList()

        Dim lxpqVydajkaTypy = From l As tDokladTyp In New XPQuery(Of tDokladTyp)(NastaveniaOasisUzivatel.Uow) Where l.TypPohybu.Tpoh = 200 Order By l.Kod
        Dim lVydajkaTypy = (From l In lxpqVydajkaTypy Select New SimpleItem With {.DisplayMember = l.KodNazov,
                                                                                    .DisplayMember2 = l.Kod,
                                                                                    .ValueMember = l.Oid}).ToList()

        Dim lxpqInterna_Vydajka__Typy = From l As tDokladTyp In New XPQuery(Of tDokladTyp)(NastaveniaOasisUzivatel.Uow) Where l.TypPohybu.Tpoh = 250 Order By l.Kod
        Dim lInterna_Vydajka__Typy = (From l In lxpqInterna_Vydajka__Typy Select New SimpleItem With {.DisplayMember = l.KodNazov,
                                                                                    .DisplayMember2 = l.Kod,
                                                                                    .ValueMember = l.Oid}).ToList()
        Dim lxpqInventura_Typy = From l As tDokladTyp In New XPQuery(Of tDokladTyp)(NastaveniaOasisUzivatel.Uow) Where l.TypPohybu.Tpoh = 600 Order By l.Kod
        Dim lInventura_Typy = (From l In lxpqInventura_Typy Select New SimpleItem With {.DisplayMember = l.KodNazov,
                                                                                    .DisplayMember2 = l.Kod,
                                                                                    .ValueMember = l.Oid}).ToList()

        ' Each call pairs an editor with its list and the settings member name whose value it
        ' loads and then keeps updated.
        BindCheckedComboBox(BCheckedComboBoxEditSklady, lSklady, "MoasSklady")
        BindCheckedComboBox(BCheckedComboBoxEditPE, lPrijemkaTypy, "MoasTypPE")
        BindCheckedComboBox(BCheckedComboBoxEditPI, lInterna_Prijemka_Typy, "MoasTypPI")
        BindCheckedComboBox(BCheckedComboBoxEditVE, lVydajkaTypy, "MoasTypVE")
        BindCheckedComboBox(BCheckedComboBoxEditVI, lInterna_Vydajka__Typy, "MoasTypVI")
        BindCheckedComboBox(BCheckedComboBoxEditInv, lInventura_Typy, "MoasTypINV")
    End Sub

    Private Sub BindCheckedComboBox(ByVal bCheckedComboBoxEdit As bCheckedComboBoxEdit, ByVal ldataSource As List(Of SimpleItem), ByVal dataMember As String, Optional lPohyb As Integer = - 1)
        bCheckedComboBoxEdit.Properties.DataSource = ldataSource
        bCheckedComboBoxEdit.Properties.DisplayMember = "DisplayMember"
        bCheckedComboBoxEdit.Properties.ValueMember = "ValueMember"
        ' The stored value is set explicitly before the binding is added, so the ticks match the
        ' saved settings as soon as the panel opens.
        bCheckedComboBoxEdit.SetEditValue(NastaveniaOasisUzivatel.GetMemberValue(dataMember))
        ' OnPropertyChanged pushes each change of EditValue into the settings member at once, not
        ' only when focus leaves the editor.
        bCheckedComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaOasisUzivatel, dataMember, True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        bCheckedComboBoxEdit.Select()
    End Sub

    Private Sub checkedcombobox_CustomDisplayText(ByVal sender As Object, ByVal e As CustomDisplayTextEventArgs) Handles BCheckedComboBoxEditInv.CustomDisplayText, BCheckedComboBoxEditVI.CustomDisplayText, BCheckedComboBoxEditVE.CustomDisplayText, BCheckedComboBoxEditPI.CustomDisplayText, BCheckedComboBoxEditPE.CustomDisplayText, BCheckedComboBoxEditSklady.CustomDisplayText
        ' One handler serves all six editors, so the editor and its list come from sender.
        Dim lbCheckedComboBoxEdit As bCheckedComboBoxEdit = sender
        Dim lDataSource As List(Of SimpleItem) = lbCheckedComboBoxEdit.Properties.DataSource
        Dim lCheckedItems As String = lbCheckedComboBoxEdit.Properties.GetCheckedItems

        e.DisplayText = String.Empty
        If lDataSource IsNot Nothing AndAlso Not String.IsNullOrEmpty(lCheckedItems) Then
            ' Checked values come back as one string joined by SeparatorChar, and Trim strips the
            ' spaces around each part before matching.
            Dim lItems As String() = lCheckedItems.Split(lbCheckedComboBoxEdit.Properties.SeparatorChar)
            For i As Int32 = 0 To lItems.Length - 1
                Dim lvalue As String = lItems(i)
                ' Option Compare Text makes this string comparison ignore case, so a Guid text in
                ' either case still matches.
                Dim lfirstItem As SimpleItem = lDataSource.Find(Function(x) x.ValueMember.ToString = lvalue.Trim)
                e.DisplayText = e.DisplayText + lfirstItem.DisplayMember2 + ", "
            Next
            ' This cuts the trailing ", " at the last comma; for codes 01 and 02 the text "01, 02,
            ' " becomes "01, 02".
            e.DisplayText = e.DisplayText.Remove(e.DisplayText.LastIndexOf(","))
        End If
    End Sub

    ''' <summary>
    ''' Reports the panel as valid without checking any bound value.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

End Class

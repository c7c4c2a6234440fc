' Shows a dialog that lets the user pick one report definition from the tree held by the
' TlacakObjekt, limited to the report indices passed in, and returns the choice as a
' semicolon-joined string in Vysledok. The constructor turns the allowed indices into a lookup
' string, fills XmlFiles from the tree, then binds that list to the grid lookup and preselects the
' first entry. Option Compare Text makes the = string comparisons here ignore case.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class VyberVlastneRpx

    ''' <summary>
    ''' One selectable row: Pram1 is the display text, Pram2 the report index, and Pram3 the custom
    ''' report name, or empty for a base report.
    ''' </summary>
    Public Class DefinicnyRPXObj
        Public Property Pram1 As String
        Public Property Pram2 As Integer
        Public Property Pram3 As String
        Public Sub New(lPram1 As String, lPram2 As Integer, lPram3 As String)
            Pram1 = lPram1
            Pram2 = lPram2
            Pram3 = lPram3
        End Sub
    End Class

    Private oTlacakObjekt As TlacakObjekt
    Private akeReporty() As Integer
    Private ZoznamPovolenych As String
    Private lAplikaciaWinAplikaciaDataAktualnyUzivatelLoginMeno As String
    Private lAktuUzivOid As Guid

    Public Vysledok As String
    Public XmlFiles As New BindingList(Of DefinicnyRPXObj)

    Public Sub New(lAplikaciaWin As AplikaciaWin, lTlacakObjekt As TlacakObjekt, lakeReporty() As Integer)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        If Systemove.IsDesignMode Then
            Return
        End If
        oTlacakObjekt = lTlacakObjekt
        akeReporty = lakeReporty

        ' Builds a list with a trailing separator on each entry, so {101, 205} becomes "101;205;"
        ' and is later matched with Contains on "index;".
        ZoznamPovolenych = String.Empty
        For Each lpar As Integer In akeReporty
            ZoznamPovolenych &= lpar.ToString() & ";"
        Next

        lAplikaciaWinAplikaciaDataAktualnyUzivatelLoginMeno = AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno
        lAktuUzivOid = AplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid
        ' Order matters: XmlFiles must be filled before VytvorLookupEdit binds it and picks its
        ' first item.
        dajZoznamRepx()
        VytvorLookupEdit()
        FormRozhodni()

    End Sub

    Private Sub VytvorLookupEdit()

        BGridLookUpEdit1.Properties.DataSource = XmlFiles
        BGridLookUpEdit1.Properties.DisplayMember = NameOf(DefinicnyRPXObj.Pram1)

        BGridLookUpEdit1.Properties.View.Columns.Clear()

        Dim st1 As New GridColumn
        st1.FieldName = NameOf(DefinicnyRPXObj.Pram1)
        st1.Caption = "Definícia"
        st1.VisibleIndex = 0
        st1.Width = 600
        BGridLookUpEdit1.Properties.View.Columns.Add(st1)
        ' If nothing qualified, no item is selected and the Add button stays off.
        If XmlFiles.Count > 0 Then
            BGridLookUpEdit1.EditValue = XmlFiles(0)
        Else
            BSimpleButtonPridaj.Enabled = False
        End If
        BGridLookUpEdit1.Properties.BestFitMode = BestFitMode.BestFitResizePopup
    End Sub

    ''' <summary>
    ''' Reverses the format written by pridajDoZoznamVlastne. For example, "Faktúra - Moja;101;Moja"
    ''' finds the row with index 101 and name "Moja". If no row matches, EditValue becomes Nothing,
    ''' which turns off Add. CInt throws if the second part is not numeric.
    ''' </summary>
    Friend Sub sparujdata()
        If Vysledok.IsEmpty() Then
            Return
        End If
        Dim l() As String = Vysledok.Split(";"c)
        If l.Length > 2 Then
            Dim lIndex As Integer = CInt(l(1))
            Dim lNazov As String = l(2)
            BGridLookUpEdit1.EditValue = XmlFiles.FirstOrDefault(Function(x) x.Pram2 = lIndex And x.Pram3 = lNazov)
        End If
    End Sub

    Private Sub dajZoznamRepx()
        Dim lDef As DefinicnyRPXObj
        Dim StrNode As TlacakForm.TlacakTreeItem
        For Each lPolozka As KeyValuePair(Of Integer, TlacakForm.TlacakTreeItem) In oTlacakObjekt.ZoznamVsetky
            StrNode = lPolozka.Value
            ' Tree entries with an index below 100 are never offered.
            If StrNode.Index < 100 Then Continue For
            ' If the node's own index is allowed, it is offered as a base report with an empty
            ' custom name.
            If ZoznamPovolenych.Contains(StrNode.Index.ToString + ";") Then
                lDef = New DefinicnyRPXObj(String.Format("{0}", StrNode.NodeNazov), StrNode.Index, String.Empty)
                XmlFiles.Add(lDef)
            ElseIf ZoznamPovolenych.Contains(StrNode.ParentIndex.ToString + ";") AndAlso StrNode.TypRepx = ObneDor.Fw.Data.eTypDefSub.Vlastne Then
                lDef = New DefinicnyRPXObj(String.Format("{0} - {1}", StrNode.NodeNazov, StrNode.NazovRepxVlastne), StrNode.ParentIndex, StrNode.NazovRepxVlastne)
                XmlFiles.Add(lDef)
            End If
        Next

    End Sub

    Public Sub pridajDoZoznamVlastne()
        ' OK is returned even when nothing is selected. In that case the caller gets an empty
        ' Vysledok.
        Me.DialogResult = DialogResult.OK
        If DataSpolFun.MaHodnotu(BGridLookUpEdit1.EditValue) Then
            Dim l As Object = BGridLookUpEdit1.EditValue
            Dim lDef As DefinicnyRPXObj = CType(l, DefinicnyRPXObj)
            ' The field order here is what sparujdata expects: display text, index, custom name.
            Vysledok = $"{lDef.Pram1};{lDef.Pram2};{lDef.Pram3}"
        Else
            Vysledok = String.Empty
        End If

        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridaj.Click
        pridajDoZoznamVlastne()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.DialogResult = DialogResult.Cancel
        Vysledok = String.Empty
        Me.Close()
    End Sub

    Private Sub BGridLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEdit1.EditValueChanged
        ' Add is enabled only while a row is selected.
        BSimpleButtonPridaj.Enabled = IIf(BGridLookUpEdit1.EditValue Is Nothing, False, True)
    End Sub

    Private Sub FormRozhodni()
        If XmlFiles.Count = 0 Then

        End If
    End Sub

    Private Sub FormPridajVlastneRpx_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then
            Return
        End If

    End Sub
End Class

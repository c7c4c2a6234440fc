' A dialog that lists the RTF templates stored under one key, previews the selected one, and lets
' the user rename or delete it. The constructor stores the key and creates a unit of work owned by
' the dialog. Load fills the list, and every rename or delete commits through that same unit of
' work and then rebuilds the list. Enter and double-click both end up in the OK button. The OK
' button copies the previewed RTF into the public Sablona field for the caller.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class RTFpanelSablona
  Inherits Win.bXtraForm
  ''' <summary>
  ''' O aký kľúč ide: napr. odosielateľská pošta. Načítajú sa záznamy s príslušným kľúčom.
  ''' </summary>
  ''' <remarks></remarks>
  Private Kluc As String
  ''' <summary>
  ''' Lokálne UoW
  ''' </summary>
  ''' <remarks></remarks>
  Private Uow As UnitOfWorkSun
  ''' <summary>
  ''' Zoznam šablón.
  ''' Kľúč Guid z Data.Base.Oid, Hodnota Nazov
  ''' </summary>
  ''' <remarks></remarks>
  Private Zoznam As Dictionary(Of Guid, String)
  ''' <summary>
  ''' Kvôli DX som to nechal public
  ''' </summary>
  ''' <remarks></remarks>
  Public Sablona As String

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  ''' <summary>
  ''' The icon is copied from pParentForm, so the caller must pass a form rather than Nothing.
  ''' </summary>
  Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pKluc As String)
    MyBase.New(lAplikaciaWin)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Me.Icon = pParentForm.Icon

    Me.Kluc = pKluc
    Me.Uow = New UnitOfWorkSun(lAplikaciaWin.AplikaciaData)
    ' Cancel closes without going through Koniec, so after a cancelled dialog the caller reads an
    ' empty string here rather than Nothing.
    Sablona = String.Empty

  End Sub

  ''' <summary>
  ''' Nastaví všetky šablóny daného kľúča
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub NacitajSablony()
    Dim Sablony As tPoznamkaSablona
    Dim qSablona As IEnumerable(Of tPoznamkaSablona)

    ' A new dictionary is built on every call, so rebinding after a rename or delete replaces the
    ' whole data source instead of patching it.
    Zoznam = New Dictionary(Of Guid, String)

    qSablona = From pozn In New XPQuery(Of tPoznamkaSablona)(Me.Uow) _
               Where pozn.Kluc = Me.Kluc _
               Order By pozn.Nazov _
               Select pozn

    For Each Sablony In qSablona
      Zoznam.Add(Sablony.Oid, Sablony.Nazov)
    Next Sablony

    ' Binding a Dictionary makes each list item a KeyValuePair(Of Guid, String). "Value" displays
    ' the name, and every handler casts SelectedItem back to this pair to get the Oid.
    Me.BListBoxZoznam.DisplayMember = "Value"
    Me.BListBoxZoznam.DataSource = Zoznam

    ' With no templates for the key, OK stays disabled. Enter and double-click also route through
    ' this button.
    Me.BSimpleButtonOK.Enabled = Zoznam.Count > 0
  End Sub

  ''' <summary>
  ''' Ukáže šablónu
  ''' </summary>
  ''' <param name="pOid"></param>
  ''' <remarks></remarks>
  Private Sub UkazSablonu(pOid As Guid)
    Dim Sablona As tPoznamkaSablona

    Sablona = Me.Uow.FindObjectByOid(Of tPoznamkaSablona)(pOid, False)
    ' An Oid that no longer resolves leaves the current preview as it was.
    If Sablona Is Nothing Then
      Return
    End If

    Me.RichTextBoxSablona.Rtf = Sablona.Sablona
  End Sub

  ''' <summary>
  ''' Premenuje šablónu
  ''' </summary>
  ''' <param name="pOid"></param>
  ''' <remarks></remarks>
  Private Sub PremenujSablonu(pOid As Guid)
    Dim Sablona As tPoznamkaSablona
    Dim SablonaOverenie As tPoznamkaSablona
    Dim Nazov As String = String.Empty
    Sablona = Me.Uow.FindObjectByOid(Of tPoznamkaSablona)(pOid, False)
    If Sablona Is Nothing Then
      Return
    End If

    ' A False result from the prompt ends the rename with nothing changed.
    If Not Info.ZadajText(My.Resources.Premenovanie_šablóny, My.Resources.Nový_názov, Nazov, Sablona.Nazov, False) Then
      Return
    End If

    If Nazov.IsEmpty Then
      Info.Vystraha(My.Resources.Názov_šablóny_musí_byť_zadaný)
      Return
    End If

    'overime ci medzi znamymy existuje taky nazov
    SablonaOverenie = Me.Uow.FindObject(Of tPoznamkaSablona)(CriteriaOperator.Parse(String.Concat("(", NameOf(tPoznamkaSablona.Oid), " <> ?) And (", NameOf(tPoznamkaSablona.Nazov), " = ?) And (", NameOf(tPoznamkaSablona.Kluc), " = ?)"), Sablona.Oid, Nazov, Me.Kluc))
    If Not SablonaOverenie Is Nothing Then 'uz existuje
      Info.Vystraha(My.Resources.Zadaný_názov_šablóny_už_existu0)
      Return
    End If

    Sablona.Nazov = Nazov
    ' The name is committed at once, and the list is reloaded so it shows the new name in sorted
    ' position.
    Me.Uow.CommitChanges()
    Me.NacitajSablony()
  End Sub

  ''' <summary>
  ''' Vymaze šablónu
  ''' </summary>
  ''' <param name="pOid"></param>
  ''' <remarks></remarks>
  Private Sub VymazSablonu(pOid As Guid)
    Dim Sablona As tPoznamkaSablona

    Sablona = Me.Uow.FindObjectByOid(Of tPoznamkaSablona)(pOid, False)
    If Sablona Is Nothing Then
      Return
    End If

    If Not Info.Yn(String.Format(My.Resources.Vymazať_šablónu_0, Sablona.Nazov)) Then
      Return
    End If

    ' Deletion happens only after the Yes answer, and it is committed immediately through the
    ' dialog's own unit of work.
    Sablona.Delete()
    Me.Uow.CommitChanges()
    Me.NacitajSablony()
  End Sub

  Private Sub Koniec()
    ' The result is read from the preview box, not from the stored template, so whatever the box
    ' holds at this point is returned. The template itself is not written back.
    Me.Sablona = Me.RichTextBoxSablona.Rtf
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Close()
  End Sub

  Private Sub BoloStlaceneEnter(ByRef pResetKey As Boolean)
    Me.BSimpleButtonOK.PerformClick()
    ' Setting the ByRef flag tells ProcessCmdKey that Enter was handled here.
    pResetKey = True
  End Sub

#Region "Itemy"

  Private Sub RTFpanelSablona_Load(sender As Object, e As System.EventArgs) Handles Me.Load
    Me.NacitajSablony()
  End Sub

#End Region

#Region "Klavesy"

  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
    Dim ProcessKey As Boolean = False

    Select Case keyData
      Case Keys.Enter
        BoloStlaceneEnter(ProcessKey)
    End Select

    'ak sa nema klavesa predat tak predaj prazdnu
    If ProcessKey Then msg = New System.Windows.Forms.Message()

    ' When Enter was handled, the base class receives an empty message but the same keyData, and
    ' its return value is passed on.
    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function

#End Region

#Region "ListBox"

  Private Sub BListBoxZoznam_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles BListBoxZoznam.SelectedIndexChanged
    If Me.BListBoxZoznam.SelectedItem Is Nothing Then
      Return
    End If

    Dim key As KeyValuePair(Of System.Guid, String) = CType(Me.BListBoxZoznam.SelectedItem, KeyValuePair(Of System.Guid, String))
    Me.UkazSablonu(key.Key) 'lebo je Guid to konvertuje kedze v datasource je to zoznam Of System.Guid!!! 
  End Sub

  Private Sub BListBoxZoznam_DoubleClick(sender As Object, e As EventArgs) Handles BListBoxZoznam.DoubleClick
    Me.BSimpleButtonOK.PerformClick()
  End Sub

#End Region

#Region "Buttony"

  Private Sub BSimpleButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonOK.Click
    Me.Koniec()
  End Sub

  Private Sub BSimpleButtonZrusit_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonZrusit.Click
    ' Closing here leaves DialogResult and Sablona untouched, unlike Koniec.
    Me.Close()
  End Sub

  Private Sub BarButtonItemRename_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItemRename.ItemClick
    ' Rename and delete act on the list's current selection, and they do nothing when no item is
    ' selected.
    If Me.BListBoxZoznam.SelectedItem Is Nothing Then
      Return
    End If
    Dim pKey As KeyValuePair(Of System.Guid, String) = CType(Me.BListBoxZoznam.SelectedItem, KeyValuePair(Of System.Guid, String))
    Me.PremenujSablonu(pKey.Key)
  End Sub

  Private Sub BarButtonItemDelete_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles BarButtonItemDelete.ItemClick
    If Me.BListBoxZoznam.SelectedItem Is Nothing Then
      Return
    End If

    Dim pKey As KeyValuePair(Of System.Guid, String) = CType(Me.BListBoxZoznam.SelectedItem, KeyValuePair(Of System.Guid, String))
    Me.VymazSablonu(pKey.Key)
  End Sub

#End Region

#Region "PopupMenu"
  Private Sub BListBoxZoznam_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles BListBoxZoznam.MouseDown
    ' The popup with rename and delete is not offered when the key has no templates.
    If Me.Zoznam.Count = 0 Then
      Return
    End If

    If e.Button = System.Windows.Forms.MouseButtons.Right Then
      Me.BPopupMenuSablony.ShowPopup(Control.MousePosition)
    End If
  End Sub
#End Region
End Class

Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraEditors.Repository
Imports System.Reflection
Imports System.Drawing.Printing
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering

''' <summary>
''' PropertyGridControl. Predstavlje ovladanie na rozsirene ovladanie vsetkych hodnot objektu s niektorymi 
''' uzitocnymi metodami
''' </summary>
''' <remarks></remarks>
<System.Drawing.ToolboxBitmap(GetType(PropertyGridControl))>
<System.ComponentModel.ToolboxItem(True)>
Public Class bPropertyGridControl
  Inherits DevExpress.XtraVerticalGrid.PropertyGridControl


  ''' <summary>
  ''' Fallback object shown by AddRow when SelectedObject is not set.
  ''' </summary>
  Public XpObject As Data.XPObjectObneDor

  ' metoda vytvori viditelnu property (Riadok, Row) v danom PropertyGrid, z danej Kategorie (rowCategory). Kategoria sa 
  ' nevyhnutne nemusi pouzivat, v takom priade sa riadok zaradi do hlavnej kategorie (bez kategorie)
  Public Function AddRow(ByVal pole As String, Optional ByVal rowCategory As CategoryRow = Nothing) As EditorRow
    ' Ak nie je nastaveny zobrazovany objekt, pouzijem XpObject
    If Me.SelectedObject Is Nothing Then
      ' An already assigned SelectedObject takes precedence over XpObject.
      Me.SelectedObject = XpObject
    End If

    Dim _rowForm As EditorRow

    _rowForm = New EditorRow(pole)
    ' SelectedObject must be an XPObjectObneDor; the CType throws otherwise.
    Dim _iXpObject As Data.XPObjectObneDor = CType(Me.SelectedObject, Data.XPObjectObneDor)
    ' ziskam atribut
    Dim _dxDisplayNameAttr As XPMemberInfo = (_iXpObject.ClassInfo.GetMember(pole))

    ' pole must name a member known to ClassInfo, because its attributes are read here.
    If _dxDisplayNameAttr.HasAttribute(GetType(System.ComponentModel.DXDisplayNameAttribute)) Then
      Dim _iAtributInfo As System.ComponentModel.DXDisplayNameAttribute = _dxDisplayNameAttr.GetAttributeInfo(GetType(System.ComponentModel.DXDisplayNameAttribute))
      ' The caption comes from DXDisplayName when present; otherwise the raw field name is
      ' shown.
      _rowForm.Properties.Caption = _iAtributInfo.DisplayName
    Else
      _rowForm.Properties.Caption = pole
    End If

    ' Without a category the row goes to the grid top level.
    If rowCategory Is Nothing Then
      Me.Rows.Add(_rowForm)
    Else
      rowCategory.ChildRows.Add(_rowForm)
    End If
    ' na konci vratim zaznam, na pripadne dalsie spracovanie
    Return _rowForm
  End Function

  ''' <summary>
  ''' metoda vytvori viditelny zaznam (Riadok) v kategorii (Kategoria) a nastavi vsetko potrebne. POZOR! 
  ''' predpoklada sa, ze v PropertyGride nie je iny riadok na prvej urovni, ktory nie je kategoria!
  ''' </summary>
  ''' <param name="Kategoria">riadok predstavujuci kategoriu v PropertyGride-ri</param>
  ''' <param name="Riadok">Retazec nazov pola (property), ktory chceme zobrazit v kategorii Kategoria</param>
  ''' <remarks></remarks>
  Public Sub CreateChildRow(ByVal Kategoria As CategoryRow, ByVal Riadok As String)
    ' The category must already be in the grid, because this overload does not add it.
    Call CreateChildRow(Kategoria, Riadok, False)
  End Sub
  ''' <summary>
  ''' metoda vytvori viditelny zaznam (Riadok) v kategorii (Kategoria) a nastavi vsetko potrebne. POZOR! 
  ''' Prvy = true predpoklada sa, ze v PropertyGride-ri sa tuto kategoriu zobrazuje prvykrat, a preto sa 
  ''' kategoria najprv prida do PropertyGridu
  ''' </summary>
  ''' <param name="Kategoria">riadok predstavujuci kategoriu v PropertyGride-ri</param>
  ''' <param name="Riadok">Retazec nazov pola (property), ktory chceme zobrazit v kategorii Kategoria</param>
  ''' <remarks></remarks>
  Public Function CreateChildRow(ByVal Kategoria As CategoryRow, ByVal Riadok As String, ByVal Prvy As Boolean) As DevExpress.XtraVerticalGrid.Rows.EditorRow
    ' Pass True only for the first row of each category, since every True adds the category to
    ' Rows.
    If Prvy Then
      ' musim explicitne pridat do PropertyGrid
      Me.Rows.Add(Kategoria)
    End If

    Dim _vr As EditorRow

    ' pridam riadok (ako EditorRow)
    _vr = AddRow(Riadok, Kategoria)
    ' vratim vytvoreny riadok
    Return _vr
  End Function

  ''' <summary>
  ''' vrati zobrazene pole (nie property) v kategorii (Kategoria)
  ''' </summary>
  ''' <param name="Kategoria">Kategoria, kde hladam pole HladanyNazovPola</param>
  ''' <param name="HladanyNazovPola">retazec, nazov pola (property), ktoru chcem najst</param>
  ''' <returns>Ak nenajde vrati hodnotu Nothing, ak naslo, tak vrati zaznam (Riadok)</returns>
  ''' <remarks></remarks>
  Public Function FindChildRow(ByVal Kategoria As CategoryRow, ByVal HladanyNazovPola As String) As BaseRow
    Dim _vr As BaseRow = Nothing
    ' prejdem vsetky deti
    For Each _r As BaseRow In Kategoria.ChildRows
      ' Exact, case-sensitive match on FieldName among direct children only. The first match is
      ' returned.
      If _r.Properties.FieldName.Equals(HladanyNazovPola) Then
        _vr = _r
        Exit For
      End If
    Next
    Return _vr
  End Function
  ''' <summary>
  ''' An unknown field name is silently ignored.
  ''' </summary>
  Public Sub SetReadOnlyChildRow(ByVal Kategoria As CategoryRow, ByVal NazovPola As String, ByVal IbaNaCitanie As Boolean)
    ' Najprv hladam Riadok
    Dim _riadok As BaseRow = Me.FindChildRow(CType(Kategoria, CategoryRow), NazovPola)
    ' Ak existuje tak nastavim
    If Not _riadok Is Nothing Then
      ' Iba ak prvok existuje
      _riadok.Properties.ReadOnly = IbaNaCitanie
    End If
  End Sub

  ''' <summary>
  ''' Registers editors per property type. Call this once, because each call adds the same types
  ''' to DefaultEditors again.
  ''' </summary>
  Public Sub InitEditors()
    ' Aby grid triedil polozky abecedne
    Me.OptionsBehavior.PropertySort = DevExpress.XtraVerticalGrid.PropertySort.Alphabetical
    ' Pre bool hodnotu chcem checkbox
    Dim _edBool As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
    _edBool.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Light
    Me.DefaultEditors.Add(GetType(System.Boolean), _edBool)

    Dim _edInt As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
    ' Pre typ integer pouzijem spin
    Me.DefaultEditors.Add(GetType(System.Int32), _edInt)

    Dim _edEnum As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
    ' Pre Enum pouzije combo
    Me.DefaultEditors.Add(GetType(System.Enum), _edEnum)
  End Sub

End Class

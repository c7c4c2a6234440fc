' A lookup editor that lets the user pick an RTF template for a base name, create a personal copy
' of one, or open one in a rich editor. SetParams must run first. It builds a list of SablonaItem
' entries from one predefined file plus the user files matching *_<name>.rtf, binds that list as
' the data source and enables the buttons. The selected item is mirrored into the bindable
' EditValueString (its FullNazov) through EditValueChanged, and setting EditValueString looks the
' item back up. The new and edit buttons are added in OnCreateControl and handled by index in
' Me_ButtonClick.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.IO
Imports System.IO.Path
Imports DevExpress.Snap.Extensions
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data

<ToolboxBitmap(GetType(DevExpress.XtraEditors.LookUpEdit))>
<ToolboxItem(True)>
Public Class bLookUpEditSablona
    Inherits bLookUpEditBase

    ''' <summary>
    ''' ZoznamSablon is also the lookup's DataSource. It stays Nothing until SetParams gets a
    ''' non-empty name.
    ''' </summary>
    Private ZoznamSablon As List(Of SablonaItem), NovyButton As New EditorButton, OpravaButton As New EditorButton
    Private TypDatasource As Type, DataSource As Object
    ''' <summary>
    ''' These keep the last SetParams values for OtvorEditor. AjPredmet also makes a new copy
    ''' duplicate the companion "_Predmet.rtf" file.
    ''' </summary>
    Private Postfix As String = Nothing, Sablona As String, Subdir As String, AjPredmet As Boolean
    ''' <summary>
    '''  Triggered when the EditValueString property has changed.
    ''' </summary>
    Public Event EditValueStringChanged(ByVal sender As bLookUpEditBase, ByVal value As String)

    ''' <summary>
    ''' Raised after the rich editor dialog closes, whether or not anything was saved.
    ''' </summary>
    Public Event EditSablony(ByVal sender As bLookUpEditBase)

    <Bindable(True)>
    Public Property EditValueString As String
        Get
            Return _EditValueString
        End Get
        Set(value As String)
            If Not Systemove.IsDesignMode Then
                _EditValueString = value
                ' Writes to the first binding at once, before the selection is looked up.
                If Me.DataBindings.Count > 0 Then Me.DataBindings(0).WriteValue()
                If value.IsEmpty Then
                    EditValue = Nothing
                Else

                    ' Leaves EditValue Nothing when no FullNazov matches. The resulting
                    ' EditValueChanged does not set the string again, because the values are
                    ' equal.
                    If ZoznamSablon IsNot Nothing Then EditValue = ZoznamSablon.FirstOrDefault(Function(x) x.FullNazov = value)
                End If
                RaiseEvent EditValueStringChanged(Me, value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' uznastavil makes NastavGridVyber configure the columns only once per control.
    ''' </summary>
    Private _EditValueString As String, uznastavil As Boolean = False

    Public Sub SetParams(lSablona As String, lsubdir As String, lAjPredmet As Boolean, lTypDatasource As Type, lDataSource As Object, lPostfix As String)
        ' An empty name only disables the buttons and keeps the previous list and parameters.
        If String.IsNullOrEmpty(lSablona) Then
            NastavButtons(False)
            Exit Sub
        End If
        DataSource = lDataSource
        TypDatasource = lTypDatasource
        Sablona = lSablona
        Postfix = lPostfix
        AjPredmet = lAjPredmet
        Subdir = lsubdir


        ' The same list instance is reused, so the DataSource reference does not change.
        If ZoznamSablon IsNot Nothing Then ZoznamSablon.Clear() Else ZoznamSablon = New List(Of SablonaItem)

        ' For name S and subdir D the path is <default templates dir>\D\S.rtf. The item is added
        ' even if that file does not exist.
        Dim fi As FileInfo = New FileInfo(AddBs(EditAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Data, EnumDefDir.Šablóny)) & If(lsubdir.IsEmpty, "", lsubdir & "\") & Sablona & ".rtf")

        ' The "~" prefix keeps the predefined FullNazov apart from a user file with the same file
        ' name.
        ZoznamSablon.Add(New SablonaItem With {.Nazov = GetFileNameWithoutExtension(fi.Name), .FullNazov = "~" & fi.Name, .Subor = fi.FullName, .Typ = eSablonaTyp.Preddefinovaná, .DefaultNazov = Sablona})

        ' Only the top level of the user "Šablóny" directory is searched, for files like
        ' "Moja_S.rtf".
        Dim subory() As String = FastDirectoryEnumerator.GetFilesArray(AddBs(EditAplikaciaData.Cesty.UsersDir("Šablóny", True, "", "", False)), "*_" & Sablona & ".rtf", IO.SearchOption.TopDirectoryOnly)
        For Each s As String In subory

            ZoznamSablon.Add(New SablonaItem With {.Nazov = GetFileNameWithoutExtension(s), .FullNazov = IO.Path.GetFileName(s), .Subor = s, .Typ = eSablonaTyp.Vlastná, .DefaultNazov = Sablona})
        Next
        Me.Properties.DataSource = ZoznamSablon
        NastavGridVyber()
        NastavButtons(True)

    End Sub
    ''' <summary>
    ''' Buttons 1 and 2 exist only after AddButons, so a call before OnCreateControl touches button
    ''' 0 alone.
    ''' </summary>
    Private Sub NastavButtons(ByVal lenable As Boolean)
        Me.Properties.Buttons(0).Enabled = lenable
        If Me.Properties.Buttons.Count > 1 Then
            Me.Properties.Buttons(1).Enabled = lenable
            Me.Properties.Buttons(2).Enabled = lenable
        End If
    End Sub
    Private Sub NastavGridVyber()
        If uznastavil = True Then Exit Sub
        uznastavil = True
        Me.Properties.Columns.Clear()
        ' The displayed SkratenyNazov is computed by the DefaultNazov setter of SablonaItem.
        Me.Properties.DisplayMember = "SkratenyNazov"
        Dim col As LookUpColumnInfo = Nothing
        col = New LookUpColumnInfo("SkratenyNazov")
        col.Caption = My.Resources.Názov
        Me.Properties.Columns.Add(col)
        If Not Systemove.VyvojarskyMod Then
            col = New LookUpColumnInfo("Nazov")
            col.Caption = My.Resources.Názov_súboru
            Me.Properties.Columns.Add(col)
            col = New LookUpColumnInfo("Subor")
            col.Caption = My.Resources.Cesta_k_súboru
            Me.Properties.Columns.Add(col)
        End If

    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Systemove.IsDesignMode Then Exit Sub

        SpolFun.SetReadonlyColors(Me, False)
        ' Me_ButtonClick identifies the added buttons by Index 1 and 2, so they must follow this
        ' single existing button.
        Me.Properties.Buttons(0).Kind = ButtonPredefines.Ellipsis
        AddButons()
    End Sub
    Private Sub AddButons()
        If Systemove.IsDesignMode Then Exit Sub

        NovyButton.Kind = ButtonPredefines.Glyph
        NovyButton.Tag = 1
        NovyButton.ImageOptions.Image = My.Resources.MenuBar_New
        NovyButton.Visible = True
        NovyButton.Enabled = True
        Me.Properties.Buttons.Add(NovyButton)

        OpravaButton.Kind = ButtonPredefines.Glyph
        OpravaButton.Tag = 2
        OpravaButton.ImageOptions.Image = My.Resources.MenuBar_Open
        OpravaButton.Visible = True
        OpravaButton.Enabled = True
        Me.Properties.Buttons.Add(OpravaButton)

    End Sub
    Private Sub Me_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles Me.ButtonClick
        ' Underscores in the entered name become hyphens, so "_" stays the separator before the
        ' base name: "a_b" becomes "a-b_S.rtf".
        If e.Button.Index = 1 Then 'new
            Dim newFN = "", Predmet As String = Nothing, def As String = ""
            Info.ZadajText(My.Resources.Nová_šablóna, My.Resources.Názov, def, "", False)
            ' An empty name after the prompt ends the flow with no changes.
            If Not String.IsNullOrEmpty(def) Then
                def = KorektnyNazovSuboru(def).Replace("_", "-")
                newFN = AddBs(EditAplikaciaData.Cesty.UsersDir("Šablóny", True, "", "", False)) & def & "_" & Sablona & ".rtf"
                Dim fi2 As New FileInfo(newFN)
                ' An existing user template is never overwritten.
                If fi2.Exists Then
                    Info.Zakaz(String.Format(My.Resources.Súbor_s_názvom_0_už_existuje, fi2.Name))

                    Exit Sub
                End If


                ' The selected template is copied, or the predefined one if nothing is selected.
                ' If the source file is missing, nothing is copied, but the item is still added
                ' and the editor opened.
                Dim fi As SablonaItem = EditValue
                If fi Is Nothing Then fi = ZoznamSablon.FirstOrDefault(Function(x) x.Typ = eSablonaTyp.Preddefinovaná)
                Dim fi0 As New FileInfo(fi.Subor)
                If fi2.Exists = False And fi0.Exists Then
                    My.Computer.FileSystem.CopyFile(fi0.FullName, fi2.FullName)
                    File.SetAttributes(fi2.FullName, attribute)
                End If


                If AjPredmet Then
                    ' The companion file is looked up next to the source as <Nazov>_Predmet.rtf
                    ' and copied to <def>_<S>_Predmet.rtf.
                    Dim predmetfn As String = AddBs(fi0.DirectoryName) & fi.Nazov & "_Predmet.rtf"
                    fi0 = New FileInfo(predmetfn)

                    Predmet = AddBs(EditAplikaciaData.Cesty.UsersDir("Šablóny", True, "", "", False)) & def & "_" & Sablona & "_Predmet.rtf"
                    fi2 = New FileInfo(Predmet)
                    If fi2.Exists = False And fi0.Exists Then
                        My.Computer.FileSystem.CopyFile(fi0.FullName, fi2.FullName)
                        File.SetAttributes(fi2.FullName, attribute)
                    End If

                End If

                ' attribute is Normal, so the copied file has read-only and other attributes
                ' cleared.
                If (New FileInfo(newFN)).Exists Then File.SetAttributes(newFN, attribute)
                Dim fi3 As New SablonaItem With {.Nazov = GetFileNameWithoutExtension(newFN), .FullNazov = IO.Path.GetFileName(newFN), .Subor = newFN, .Typ = eSablonaTyp.Vlastná, .DefaultNazov = Sablona}
                ZoznamSablon.Add(fi3)
                ' Selecting the new item fires EditValueChanged, which updates EditValueString and
                ' the tooltip.
                EditValue = fi3
                OtvorEditor()
            End If

        ElseIf e.Button.Index = 2 Then 'Oprava
            ' Editing happens only when an item is selected.
            If DataSpolFun.MaHodnotu(EditValue) Then
                OtvorEditor()
            End If

        End If

    End Sub
    Private Sub OtvorEditor()
        Dim fi As SablonaItem = EditValue
        Dim tf = ""
        Dim Predmet As String = Nothing
        tf = fi.Subor
        If AjPredmet Then
            Dim f = New FileInfo(tf)
            Predmet = AddBs(f.DirectoryName) & fi.Nazov & "_Predmet.rtf"
        End If

        ' The third argument tells the editor whether the file is the predefined template.
        Dim m As New RichEditorN(tf, Predmet, fi.Typ = eSablonaTyp.Preddefinovaná, EditAplikaciaWin, TypDatasource, DataSource, Postfix)
        m.SetSimpleView()
        m.ShowDialog()
        RaiseEvent EditSablony(Me)
    End Sub
    Private Sub bLookUpEditSablona_EditValueChanged(sender As Object, e As EventArgs) Handles Me.EditValueChanged
        If DataSpolFun.MaHodnotu(EditValue) Then
            Dim sab As SablonaItem = EditValue
            ' Compared first so the string and tooltip are set only on a real change.
            If EditValueString <> sab.FullNazov Then
                EditValueString = sab.FullNazov
                ToolTip = sab.Subor
            End If
        Else
            If Not EditValueString.IsEmpty Then
                EditValueString = ""
                ToolTip = ""
            End If

        End If


    End Sub

    Dim attribute As IO.FileAttributes = FileAttributes.Normal

End Class


''' <summary>
''' One template entry in the lookup list; SkratenyNazov is derived, not set directly.
''' </summary>
Public Class SablonaItem
    Public Property SkratenyNazov As String
    Public Property Nazov As String
    Public Property FullNazov As String
    Public Property Subor As String
    Public Property Typ As eSablonaTyp
    Private Property _DefaultNazov As String

    ''' <summary>
    ''' The setter reads Typ and Nazov, so those must be set before it, as every initializer in this
    ''' file does. Example: Nazov "Moja_S" with default "S" gives "Moja". Replace removes every
    ''' occurrence.
    ''' </summary>
    Public Property DefaultNazov As String
        Get
            Return _DefaultNazov
        End Get
        Set(value As String)
            _DefaultNazov = value
            If _DefaultNazov.IsEmpty Then Exit Property
            If Typ = eSablonaTyp.Preddefinovaná Then
                SkratenyNazov = My.Resources._Preddefinovaná
            Else
                SkratenyNazov = Me.Nazov.Replace(_DefaultNazov, "").Replace("_", "")

            End If

        End Set
    End Property
End Class

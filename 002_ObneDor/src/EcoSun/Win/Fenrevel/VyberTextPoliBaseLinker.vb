' Shows a dialog that maps each BaseLinker extra text field of one web shop to a public property
' of tKatalog. On load it checks the BaseLinker address and token settings and downloads the
' current extra fields. If their ID list differs from the one stored on the shop, it asks the
' user, rewrites the shop's three lists and carries existing mappings over by ID. It then builds
' one combo box per field ID. OK writes the choices back in field order and commits through the
' dialog's own unit of work. The shop's ID, name and property strings are semicolon-separated
' lists that line up by position.
Option Compare Text

Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VyberTextPoliBaseLinker
    Inherits ObneDor.Fw.Win.bXtraForm

    Private ADE As AplikaciaDataEcosun
    Private uow As UnitOfWorkEcoSun
    Private webobchod As tWebObchod
    ''' <summary>
    ''' Maps a BaseLinker field ID to its combo box. BtnOK_Click reads the selections from here, so
    ''' a duplicate ID keeps only the last combo.
    ''' </summary>
    Private propertyComboBoxes As New Dictionary(Of String, ComboBoxEdit)()

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reloads the shop by Oid inside a new unit of work, so edits and commits made here go through
    ''' this dialog's session rather than the caller's.
    ''' </summary>
    Public Sub New(ByVal pAppWin As AplikaciaWin, ByVal webobchod As tWebObchod)
        MyBase.New(pAppWin)
        ADE = pAppWin.AplikaciaData
        uow = New UnitOfWorkEcoSun(ADE)
        Me.webobchod = uow.FindObject(Of tWebObchod)(CriteriaOperator.Parse($"{NameOf(bXPObjektFw.Oid)} = ?", webobchod.Oid))
        InitializeComponent()
    End Sub

    Private Sub CreatePropertyDropdowns()
        Try
            ' A null or empty list becomes an empty array. Consecutive separators still produce
            ' empty entries, and each empty entry gets its own row.
            Dim baseIDTextFields() As String = If(String.IsNullOrEmpty(webobchod.BaseIDTextFields), Array.Empty(Of String)(), webobchod.BaseIDTextFields.Split(CChar(";")))
            If baseIDTextFields.Length = 0 Then
                Info.Oznam("Nie sú definované žiadne textové polia z BaseLinker.")
                Return
            End If

            Dim baseNameProperties() As String = If(String.IsNullOrEmpty(webobchod.BaseNameProperties), Array.Empty(Of String)(), webobchod.BaseNameProperties.Split(CChar(";")))
            Dim baseKatalogProperties() As String = If(String.IsNullOrEmpty(webobchod.BaseKatalogProperties), Array.Empty(Of String)(), webobchod.BaseKatalogProperties.Split(CChar(";")))
            Dim katalogProperties() As PropertyInfo = Me.KatalogProperties()
            Dim propertyNames As List(Of String) = katalogProperties.Select(Function(p) p.Name).OrderBy(Function(n) n).ToList()
            ' The blank first item stands for "not mapped". It is selected whenever the stored
            ' property is empty or no longer exists on tKatalog.
            propertyNames.Insert(0, "")
            propertyComboBoxes.Clear()
            ' Removes any existing controls so the form is rebuilt from scratch on every call.
            Controls.Clear()
            SuspendLayout()
            Dim buttonPanel As New Panel()
            buttonPanel.Name = "buttonPanel"
            buttonPanel.Dock = DockStyle.Bottom
            buttonPanel.Height = 60
            Dim btnCancel As New SimpleButton()
            btnCancel.Name = "btnCancel"
            btnCancel.Text = "Zrušiť"
            btnCancel.Width = 100
            btnCancel.Height = 30
            btnCancel.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            AddHandler btnCancel.Click, AddressOf BtnCancel_Click
            buttonPanel.Controls.Add(btnCancel)
            Dim btnOK As New SimpleButton()
            btnOK.Name = "btnOK"
            btnOK.Text = "OK"
            btnOK.Width = 100
            btnOK.Height = 30
            btnOK.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            AddHandler btnOK.Click, AddressOf BtnOK_Click
            buttonPanel.Controls.Add(btnOK)
            ' Repositions the buttons on every resize so they stay right-aligned, with OK to the
            ' left of Cancel. For a panel 600 wide, Cancel sits at x=490 and OK at
            ' 600-100-100-20=380.
            AddHandler buttonPanel.SizeChanged,
                Sub()
                    btnCancel.Location = New Point(buttonPanel.Width - btnCancel.Width - 10, 15)
                    btnOK.Location = New Point(buttonPanel.Width - btnOK.Width - btnCancel.Width - 20, 15)
                End Sub
            btnCancel.Location = New Point(buttonPanel.Width - btnCancel.Width - 10, 15)
            btnOK.Location = New Point(buttonPanel.Width - btnOK.Width - btnCancel.Width - 20, 15)

            Controls.Add(buttonPanel)
            Dim layoutControl As New LayoutControl()
            layoutControl.Name = "layoutControl1"
            layoutControl.Dock = DockStyle.Fill
            layoutControl.Location = New Point(0, 0)
            Dim layoutGroup = layoutControl.Root
            layoutGroup.EnableIndentsWithoutBorders = DefaultBoolean.True
            layoutGroup.GroupBordersVisible = True
            layoutGroup.Text = "Mapovanie vlastností katalógu"
            For i = 0 To baseIDTextFields.Length - 1
                Dim fieldId As String = baseIDTextFields(i)
                ' Missing names fall back to a generic label, so a name list shorter than the ID
                ' list still produces a labelled row.
                Dim fieldName As String = If(i < baseNameProperties.Length, baseNameProperties(i), $"Field {fieldId}")
                Dim currentProperty As String = If(i < baseKatalogProperties.Length, baseKatalogProperties(i), String.Empty)
                Dim combo As New ComboBoxEdit()
                combo.Name = $"comboBox_{fieldId}"
                combo.Properties.TextEditStyle = TextEditStyles.DisableTextEditor
                combo.Properties.Items.Clear()
                combo.Properties.Items.AddRange(propertyNames.ToArray())
                If Not String.IsNullOrEmpty(currentProperty) AndAlso propertyNames.Contains(currentProperty) Then
                    combo.SelectedItem = currentProperty
                Else
                    combo.SelectedIndex = 0
                End If

                propertyComboBoxes(fieldId) = combo
                Dim comboItem As LayoutControlItem = layoutGroup.AddItem()
                comboItem.Control = combo
                comboItem.Text = $"{fieldName} (ID: {fieldId})"
                comboItem.TextVisible = True
                comboItem.TextLocation = Locations.Left
            Next

            Controls.Add(layoutControl)
            ' The height grows 35 per field on a base of 200 and is capped at 800. Five fields
            ' give 375, and eighteen would give 830, so they get 800.
            Size = New Size(600, Math.Min(800, 200 + baseIDTextFields.Length * 35))
            MinimumSize = New Size(500, 300)
            Text = "Mapovanie textových polí z BaseLinker"
            ResumeLayout(True)
            PerformLayout()
            Refresh()
        Catch ex As Exception
            Info.Vystraha($"Chyba pri vytváraní UI: {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Iterates the stored ID list rather than the dictionary, so the saved property at
            ' index i always belongs to ID i.
            Dim baseIDTextFields() As String = webobchod.BaseIDTextFields.Split(CChar(";"))
            Dim selectedProperties As New List(Of String)
            For Each fieldId As String In baseIDTextFields
                If propertyComboBoxes.ContainsKey(fieldId) Then
                    ' The blank item comes back as an empty string, which is saved as "not
                    ' mapped".
                    Dim selectedProperty As String = TryCast(propertyComboBoxes(fieldId).SelectedItem, String)
                    selectedProperties.Add(If(selectedProperty, String.Empty))
                Else
                    selectedProperties.Add(String.Empty)
                End If
            Next

            ' Only the property list changes here. The ID and name lists remain as the load step
            ' left them.
            webobchod.BaseKatalogProperties = String.Join(";", selectedProperties)
            uow.CommitChanges()
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            Info.Vystraha($"Chyba pri ukladaní: {ex.Message}")
        End Try
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the property list for a new ID list by looking each new ID up among the old IDs.
    ''' For example, old IDs "1;2;3" with properties "Nazov;;Ean" and new IDs "3;4;1" give
    ''' "Ean;;Nazov".
    ''' </summary>
    Private Function MatchExistingProperties(ByVal oldIds As String, ByVal oldNames As String, ByVal oldProperties As String, ByVal newIds As String, ByVal newNames As String) As String
        If String.IsNullOrEmpty(oldIds) OrElse String.IsNullOrEmpty(newIds) Then
            ' With no old or new IDs, every new position is unmapped. New IDs "7;8" yield ";".
            Return String.Join(";", Enumerable.Repeat("", newIds.Split(";"c).Length))
        End If

        Dim oldIdsList As List(Of String) = oldIds.Split(";"c).ToList()
        Dim oldPropertiesList As List(Of String) = If(String.IsNullOrEmpty(oldProperties), New List(Of String)(), oldProperties.Split(";"c).ToList())
        Dim newIdsList As List(Of String) = newIds.Split(";"c).ToList()
        Dim idToPropertyMap As New Dictionary(Of String, String)
        For i = 0 To oldIdsList.Count - 1
            ' Old IDs beyond the end of the property list are skipped, so they map to nothing.
            If i < oldPropertiesList.Count Then idToPropertyMap(oldIdsList(i)) = oldPropertiesList(i)
        Next

        Dim newProperties As New List(Of String)
        For Each newId As String In newIdsList
            newProperties.Add(If(idToPropertyMap.ContainsKey(newId), idToPropertyMap(newId), String.Empty))
        Next

        Return String.Join(";", newProperties)
    End Function

    ''' <summary>
    ''' Uses reflection to list public instance properties, inherited ones included. These become
    ''' the choices in every combo box.
    ''' </summary>
    Private Function KatalogProperties() As PropertyInfo()
        Return GetType(tKatalog).GetProperties(BindingFlags.Instance Or BindingFlags.Public)
    End Function

    ''' <summary>
    ''' If either setting is empty, the handler returns before any dropdowns are built, leaving the
    ''' form without mapping rows.
    ''' </summary>
    Private Async Sub VyberTextPoliBase_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty() Then
            Info.Vystraha("Base url je prázdne! Prosím nastavte URL v 'Nastavenie aplikácie->Oasis->Base->Adresa'")
            Return
        End If

        If ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty() Then
            Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie->Oasis->Base->Token'")
            Return
        End If

        ' The client is disposed as soon as the download and any update have finished.
        Using klient = New BaseLinker(ADE)
            Try
                klient.Log(NameOf(VyberTextPoliBase_Load))
                Dim result = Await klient.StiahniExtraFields()
                Dim extraFieldsResult As BaseLinker.ExtraFieldsResponse = result.Item1
                ' Builds the ID and name lists in the same stored format and order, so they can be
                ' compared directly with the shop's values.
                Dim newBaseIDTextFields As String = String.Join(";", extraFieldsResult.extra_fields.Select(Function(f) f.extra_field_id))
                Dim newBaseNameProperties As String = String.Join(";", extraFieldsResult.extra_fields.Select(Function(f) f.name))
                ' Compares the joined strings, so a reordering alone also counts as a change.
                ' Option Compare Text makes the comparison ignore letter case.
                If webobchod.BaseIDTextFields <> newBaseIDTextFields Then
                    ' If the user declines, the stored lists stay as they are and the dropdowns
                    ' show the old fields.
                    If Info.Yn("Bola detekovaná zmena v textových poliach, aktualizovať polia?") = True Then
                        Dim newBaseKatalogProperties As String = MatchExistingProperties(
                            webobchod.BaseIDTextFields,
                            webobchod.BaseNameProperties,
                            webobchod.BaseKatalogProperties,
                            newBaseIDTextFields,
                            newBaseNameProperties
                        )

                        webobchod.BaseIDTextFields = newBaseIDTextFields
                        webobchod.BaseNameProperties = newBaseNameProperties
                        webobchod.BaseKatalogProperties = newBaseKatalogProperties
                        ' Commits before the UI is built, so the combo boxes read the updated
                        ' lists.
                        uow.CommitChanges()
                        Info.Oznam("Textové polia boli úspešne aktualizované.")
                    End If
                End If

                ' Runs whether or not a change was detected or accepted.
                CreatePropertyDropdowns()
            Catch ex As Exception
                ' Any failure while downloading or updating skips building the dropdowns.
                Info.Oznam($"Chyba pri načítaní textových polí: {ex.Message}")
            End Try
        End Using
    End Sub
End Class
End Namespace

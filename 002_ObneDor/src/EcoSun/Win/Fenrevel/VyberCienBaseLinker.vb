Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.Threading.Tasks
Imports System.Windows.Forms

Namespace EcoSun.Win.Fenrevel
Public Class VyberCienBaseLinker
    Inherits bXtraForm

    Private ADE As AplikaciaDataEcosun
    Private uow As UnitOfWorkEcoSun
    Private webobchod As tWebObchod


    ' Dictionary pre uchovávanie comboboxov pre jednotlivé skupiny
    Private propertyComboBoxes As New Dictionary(Of Integer, ComboBoxEdit)()

    ' Uloženie cenových skupín z BaseLinker
    Private basePriceGroups As List(Of BasePriceGroup)

    ' Trieda pre reprezentáciu cenovej skupiny
    Private Class BasePriceGroup
        ''' <summary>
        ''' Holds price_group_id as text, the same form in which it is saved and compared.
        ''' </summary>
        Public Property Id As String
        Public Property Name As String
    End Class

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal pAppWin As ObneDor.Fw.Win.AplikaciaWin, ByVal webobchod As ObneDor.EcoSun.Data.tWebObchod)

        MyBase.New(pAppWin)
        ADE = pAppWin.AplikaciaData
        uow = New UnitOfWorkEcoSun(ADE)
        ' Re-reads the shop record inside this form's own unit of work, so the commit in
        ' BtnOK_Click saves the edits made here and not the session of the passed object.
        Me.webobchod = uow.FindObject(Of tWebObchod)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(webobchod.Oid)), webobchod.Oid))


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ' Helper method na získanie všetkých CenaDph vlastností z tKatalog
    Private Function KatalogCenyProperties() As System.Reflection.PropertyInfo()
        Dim allProps = GetType(tKatalog).GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)

        ' Only properties named CenaDph and ending in a digit count as price levels. The sort is
        ' by name as text, so CenaDph10 would come before CenaDph2.
        Return allProps.Where(Function(p) p.Name.StartsWith("CenaDph", StringComparison.OrdinalIgnoreCase) _
                                        AndAlso Char.IsDigit(p.Name.Last)).OrderBy(Function(p) p.Name).Select(Function(p) p).ToArray()

    End Function

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Kontrola, či sú načítané cenové skupiny
            If basePriceGroups Is Nothing OrElse basePriceGroups.Count = 0 Then
                Info.Vystraha("Nie sú dostupné informácie o cenových skupinách.")
                Return
            End If

            ' Zisti maximálne číslo CenaDph (2,3,4,...)
            Dim maxIndex As Integer = 0
            ' Keyed by combo position, which is also the index in basePriceGroups.
            Dim selectedMappings As New Dictionary(Of Integer, (BasePriceGroup, String))

            ' Prejdi všetky ComboBoxy a nájdi aktívne mapovania
            For i As Integer = 0 To basePriceGroups.Count - 1
                If propertyComboBoxes.ContainsKey(i) Then
                    Dim selectedProperty As String = TryCast(propertyComboBoxes(i).SelectedItem, String)
                    If Not String.IsNullOrEmpty(selectedProperty) Then
                        ' The number after CenaDph is the price level, e.g. "CenaDph3" gives 3.
                        Dim index As Integer = Integer.Parse(selectedProperty.Replace("CenaDph", ""))
                        maxIndex = Math.Max(maxIndex, index)
                        selectedMappings(i) = (basePriceGroups(i), selectedProperty)
                    End If
                End If
            Next

            ' Zero means every combo is left empty, so both stored lists are cleared.
            If maxIndex = 0 Then
                webobchod.BaseNastavenieCien = String.Empty
                webobchod.BaseNastavenieCienNazvy = String.Empty
            Else
                ' Vytvor pole s potrebnou veľkosťou (maxIndex-1)
                    Dim newBaseIds(maxIndex - 1) As String
                    ' With VB upper-bound declarations these arrays have maxIndex slots, numbered
                    ' 0 to maxIndex - 1.
                    Dim newBaseNames(maxIndex - 1) As String

                    ' Inicializuj všetky položky prázdnym reťazcom
                    For j As Integer = 0 To maxIndex - 1
                        ' Unmapped slots stay empty so that the joined string keeps positions.
                        ' Slot j always means CenaDph(j + 1).
                        newBaseIds(j) = String.Empty
                        newBaseNames(j) = String.Empty
                    Next

                    ' Prejdi aktívne mapovania a vyplň SHOP_ID pole
                    For Each Item As KeyValuePair(Of Integer, (BasePriceGroup, String)) In selectedMappings
                        ' Example: CenaDph1 mapped to group 11 and CenaDph3 to group 33 give
                        ' maxIndex 3 and the saved ids "11;;33".
                        Dim priceProperty As String = Item.Value.Item2
                        ' Získaj index z CenaDphX (X-1 vzhľadom na to, že indexujeme od 0)
                        Dim targetIndex As Integer = Integer.Parse(priceProperty.Replace("CenaDph", "")) - 1
                        ' Vlož ID cenovej skupiny z BaseLinker na správnu pozíciu
                        newBaseIds(targetIndex) = Item.Value.Item1.Id
                        newBaseNames(targetIndex) = Item.Value.Item1.Name
                    Next

                    ' Použi nové pole namiesto pôvodného
                webobchod.BaseNastavenieCien = String.Join(";", newBaseIds)
                webobchod.BaseNastavenieCienNazvy = String.Join(";", newBaseNames)

            End If

            ' Only this form's unit of work is committed. On any exception the dialog stays open
            ' and nothing is closed.
            uow.CommitChanges()
            Info.Oznam("Nastavenia cien boli úspešne uložené.")
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            Info.Vystraha(String.Format("Chyba pri ukladaní: {0}", ex.Message))
        End Try
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Async Sub handlers cannot pass exceptions to a caller, so they are caught here.
    ''' </summary>
    Private Async Sub VyberCienBase_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' Počkaj kým sa dokončí načítanie cenových skupín z BaseLinker
            Await CreatePropertyDropdowns()
        Catch ex As Exception
            Info.Oznam(String.Format("Chyba pri načítaní: {0}", ex.Message))
        End Try

    End Sub

    Private Async Function CreatePropertyDropdowns() As Task
        Try
            ' Each Exit Try skips the rest of the setup, including the buttons. The form then
            ' keeps its designer layout and has no OK or Cancel.
            If ADE.Nastavenia.GlobalOasis.BaseLinkerUrl.IsEmpty() Then
                Info.Vystraha("Base url je prázdne! Prosím nastavte URL v 'Nastavenie aplikácie->Oasis->Base->Adresa'")
                Exit Try
            End If

            If ADE.Nastavenia.GlobalOasis.BaseLinkerToken.IsEmpty() Then
                Info.Vystraha("Token je prázdny! Prosím nastavte Token v 'Nastavenie aplikácie->Oasis->Base->Token'")
                Exit Try
            End If

            Using baseLinker As New BaseLinker(ADE)
                baseLinker.Log("CreatePropertyDropdowns()")

                Dim priceGroups = Await baseLinker.PricesZBase()

                ' Only the first item of the result from PricesZBase is used here.
                If priceGroups.Item1 Is Nothing OrElse priceGroups.Item1.price_groups Is Nothing Then
                    Info.Vystraha("Nepodarilo sa načítať cenové skupiny z BaseLinker.")
                    Exit Try
                End If


                ' Získaj ID cenových skupín (ktoré sú v SHOP_ID)
                basePriceGroups = New List(Of BasePriceGroup)()
                For Each Item As BaseLinker.PriceGroupBase In priceGroups.Item1.price_groups
                    Dim groupInfo = New BasePriceGroup()
                    groupInfo.Id = Item.price_group_id.ToString()
                    groupInfo.Name = Item.name.ToString()
                    basePriceGroups.Add(groupInfo)
                Next
            End Using

            ' On this path basePriceGroups is set but empty. BtnOK_Click checks for both Nothing
            ' and empty.
            If basePriceGroups.Count = 0 Then
                Info.Oznam("V BaseLinker nie sú definované žiadne cenové skupiny.")
                Exit Try
            End If

            ' Získaj aktuálne mapovania z webobchod.BaseNastavenieCien
            Dim existingShopIds As String() = If(String.IsNullOrEmpty(webobchod.BaseNastavenieCien),
                                             New String() {},
                                             webobchod.BaseNastavenieCien.Split(";"c))

            Dim existingSkupinaNazvy As String() = If(String.IsNullOrEmpty(webobchod.BaseNastavenieCienNazvy),
                                             New String() {},
                                             webobchod.BaseNastavenieCienNazvy.Split(";"c))

            ' Získaj všetky CenaDph vlastnosti, ktoré môžeme mapovať
            Dim availableProperties = KatalogCenyProperties().Select(Function(p) p.Name).OrderBy(Function(n) n).ToList()

            If availableProperties.Count = 0 Then
                Info.Vystraha("V tKatalog neboli nájdené žiadne CenaDph vlastnosti!")
                Exit Try
            End If

            ' Vyčisti staré ovládacie prvky
            propertyComboBoxes.Clear()
            ' Removes the designer layout, so only the controls built below remain on the form.
            Me.Controls.Clear()
            Me.SuspendLayout()

            ' Vytvor panel pre tlačidlá dole
            Dim buttonPanel As New Panel()
            buttonPanel.Name = "buttonPanel"
            buttonPanel.Dock = DockStyle.Bottom
            buttonPanel.Height = 60

            ' Vytvor tlačidlo Zrušiť
            Dim btnCancel As New SimpleButton()
            btnCancel.Name = "btnCancel"
            btnCancel.Text = "Zrušiť"
            btnCancel.Width = 100
            btnCancel.Height = 30
            btnCancel.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            AddHandler btnCancel.Click, AddressOf BtnCancel_Click
            buttonPanel.Controls.Add(btnCancel)

            ' Vytvor tlačidlo OK
            Dim btnOK As New SimpleButton()
            btnOK.Name = "btnOK"
            btnOK.Text = "OK"
            btnOK.Width = 100
            btnOK.Height = 30
            btnOK.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            AddHandler btnOK.Click, AddressOf BtnOK_Click
            buttonPanel.Controls.Add(btnOK)

            ' Správny poradie tlačidiel a pozicie
            AddHandler buttonPanel.SizeChanged, Sub()
                                                    ' Right-aligned row. Cancel sits 10 px from the edge
                                                    ' and OK 10 px to its left, e.g. at panel width 700
                                                    ' Cancel is at x 590 and OK at x 480.
                                                    btnCancel.Location = New Point(buttonPanel.Width - btnCancel.Width - 10, 15)
                                                    btnOK.Location = New Point(buttonPanel.Width - btnOK.Width - btnCancel.Width - 20, 15)
                                                End Sub

            ' Zobraziť inicializačné pozície
            btnCancel.Location = New Point(buttonPanel.Width - btnCancel.Width - 10, 15)
            ' The SizeChanged handler runs only on later size changes, so the first positions are
            ' set here directly.
            btnOK.Location = New Point(buttonPanel.Width - btnOK.Width - btnCancel.Width - 20, 15)

            Me.Controls.Add(buttonPanel)

            ' Vytvor nový layout control pre comboboxy
            Dim layoutControl As New DevExpress.XtraLayout.LayoutControl()
            layoutControl.Name = "layoutControl1"
            layoutControl.Dock = DockStyle.Fill
            layoutControl.Location = New Point(0, 0)
            Dim rootGroup As DevExpress.XtraLayout.LayoutControlGroup = layoutControl.Root
            rootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
            rootGroup.GroupBordersVisible = True
            rootGroup.Text = "Mapovanie cenových hladín do BaseLinker"

            ' Na mapovanie shopId -> priceProperty
            Dim shopIdToPropertyMap As New Dictionary(Of String, Integer)
            ' Mapni existujúce ShopId na indexy v poli
            For i As Integer = 0 To existingShopIds.Length - 1
                If Not String.IsNullOrEmpty(existingShopIds(i)) Then
                    ' Position i in the stored list means CenaDph(i + 1). If an id appears twice,
                    ' the later position wins.
                    shopIdToPropertyMap(existingShopIds(i)) = i
                End If
            Next

            ' Pre každú skupinu vytvor combobox zo všetkými dostupnými položkami
            For i As Integer = 0 To basePriceGroups.Count - 1
                Dim groupInfo = basePriceGroups(i)
                ' default selection
                Dim sel As String = String.Empty

                ' Nájdi zodpovedajúcu cenovú hladinu podľa ID skupiny
                If shopIdToPropertyMap.ContainsKey(groupInfo.Id) Then
                    Dim index As Integer = shopIdToPropertyMap(groupInfo.Id)
                    ' Example: an id stored at position 2 preselects CenaDph3.
                    sel = String.Format("CenaDph{0}", index + 1)
                End If

                ' Vytvor ComboBoxEdit
                Dim combo As New ComboBoxEdit()
                ' Combo i belongs to basePriceGroups(i). BtnOK_Click reads them back by the same
                ' index.
                combo.Name = String.Format("comboBox_{0}", i)
                ' Typing is disabled, so SelectedItem is always the empty entry or one of the
                ' listed CenaDph names, which the Integer.Parse calls in BtnOK_Click rely on.
                combo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

                ' Pridaj prázdnu položku
                combo.Properties.Items.Clear()
                ' The empty entry at index 0 means "not mapped", and BtnOK_Click skips it.
                combo.Properties.Items.Add("")

                ' Pridaj všetky dostupné CenaDph položky
                For Each prop As String In availableProperties
                    combo.Properties.Items.Add(prop)
                Next

                ' Nastav predvybratú hodnotu
                If Not String.IsNullOrEmpty(sel) AndAlso availableProperties.Contains(sel) Then
                    Dim itemIndex As Integer = combo.Properties.Items.IndexOf(sel)
                    If itemIndex >= 0 Then
                        combo.SelectedIndex = itemIndex
                    Else
                        combo.SelectedIndex = 0  ' Default na prvú položku (prázdna)
                    End If
                Else
                    combo.SelectedIndex = 0
                End If

                ' Ulož comboboxy pre neskorší prístup
                propertyComboBoxes(i) = combo

                ' Pridaj combobox do layout controla s popisom cenovej hladiny
                Dim layoutItem As DevExpress.XtraLayout.LayoutControlItem = rootGroup.AddItem()
                layoutItem.Control = combo
                layoutItem.Text = String.Format("{0} (ID: {1})", groupInfo.Name, groupInfo.Id)
                layoutItem.TextVisible = True
                layoutItem.TextLocation = DevExpress.Utils.Locations.Left
            Next

            ' Pridaj layout control do formulára
            Me.Controls.Add(layoutControl)

            ' Nastav veľkosť formulára podľa počtu položiek
            Me.Size = New Size(700, Math.Min(800, 200 + basePriceGroups.Count * 40))
            ' Nastav minimálnu veľkosť, aby prvky neboli príliš malé
            Me.MinimumSize = New Size(600, 300)

            ' Nastav titulok okna
            Me.Text = "Mapovanie cenových hladín do BaseLinker"

            ' Dokončiť vykreslenie
            Me.ResumeLayout(True)
            Me.PerformLayout()
            Me.Refresh()
        Catch ex As Exception
            Info.Vystraha(String.Format("Chyba pri vytváraní UI: {0}{1}{2}", ex.Message, vbCrLf, ex.StackTrace))
        End Try

        Return
    End Function
End Class
End Namespace

Option Strict On
Option Explicit On

Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils

Partial Public Module ExtensionsControl
    ''' <summary>
    ''' One shared instance of each provider serves every control. A marker must be cleared through
    ''' the matching method, because the two providers are separate and clearing one leaves a marker
    ''' set by the other.
    ''' </summary>
    Private devexpressErrorProvider As bDXErrorProvider = New bDXErrorProvider
    Private defaultWinFormsErrorProvider As New Windows.Forms.ErrorProvider

    Private Function ToVisibility(ByVal visible As Boolean) As LayoutVisibility
        ' False maps to Never, which hides the whole layout item, unlike SetContentVisible.
        Return If(visible, LayoutVisibility.Always, LayoutVisibility.Never)
    End Function

    <Extension()>
    Public Sub SetVisibility(ByVal item As LayoutControlItem, ByVal visible As Boolean)
        item.Visibility = ToVisibility(visible)
    End Sub

    <Extension()>
    Public Sub SetVisibility(ByVal items As IEnumerable(Of LayoutControlItem), ByVal visible As Boolean)
        Dim visibility = ToVisibility(visible)

        For Each item In items
            item.Visibility = visibility
        Next
    End Sub

    ''' <summary>
    ''' Vyberie možnosť zobrazenia z dostupnosti a zobrazenia v prispôsobovacom formulári
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Sub SetVisibility(ByVal item As BaseLayoutItem, ByVal visible As Boolean, ByVal showInCustomizationForm As Boolean)
        ' The single item is wrapped in an array so that every overload shares one loop.
        NastavViditelnost({item}, visible, showInCustomizationForm)
    End Sub

    ''' <summary>
    ''' Vyberie možnosť zobrazenia z dostupnosti a zobrazenia v prispôsobovacom formulári
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Sub SetVisibility(ByVal items As IEnumerable(Of LayoutControlItem), ByVal visible As Boolean, ByVal showInCustomizationForm As Boolean)
        NastavViditelnost(items, visible, showInCustomizationForm)
    End Sub

    ''' <summary>
    ''' Vyberie možnosť zobrazenia z dostupnosti a zobrazenia v prispôsobovacom formulári
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Sub SetVisibility(ByVal items As IEnumerable(Of BaseLayoutItem), ByVal visible As Boolean, ByVal showInCustomizationForm As Boolean)
        NastavViditelnost(items, visible, showInCustomizationForm)
    End Sub

    ''' <summary>
    ''' Vyberie možnosť zobrazenia z dostupnosti a zobrazenia v prispôsobovacom formulári
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Sub SetVisibility(ByVal itemsOfItems As IEnumerable(Of IEnumerable(Of BaseLayoutItem)), ByVal visible As Boolean, ByVal showInCustomizationForm As Boolean)
        For Each items In itemsOfItems
            NastavViditelnost(items, visible, showInCustomizationForm)
        Next
    End Sub

    ''' <summary>
    ''' Vyberie možnosť zobrazenia z dostupnosti a zobrazenia v prispôsobovacom formulári
    ''' </summary>
    Private Sub NastavViditelnost(ByVal items As IEnumerable(Of DevExpress.XtraLayout.BaseLayoutItem), ByVal visible As Boolean, ByVal showInCustomizationForm As Boolean)
        Dim visibility As DevExpress.XtraLayout.Utils.LayoutVisibility = ToVisibility(visible)
        For Each item In items
            item.Visibility = visibility
            ' The customization form listing is set independently, so an item can be hidden yet
            ' still listed there.
            item.ShowInCustomizationForm = showInCustomizationForm
        Next
    End Sub

    <Runtime.CompilerServices.Extension>
    Public Sub SetContentVisible(ByVal items As IEnumerable(Of LayoutControlItem), ByVal visible As Boolean)
        ' Only ContentVisible changes; Visibility and ShowInCustomizationForm stay as they were.
        For Each item In items
            item.ContentVisible = visible
        Next
    End Sub

    ''' <param name="nothingIfSelectAll">Ak je zaklinuté miesto výberu všetkého, tak bude vrátené NULL</param>
    ''' <param name="vratVsetkoAkJeZakliknuteVsetkoAleboNic">Ak je zaklinuté miesto výberu všetkého, tak zaklikne všetky položky</param>
    ''' <param name="priVratVsetkoAkJeZakliknuteVsetkoAleboNicNezaklikavajPrvky">Ak <param name="vratVsetkoAkJeZakliknuteVsetkoAleboNic"> = True následne ak NIE JE zaklinuté miesto výberu všetkého, tak Nezaklikáva všetky položky a vráti prázných zoznam</param></param>
    ''' <returns></returns>
    <Extension()>
    Public Function GetCheckedValues(ByVal control As bCheckedComboBoxEdit, ByVal Optional nothingIfSelectAll As Boolean = True,
                                     ByVal Optional vratVsetkoAkJeZakliknuteVsetkoAleboNic As Boolean = False, Optional priVratVsetkoAkJeZakliknuteVsetkoAleboNicNezaklikavajPrvky As Boolean = False) As List(Of Object)
        Dim result As List(Of Object) = Nothing

        ' či je to voľba výberu všetkých
        Dim maInterneZoznamNieVyberVsetkych As Boolean = True
        ' A select-all row is recognised only as the first row of the internal list box with value
        ' "-1" and state Checked. Any other case counts as a normal selection.
        If nothingIfSelectAll Then
            Dim selectAllItem = CType(control.InternalListBox, bCheckedListBox)?.Items(0)
            maInterneZoznamNieVyberVsetkych = selectAllItem Is Nothing OrElse
                selectAllItem.Value?.ToString <> "-1" OrElse
                selectAllItem.CheckState <> CheckState.Checked
        End If

        If maInterneZoznamNieVyberVsetkych Then
            ' This is skipped when select-all is checked, so result stays Nothing.
            result = control.Properties.Items.GetCheckedValues
        End If

        ' ak je zadaná selectAllValue a ------neni vybrany nikto- najsť najdeš vsetky-paramentrom ak sa rozhodnem vsetky hodnoty vrátim
        ' ak je zadane priVratVsetkoAkJeZakliknuteVsetkoAleboNicNezaklikavajPrvky tak vsetko vratim bez zaklinutia
        If vratVsetkoAkJeZakliknuteVsetkoAleboNic AndAlso result?.Count = 0 Then
            ' The block is reached only with an empty list. When select-all is checked, result is
            ' Nothing and the lifted comparison is not True, so Nothing is returned whatever the
            ' other flags are.
            If priVratVsetkoAkJeZakliknuteVsetkoAleboNicNezaklikavajPrvky Then
                Select Case control.Properties.DataSource?.GetType
                    ' Only a List(Of String) data source is copied. Any other type leaves result
                    ' as the empty list, and the ticks on screen never change here.
                    Case GetType(List(Of String)) : result = CType(control.Properties.DataSource, List(Of String)).Cast(Of Object).ToList()
                End Select
            Else
                ' As a side effect, the user now sees every item ticked.
                control.CheckAll()
                result = control.Properties.Items.GetCheckedValues
            End If ' select All Value
        End If

        ' For example, nothing ticked with vratVsetkoAkJeZakliknuteVsetkoAleboNic False gives
        ' Nothing, never an empty list. With it True, an empty list can be returned.
        If (result Is Nothing OrElse result.Count = 0) AndAlso Not vratVsetkoAkJeZakliknuteVsetkoAleboNic Then Return Nothing

        Return result
    End Function

    ''' <summary>
    ''' Zaškrtá položky v <paramref name="control"/> z <paramref name="checkniTietoPrvky"/>
    ''' </summary>
    ''' <param name="porovnavajPrvkyPodlaValueANieTagu">Či sa majú porovnávať pomocou Value inak Tag</param>
    <Extension()>
    Public Sub CheckValues(Of T)(ByVal control As bCheckedComboBoxEdit, ByVal checkniTietoPrvky As List(Of T), ByVal porovnavajPrvkyPodlaValueANieTagu As Boolean)
        ' Every item is set explicitly, so ticks on items absent from the list are cleared. CType
        ' throws when Value or Tag cannot convert to T, and a Nothing list throws
        ' NullReferenceException once there is at least one item.
        For Each prvok As CheckedListBoxItem In control.Properties.Items
            If porovnavajPrvkyPodlaValueANieTagu Then
                prvok.CheckState = If(checkniTietoPrvky.Contains(CType(prvok.Value, T)), CheckState.Checked, CheckState.Unchecked)
            Else
                prvok.CheckState = If(checkniTietoPrvky.Contains(CType(prvok.Tag, T)), CheckState.Checked, CheckState.Unchecked)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Nastaví ErrorProvider s červenou okrúhlou odznačkou so správou
    ''' 
    ''' Tabuľka predvolieb:
    ''' https://docs.devexpress.com/WindowsForms/2962/visual-navigation-and-data-entry/data-validation?utm_source=SupportCenter&utm_medium=website&utm_campaign=docs-feedback&utm_content=T1038896#validate-on-leave
    ''' </summary>
    ''' <param name="control">Prvok na ktorý sa odznačka prilepí</param>
    ''' <param name="sprava">Správa tooltipu</param>
    ''' <param name="typChyby">Predvolby nastavení vzhľadu, komunikačnej stratégie a podmienok zobrazenia chybového oznámenia.</param>
    '''<remarks>Použiť len pre <paramref name="control"/> typu <see cref="BaseEdit"/></remarks> 
    <Extension()>
    Public Sub NastavCervenyErrorKruzokSBielymKrizikom(ByVal control As DevExpress.XtraEditors.BaseControl, ByVal sprava As String, Optional typChyby As DevExpress.XtraEditors.DXErrorProvider.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        ' Calling this again on the same control replaces its message and type.
        devexpressErrorProvider.SetError(control, sprava, typChyby)
    End Sub

    ''' <summary>
    ''' Zruší <see cref="NastavCervenyErrorKruzokSBielymKrizikom"/> na objekte <paramref name="control"/>
    ''' </summary>
    ''' <param name="control">Prvok na ktorý sa odznačka prilepí</param>
    ''' <remarks>Použiť len pre <paramref name="control"/> typu <see cref="BaseEdit"/></remarks>
    <Runtime.CompilerServices.Extension>
    Public Sub NastavCervenyErrorKruzokSBielymKrizikom_Zrus(ByVal control As DevExpress.XtraEditors.BaseControl)
        ' Empty text with ErrorType.None removes the marker set by the method above.
        devexpressErrorProvider.SetError(control, String.Empty, DevExpress.XtraEditors.DXErrorProvider.ErrorType.None)
    End Sub

    ''' <summary>
    ''' Použiť pre komponent <see cref="BaseControl"/> ktorý nie je <see cref="BaseEdit"/> resp. nie je produktom od dexpressu
    ''' <br/> - napr. <see cref="bDxListBox"/>
    ''' <br></br><see cref="NastavCervenyErrorKruzokSBielymKrizikom"/>
    ''' </summary>
    ''' <param name="control">Prvok na ktorý sa odznačka prilepí</param>
    ''' <remarks>Použiť len pre <paramref name="control"/> <b>NIE</b> je descendant <see cref="DevExpress.XtraEditors.Repository.RepositoryItem"/></remarks>
    <Extension()>
    Public Sub NastavCervenyErrorKruzokSBielymKrizikom_NonBaseEditDescendants(ByVal control As DevExpress.XtraEditors.BaseControl, ByVal sprava As String)
        ' This is the plain WinForms provider, for controls that are not BaseEdit; clear it only
        ' with the matching _Zrus method.
        defaultWinFormsErrorProvider.SetError(control, sprava)
    End Sub

    ''' <summary>
    ''' Zruší <see cref="NastavCervenyErrorKruzokSBielymKrizikom_NonBaseEditDescendants"/> na objekte <paramref name="control"/>
    ''' </summary>
    ''' <param name="control">Prvok na ktorý sa odznačka prilepí</param>
    ''' <remarks>Použiť len pre <paramref name="control"/> <b>NIE</b> je descendant <see cref="DevExpress.XtraEditors.Repository.RepositoryItem"/></remarks>
    <Runtime.CompilerServices.Extension> Public Sub NastavCervenyErrorKruzokSBielymKrizikom_NonBaseEditDescendants_Zrus(ByVal control As DevExpress.XtraEditors.BaseControl)
        ' An empty string removes the icon for this control.
        defaultWinFormsErrorProvider.SetError(control, String.Empty)
    End Sub
End Module

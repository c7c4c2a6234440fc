' Layout control that, outside design mode, hides group borders, adjusts group backgrounds and
' replaces the built-in reset command in its context menu. It records in IsTabChanged that tabs or
' collapsible splitters changed after initialization. Through CustomLayoutControlImplementor,
' every group, item, tabbed group, splitter and empty space it creates is a b* subclass, and each
' of these lets only the property names whitelisted in LayoutSerializationHelper be serialized.
' The owning bXtraForm is told when customization opens; from the reset command, it has its saved
' layout reset and is closed.
Imports System.ComponentModel
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports System.Drawing
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Utils.Serializing


''' <remarks>IsTabChanged pokial tam je True, tak nahodit vopred pri ukladani, pretoze doslo k zmene a k prekresleniu, takze sa mohli vyuzit sirky columnov, ktore pred tym neboli vyuzite. Preto ma tato zmena vplyv na datagridview v tabe, kedze sa na dany tab prvykrat pristupuje.
''' Pokial sa nastaveni IsTabChanged tak sa mohli nahodit co najmenej vmensujuc okno alebo rozlozenie, aby nam prvotnym pritupom na tab vznikol nan datagridview zmenou datagridview objem dat, resp. columnov. tak aby sa jeho obsah zmenil zmenou metody datagridview*ReLayout ...nenahodit sa to viac krat.
'''</remarks>
<ToolboxBitmap(GetType(LayoutControl)), ToolboxItem(True)> Public Class bLayoutControl
    Inherits LayoutControl

    ''' <summary>
    ''' Set to True by a tab page change after initialization (unless IgnoreTabChange is on) and by
    ''' a moved collapsible bSplitterItem; nothing in this class sets it back to False.
    ''' </summary>
    Public IsTabChanged As Boolean
    ''' <summary>
    ''' Only ever set here, to False, by the reset command.
    ''' </summary>
    Public IsRestoredDefault As Boolean

    ''' <summary>
    ''' When True, groups keep their background under the "DevExpress Style" skin instead of being
    ''' painted white in MDI child forms.
    ''' </summary>
    Public NemenitBielePozadieDevExpressStyle As Boolean

    ''' <summary>
    ''' Switched on in OnCreateControl when the parent form is a _frmEditDetail, so tab changes
    ''' there are not recorded.
    ''' </summary>
    Public IgnoreTabChange As Boolean = False
    Public Sub New()
        ' In the designer the control keeps the base defaults.
        If Systemove.IsDesignMode Then Exit Sub

        Me.OptionsFocus.AllowFocusGroups = False
        Me.Root.GroupBordersVisible = False

    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        ' These checks run on creation rather than in the constructor, because ParentForm is
        ' Nothing while the control has no parent.
        If Not IsNothing(Me.ParentForm) Then
            ' The property grid is shown only for a bXtraForm with a current user whose
            ' LayoutPropertyGrid setting is True. If any link of the ?. chain is Nothing, the
            ' comparison yields Nothing, which AndAlso treats as False.
            If TypeOf (Me.ParentForm) Is bXtraForm AndAlso
                Not IsNothing((TryCast(Me.ParentForm, bXtraForm))?.AplikaciaData?.AktualnyUzivatel) AndAlso
                (TryCast(Me.ParentForm, bXtraForm)?.AplikaciaData?.NastaveniaFw?.Uzivatel?.LayoutPropertyGrid = True) Then
                Me.OptionsCustomizationForm.ShowPropertyGrid = True
            End If
            If TypeOf (Me.ParentForm) Is _frmEditDetail Then
                Me.IgnoreTabChange = True
            End If
        End If
    End Sub
    Private Sub ZmenaRozlozenia()
        ' Only the direct Parent is checked, so the form is notified only when the layout control
        ' sits straight on a bXtraForm, not inside another container.
        Dim tPodkladovyPrvok As Control = Parent
        If TypeOf tPodkladovyPrvok Is bXtraForm Then
            DirectCast(tPodkladovyPrvok, bXtraForm).MenilRozlozenie()
        End If
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Any exception thrown while the base disposes is swallowed.
        Try
            MyBase.Dispose(disposing)
        Catch ex As Exception
        End Try
    End Sub
    ' vytvorenie layoutItem s nazvom Lay* podla mena controlu
    Public Shadows Function VytvorLayoutItem(text As String, ctrl As Control) As LayoutControlItem
        Dim vysledny As LayoutControlItem
        ' The item is named "Lay" plus the control's name; for example, a control txtName gives an
        ' item LaytxtName.
        vysledny = MyBase.AddItem(text, ctrl)
        vysledny.Name = "Lay" + ctrl.Name
        Return vysledny
    End Function

    Public Shadows Sub ReplaceLayoutControl(LayoutItem As LayoutControlItem, NewControl As Control)
        'urobime to tak, ze v object inspectore vyhodime text z docastneho controlu
        'a dame tam text z noveho controlu
        'tak sa pouzije aj name noveho controlu
        'layout item sa pouzije ten isty
        'Ak to nebudeme robit, naraza to

        Me.BeginUpdate()

        ' The old control is first renamed with an "old" suffix so the new control can take over
        ' its name without two controls sharing it. The layout item, and with it the control's
        ' place in the layout, stays the same.
        Dim ctrl As Control = LayoutItem.Control

        Dim name As String = ctrl.Name
        ctrl.Name = ctrl.Name & "old"
        NewControl.Name = name
        LayoutItem.Control = NewControl

        ' The replaced control is disposed here, so callers must not use it afterwards;
        ' BeginUpdate/EndUpdate around the swap batch it into one update.
        ctrl.Dispose()
        Me.EndUpdate()

    End Sub

    Private Sub bLayoutControl_ControlAdded(sender As Object, e As ControlEventArgs) Handles Me.ControlAdded

    End Sub

    Private Sub bLayoutControl_ItemAdded(sender As Object, e As EventArgs) Handles Me.ItemAdded

        ' Each added tabbed group gets the page-change handler that feeds IsTabChanged.
        If TypeOf sender Is TabbedControlGroup Then
            AddHandler CType(sender, TabbedControlGroup).SelectedPageChanged, AddressOf SelectedPageChanged
        End If

        If TypeOf sender Is LayoutControlGroup Then
            Dim skupina = CType(sender, LayoutControlGroup)

            ' Groups turn white only when all three conditions hold: the default skin is
            ' "DevExpress Style", the parent form is an MDI child, and
            ' NemenitBielePozadieDevExpressStyle is False.
            If UserLookAndFeel.Default.SkinName = "DevExpress Style" Then
                If ParentForm?.IsMdiChild = True Then
                    If NemenitBielePozadieDevExpressStyle = False Then
                        skupina.AppearanceGroup.BackColor = Color.White
                    End If
                End If
            End If
            ' The group named "root" never shows borders.
            If skupina.Name = "root" Then
                skupina.GroupBordersVisible = False
            End If
        End If

    End Sub

    Public Property Visibility() As LayoutVisibility

    Private Sub SelectedPageChanged(ByVal sender As Object, ByVal e As LayoutTabPageChangedEventArgs)
        ' Page changes before initialization completes are not counted.
        If IsInitialized = True And IgnoreTabChange = False Then
            IsTabChanged = True
        End If
    End Sub

    Private Sub bLayoutControl_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If IsDisposed Then Exit Sub

        If TypeOf sender Is TabbedControlGroup Then
            RemoveHandler CType(sender, TabbedControlGroup).SelectedPageChanged, AddressOf SelectedPageChanged
        End If
    End Sub

    Private Sub UpravaContextMenu(sender As Object, e As DevExpress.XtraLayout.PopupMenuShowingEventArgs) Handles Me.PopupMenuShowing
        Dim Restat As DXMenuItem = Nothing
        ' Captions are compared in lower case against the built-in English captions "reset layout"
        ' and "customize layout". The reset item is only remembered inside the loop and removed
        ' after it, because the collection cannot change while it is being enumerated.
        For Each x As DXMenuItem In CType(e.Menu, DXSubMenuItem).Items
            If x.Caption.ToLower = "reset layout" Then
                Restat = x
            End If
            If x.Caption.ToLower = "customize layout" Then
                x.Caption = My.Resources.Upraviť_rozloženie_prvkov
            End If
        Next
        If Restat IsNot Nothing Then
            CType(e.Menu, DXSubMenuItem).Items.Remove(Restat)
        End If
        ' Add returns the new item's index, which is then used to store the sender in its Tag.
        Dim indexUJ As Integer = CType(e.Menu, DXSubMenuItem).Items.Add(New DXMenuItem(My.Resources.Obnoviť_rozloženie_prvkov, New EventHandler(AddressOf Me.UpravaContextMenu_PrvkyObnov), My.Resources.MenuBar_Refresh))
        CType(e.Menu, DXSubMenuItem).Items(indexUJ).Tag = sender
    End Sub
    Private Sub UpravaContextMenu_PrvkyObnov(sender As Object, e As EventArgs)
        ' Nothing happens unless the user confirms; the parent form is then assumed to be a
        ' bXtraForm, and DirectCast throws for any other form.
        If Not Info.Yn({My.Resources.Obnoviť_východzie_nastavenie_f, My.Resources.Všetky_zmeny_v_nastavení_prvko}) Then Exit Sub
        Dim frmActive As bXtraForm = DirectCast(ParentForm, bXtraForm)
        ' Resets the form's saved layout, turns its saving off and stops it using the new layout
        ' before closing it, so these flags are already set when the form closes.
        frmActive.LayNew.ResetDefault()
        IsRestoredDefault = False
        frmActive.VypniUlozenie = True
        frmActive.LayNewPouzit = False
        frmActive.Close()
    End Sub
    Private Sub UpravaContextMenu_VychodzieObnov(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opening the customization window is reported to the parent form through ZmenaRozlozenia.
    ''' </summary>
    Private Sub bLayoutControl_ShowCustomization(sender As Object, e As EventArgs) Handles Me.ShowCustomization

        ZmenaRozlozenia()

    End Sub
    Public Sub ZmenReadOnlyAllControls(status As DefaultBoolean)
        Me.OptionsView.IsReadOnly = status
    End Sub

    ''' <summary>
    ''' Only Prezeranie sets read-only; any other mode leaves the current setting, so this overload
    ''' never switches read-only off.
    ''' </summary>
    Public Sub ZmenReadOnlyAllControls(editmod As EditMod)
        If editmod = EditMod.Prezeranie Then
            Me.OptionsView.IsReadOnly = DefaultBoolean.True
        End If
    End Sub

    Public Overrides Sub RestoreLayoutFromXml(xmlFile As String)
        MyBase.RestoreLayoutFromXml(xmlFile)
        ' The hidden root border is reapplied after every restore, whatever the XML held.
        Me.Root.GroupBordersVisible = False
    End Sub
    Public Overrides Sub SaveLayoutToXml(xmlFile As String)
        MyBase.SaveLayoutToXml(xmlFile)
    End Sub


    ''' <summary>
    ''' Hooks in the factory below so that every layout element this control creates is one of the
    ''' b* subclasses.
    ''' </summary>
    Protected Overrides Function CreateILayoutControlImplementorCore() As LayoutControlImplementor
        Return New CustomLayoutControlImplementor(Me)
    End Function

End Class
''' <summary>
''' Factory used by bLayoutControl that makes each new group, item, tabbed group, splitter and empty
''' space an instance of the matching b* class, all of which limit serialization to
''' LayoutSerializationHelper's whitelist.
''' </summary>
Public Class CustomLayoutControlImplementor
    Inherits LayoutControlImplementor
    Public Sub New(owner As ILayoutControlOwner)
        MyBase.New(owner)
    End Sub

    Public Overrides Function CreateLayoutGroup(parent As LayoutGroup) As LayoutGroup
        Return New bLayoutControlGroup(parent)

    End Function
    Public Overrides Function CreateLayoutItem(parent As LayoutGroup) As BaseLayoutItem
        Return New bLayoutControlItem(parent)
    End Function

    Public Overrides Function CreateTabbedGroup(parent As LayoutGroup) As TabbedGroup
        Return New bTabbedGroup(parent)
    End Function

    Public Overrides Function CreateSplitterItem(parent As LayoutGroup) As SplitterItem
        Return New bSplitterItem(parent)
    End Function

    Public Overrides Function CreateEmptySpaceItem(parent As LayoutGroup) As EmptySpaceItem
        Return New bEmptySpaceItem(parent)
    End Function

End Class

''' <remarks>Pri zmene hodnot bolo nutne upravit zmena rozlozenia, inak bolo potrebne stlacit Save Layout a nastavit hodnoty.</remarks>
Public Class bEmptySpaceItem
    Inherits EmptySpaceItem
    Implements IXtraSerializableLayoutEx

    Public Sub New()
    End Sub
    Public Sub New(lg As LayoutGroup)
        MyBase.New(lg)
    End Sub


    ''' <summary>
    ''' Asked for each property during layout serialization; only whitelisted names are serialized,
    ''' and options and id do not affect the answer.
    ''' </summary>
    Public Function AllowProperty(ByVal options As OptionsLayoutBase, ByVal propertyName As String, ByVal id As Integer) As Boolean Implements IXtraSerializableLayoutEx.AllowProperty
        Return LayoutSerializationHelper.CanSerialize(propertyName)
    End Function

    ''' <summary>
    ''' Empty, so no properties are reset to defaults before a layout is restored.
    ''' </summary>
    Public Sub ResetProperties(ByVal options As OptionsLayoutBase) Implements IXtraSerializableLayoutEx.ResetProperties

    End Sub

End Class

''' <remarks>Pri zmene hodnot bolo nutne upravit zmena rozlozenia, inak bolo potrebne stlacit Save Layout a nastavit hodnoty.</remarks>
Public Class bSplitterItem
    Inherits SplitterItem
    Implements IXtraSerializableLayoutEx

    Public Sub New()
        ' The handler is attached in both constructors because the parameterless one does not
        ' chain to the other.
        AddHandler PositionChanged, AddressOf bSplitterItem_PositionChanged
    End Sub

    Public Sub New(lg As LayoutGroup)
        MyBase.New(lg)
        AddHandler PositionChanged, AddressOf bSplitterItem_PositionChanged
    End Sub


    Public Function AllowProperty(ByVal options As OptionsLayoutBase, ByVal propertyName As String, ByVal id As Integer) As Boolean Implements IXtraSerializableLayoutEx.AllowProperty
        Return LayoutSerializationHelper.CanSerialize(propertyName)
    End Function

    Public Sub ResetProperties(ByVal options As OptionsLayoutBase) Implements IXtraSerializableLayoutEx.ResetProperties

    End Sub

    Private Sub bSplitterItem_PositionChanged(sender As Object, e As EventArgs)
        ' A moved splitter counts as a layout change only when it is collapsible, the item is
        ' initialized and its owner is a bLayoutControl, which then gets IsTabChanged set.
        If Me.IsCollapsible = DefaultBoolean.True Then
            If Me.IsInitialized Then
                If TypeOf Owner Is bLayoutControl Then
                    CType(Owner, bLayoutControl).IsTabChanged = True
                End If

            End If
        End If
    End Sub

End Class

''' <remarks>Pri zmene hodnot bolo nutne upravit zmena rozlozenia, inak bolo potrebne stlacit Save Layout a nastavit hodnoty.</remarks>
Public Class bLayoutControlGroup
    Inherits LayoutControlGroup
    Implements IXtraSerializableLayoutEx
    Public Sub New()
    End Sub

    Public Sub New(lg As LayoutGroup)
        MyBase.New(lg)

    End Sub

    Public Function AllowProperty(ByVal options As OptionsLayoutBase, ByVal propertyName As String, ByVal id As Integer) As Boolean Implements IXtraSerializableLayoutEx.AllowProperty
        Return LayoutSerializationHelper.CanSerialize(propertyName)
    End Function

    Public Sub ResetProperties(ByVal options As OptionsLayoutBase) Implements IXtraSerializableLayoutEx.ResetProperties

    End Sub

End Class

''' <remarks>Pri zmene hodnot bolo nutne upravit zmena rozlozenia, inak bolo potrebne stlacit Save Layout a nastavit hodnoty.</remarks>
Public Class bLayoutControlItem
    Inherits LayoutControlItem
    Implements IXtraSerializableLayoutEx
    Public Sub New()
    End Sub

    Public Sub New(layoutControl As DevExpress.XtraLayout.LayoutControl, control As System.Windows.Forms.Control)
        MyBase.New(layoutControl, control)

    End Sub

    Public Sub New(parent As LayoutControlGroup)
        MyBase.New(parent, False)

    End Sub
    Public Function AllowProperty(ByVal options As OptionsLayoutBase, ByVal propertyName As String, ByVal id As Integer) As Boolean Implements IXtraSerializableLayoutEx.AllowProperty
        Return LayoutSerializationHelper.CanSerialize(propertyName)
    End Function

    Public Sub ResetProperties(ByVal options As OptionsLayoutBase) Implements IXtraSerializableLayoutEx.ResetProperties

    End Sub
End Class

''' <remarks>Pri zmene hodnot bolo nutne upravit zmena rozlozenia, inak bolo potrebne stlacit Save Layout a nastavit hodnoty.</remarks>
Public Class bTabbedGroup
    Inherits TabbedControlGroup
    Implements IXtraSerializableLayoutEx
    Public Sub New()
    End Sub

    Public Sub New(owner As LayoutGroup)
        MyBase.New(owner)

    End Sub
    Public Function AllowProperty(ByVal options As OptionsLayoutBase, ByVal propertyName As String, ByVal id As Integer) As Boolean Implements IXtraSerializableLayoutEx.AllowProperty
        Return LayoutSerializationHelper.CanSerialize(propertyName)
    End Function

    Public Sub ResetProperties(ByVal options As OptionsLayoutBase) Implements IXtraSerializableLayoutEx.ResetProperties

    End Sub
End Class

Public NotInheritable Class LayoutSerializationHelper
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Names are matched case-sensitively by the default string comparer; any property not listed,
    ''' such as appearance settings, is left out of serialized layouts.
    ''' </summary>
    Private Shared allowedProperties As New HashSet(Of String) From {"Size", "Name", "TypeName", "ParentName",
                                                                     "Location", "Text", "TextAlignMode", "Visibility",
                                                                     "TextLocation", "SelectedTabPageName", "TabbedGroupParentName",
                                                                     "ControlName", "Expanded", "IsCollapsed",
                                                                     "MaxSize", "MinSize", "ControlMinSize", "ControlMaxSize", "SizeConstraintsType"}

    ''' <summary>
    ''' For example, "Size" returns True, while "size" or "AppearanceGroup" returns False.
    ''' </summary>
    Public Shared Function CanSerialize(propertyName As String) As Boolean
        Dim result As Boolean = allowedProperties.Contains(propertyName)
        Return result
    End Function

End Class

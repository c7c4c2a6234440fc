' Radio-group editor that lists the eAkeZaznamyGridu values as options, and shows, hides or
' disables each one according to a per-value setting kept in nastaveniaHodnoty. The constructor
' fills those settings with defaults, and SkryEnumHodnoty and ZablokujEnumHodnoty change them. One
' of the Bind overloads then rebuilds the items from the settings, so settings must be changed
' before Bind to take effect. After binding, DisableItem and ZaklikniOznacSelectItem act directly
' on the built items. HodnotaUloz and HodnotaNacitaj save and restore the selected index through
' ControlsHodnoty, and tooltips come from the shared default tooltip controller, whose handler is
' detached on dispose.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Drawing
Imports System.ComponentModel.Design
Imports System.Data.Common
Imports System.Drawing.Imaging
Imports System.ComponentModel.Design.Serialization
Imports System.CodeDom
Imports ObneDor.Fw.Data

Imports System.Windows.Forms



<ToolboxBitmap(GetType(DevExpress.XtraEditors.RadioGroup))> _
<ToolboxItem(True)> Public Class bRadioGroupVyberZGridu
    Inherits DevExpress.XtraEditors.RadioGroup
    Implements IHodnotaPamatat

#Region "Set ToolTipu"
    ''' <summary>
    ''' The shared default controller is kept in a field so that the Disposed handler detaches from
    ''' the same instance it subscribed to.
    ''' </summary>
    Private defController As DevExpress.Utils.ToolTipController
#End Region

#Region "Nastavenie hodnot"
    ''' <summary>
    ''' Maps every eAkeZaznamyGridu value to show, hide or disable for Bind; Bind reads it through
    ''' Item, so an enum value with no entry makes Bind throw KeyNotFoundException.
    ''' </summary>
    Private nastaveniaHodnoty As Dictionary(Of eAkeZaznamyGridu, eNastavenieHodnoty)

    Private Enum eNastavenieHodnoty
        Zobrazit
        Skryt
        Zablokovat
    End Enum

#End Region

#Region "PROPERTY"

    ''' <summary>
    ''' Helper created in the constructor with this control; HodnotaUloz and HodnotaNacitaj delegate
    ''' to it.
    ''' </summary>
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

    Private _hodnotaAutomatickyPamatat As Boolean = False

    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property

#End Region



#Region "New"
    Public Sub New()
        MyBase.New()
        Me.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BackColor = Color.Transparent
        Hodnoty = New ControlsHodnoty(Me)

        ' The default controller is shared, so the handler added below must be removed in
        ' Page_Disposed, or the controller keeps this control referenced.
        defController = DevExpress.Utils.ToolTipController.DefaultController
        Dim tip As New DevExpress.Utils.SuperToolTip
        Me.ToolTipController = defController
        Me.SuperTip = tip

        AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow

        Me.Properties.Columns = 2
        ' Defaults must exist before any Bind call, because Bind looks up every enum value here.
        NaplnHodnotyDoSlovnika()

    End Sub

#End Region
    ''' <summary>
    ''' Disables an already built item whose value converts to the same integer, and does nothing
    ''' when no item has that value. A later Bind rebuilds the items from nastaveniaHodnoty, so this
    ''' change is lost unless the value is also blocked there.
    ''' </summary>
    Public Sub DisableItem(lItemToDisabled As eAkeZaznamyGridu)
        Dim item As DevExpress.XtraEditors.Controls.RadioGroupItem = Properties.Items.Where(Function(i) CInt(i.Value) = lItemToDisabled).FirstOrDefault
        If item IsNot Nothing Then
            item.Enabled = False
        End If

    End Sub

#Region "Bind"
    ''' <summary>
    ''' Rebuilds the items from the enum and the current settings; with Nebinduj False it also binds
    ''' EditValue to a list holding one EnumBindingObject per visible value.
    ''' </summary>
    Public Overloads Sub Bind(Optional Nebinduj As Boolean = False)
        Dim list As New List(Of EnumBindingObject)

        Properties.Items.Clear()

        For Each kvp As KeyValuePair(Of [Enum], String) In EnumHelper.GetListFromEnumQuick(GetType(eAkeZaznamyGridu))

            ' Hidden values get neither an item nor a list entry, so item indexes count only
            ' visible values; with the defaults, Ziadne and BezZaznamov are skipped.
            If nastaveniaHodnoty.Item(CType(kvp.Key, eAkeZaznamyGridu)) <> eNastavenieHodnoty.Skryt Then
                ' Four values get fixed captions and any other value uses the text from
                ' EnumHelper; the last constructor argument makes a Zablokovat value appear
                ' disabled.
                Select Case CType(kvp.Key, eAkeZaznamyGridu)
                    Case eAkeZaznamyGridu.AktualnyZaznam
                        Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(kvp.Key, "Aktuálny (vybrané záznamy)", Not (nastaveniaHodnoty.Item(CType(kvp.Key, eAkeZaznamyGridu)) = eNastavenieHodnoty.Zablokovat)))
                    Case eAkeZaznamyGridu.Vsetky
                        Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(kvp.Key, "Všetky záznamy", Not (nastaveniaHodnoty.Item(CType(kvp.Key, eAkeZaznamyGridu)) = eNastavenieHodnoty.Zablokovat)))
                    Case eAkeZaznamyGridu.SpolocnaZnackaX
                        Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(kvp.Key, "Označené klávesou 'X'", Not (nastaveniaHodnoty.Item(CType(kvp.Key, eAkeZaznamyGridu)) = eNastavenieHodnoty.Zablokovat)))
                    Case eAkeZaznamyGridu.VlastnaZnackaX
                        Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(kvp.Key, "Označené klávesou 'V'", Not (nastaveniaHodnoty.Item(CType(kvp.Key, eAkeZaznamyGridu)) = eNastavenieHodnoty.Zablokovat)))
                    Case Else
                        Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(kvp.Key, kvp.Value, Not (nastaveniaHodnoty.Item(CType(kvp.Key, eAkeZaznamyGridu)) = eNastavenieHodnoty.Zablokovat)))
                End Select


                Dim temp As New EnumBindingObject(kvp.Key)
                list.Add(temp)
            End If

        Next

        If Not Nebinduj Then
            Me.DataBindings.Add("EditValue", list, "EnumProperty")
        End If

        ' Each enabled item overwrites SelectedIndex in turn, so the last enabled item ends up
        ' selected; if no item is enabled, no assignment is made.
        For Each item As DevExpress.XtraEditors.Controls.RadioGroupItem In Properties.Items
            If item.Enabled Then
                Me.SelectedIndex = Me.Properties.Items.GetItemIndexByValue(item.Value)
            End If
        Next
    End Sub
#End Region

#Region "Bind string with EditCollection"
    ''' <summary>
    ''' Builds the items without the internal list, then binds EditValue to lDataMember of the
    ''' caller's object, with formatting on and the source updated on every property change.
    ''' </summary>
    Public Overloads Sub Bind(lDataMember As String, lEditCollection As Object)
        Me.Bind(True)
        Me.DataBindings.Add("EditValue", lEditCollection, lDataMember, True, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)

        ' Replaces the last-enabled choice made by Bind(True) with the first item.
        Me.SelectedIndex = 0

    End Sub
#End Region

#Region "Ulož"
    ''' <summary>
    ''' Saves the position, not the enum value, so a restore after different values are hidden can
    ''' land on a different option.
    ''' </summary>
    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz

        Hodnoty.HodnotaUloz(Me.SelectedIndex)

    End Sub
#End Region

#Region "Načítaj"
    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj

        ' The current index goes to the helper, and the Object result is converted implicitly when
        ' assigned to SelectedIndex.
        Dim loValue As Object = Hodnoty.HodnotaNacitaj(Me.SelectedIndex)
        Me.SelectedIndex = loValue


    End Sub
#End Region


    Private Sub lToolTipController_BeforeShow(sender As Object, e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(ToolTipController) Then
            Exit Sub
        End If
        ' Shows the field-name tooltip for this control when the shared controller raises its
        ' event.
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsNothing(Me.defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
    End Sub

    ''' <summary>
    ''' Defaults show every value except Ziadne and BezZaznamov, which start hidden.
    ''' </summary>
    Private Sub NaplnHodnotyDoSlovnika()

        nastaveniaHodnoty = New Dictionary(Of eAkeZaznamyGridu, eNastavenieHodnoty)

        nastaveniaHodnoty.Add(eAkeZaznamyGridu.AktualnyZaznam, eNastavenieHodnoty.Zobrazit)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.OznaceneZaznamy, eNastavenieHodnoty.Zobrazit)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.SpolocnaAleboVlastnaZnackaX, eNastavenieHodnoty.Zobrazit)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.SpolocnaASucasneVlastnaZnackaX, eNastavenieHodnoty.Zobrazit)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.SpolocnaZnackaX, eNastavenieHodnoty.Zobrazit)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.VlastnaZnackaX, eNastavenieHodnoty.Zobrazit)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.Vsetky, eNastavenieHodnoty.Zobrazit)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.OznaceneZaznamyAleboAktualnyZaznam, eNastavenieHodnoty.Zobrazit)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.Ziadne, eNastavenieHodnoty.Skryt)
        nastaveniaHodnoty.Add(eAkeZaznamyGridu.BezZaznamov, eNastavenieHodnoty.Skryt)

    End Sub

    ''' <summary>
    ''' Marks values hidden for the next Bind; the last call for a value wins, so hiding a blocked
    ''' value hides it.
    ''' </summary>
    Sub SkryEnumHodnoty(ParamArray lEnumValues() As eAkeZaznamyGridu)
        If lEnumValues.Length > 0 Then
            For i = 0 To lEnumValues.Length - 1
                nastaveniaHodnoty.Item(lEnumValues(i)) = eNastavenieHodnoty.Skryt
            Next
        End If
    End Sub

    ''' <summary>
    ''' Marks values to appear disabled on the next Bind, overwriting an earlier hide.
    ''' </summary>
    Sub ZablokujEnumHodnoty(ParamArray lEnumValues() As eAkeZaznamyGridu)
        If lEnumValues.Length > 0 Then
            For i = 0 To lEnumValues.Length - 1
                nastaveniaHodnoty.Item(lEnumValues(i)) = eNastavenieHodnoty.Zablokovat
            Next
        End If
    End Sub

    ''' <summary>
    ''' Matches by comparing ToString text, so an item is found when its value has the same name as
    ''' hodnota.
    ''' </summary>
    Public Sub ZaklikniOznacSelectItem(hodnota As eAkeZaznamyGridu)
        Me.SelectedIndex = Me.Properties.Items.IndexOf(Me.Properties.Items.FirstOrDefault(Function(f) f.Value.ToString() = hodnota.ToString()))
    End Sub

End Class

' Edit-detail form that binds editors to fields of Data.tMJ, shows a clickable caption link to the
' official Peppol code list, and repairs saved layouts when they are upgraded. When a layout is
' upgraded from versions "4", "5" or "6", the upgrade handler keeps it and sets shared flags.
' Other versions are reset by the base class. The Peppol repositioning runs later through
' BeginInvoke once the window handle exists. It is queued either from the upgrade handler or from
' OnHandleCreated, and the flag makes it run only once.
Option Compare Text

Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditMJ
    Inherits _frmEditDetail
    Public Sub New()

        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Base construction comes first, then InitializeComponent, so the editors exist before
    ''' InitProperties binds them.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub
    ''' <summary>
    ''' NameOf ties each editor to a tMJ property at compile time, so renaming a property breaks the
    ''' build instead of a binding.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCislo, NameOf(Data.tMJ.Kod))
        BindXpoTextEdit(Peppol, NameOf(Data.tMJ.PepppolKod))
        BindXpoTextEdit(BTextEditCislo2, NameOf(Data.tMJ.KodJazyk2))
        BindXpoTextEdit(BTextEditCislo3, NameOf(Data.tMJ.KodJazyk3))
        BindXpoTextEdit(BTextEditCislo4, NameOf(Data.tMJ.KodJazyk4))
        BindXpoTextEdit(BTextEditNazov, NameOf(Data.tMJ.Nazov))
        BindXpoTextEdit(BCalcEditKoefPreStitky, NameOf(Data.tMJ.KoeficientPreTlacStitkov))
        BindXpoCheckEdit(BCheckEditNedelitelna, NameOf(Data.tMJ.Nedelitelna))
        InitPanels()

    End Sub

    Private Sub EditKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim kvi = "https://docs.peppol.eu/poacc/billing/3.0/codelist/UNECERec20/"
        With BEmptySpaceItemLinkPeppol
            .TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            .AllowHtmlStringInCaption = True
            .CustomizationFormText = "Oficiálny zoznam"
            .TextVisible = True
            .Text = $"<href={kvi}>Oficiálny zoznam</href>"
            .OptionsToolTip.ToolTip = kvi.Replace("https://", "")
        End With
        ' Clicking the item opens the address through the shell's default handler.
        AddHandler BEmptySpaceItemLinkPeppol.Click, Sub() Process.Start(kvi)
    End Sub

    Private ObnovitPeppolPoLayoutu As Boolean

    Private DoplnitPeppolPoLayoutu As Boolean
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        If e.PreviousVersion <> "4" AndAlso e.PreviousVersion <> "5" AndAlso e.PreviousVersion <> "6" Then
            MyBase.LayoutUpgradeReset(sender, e)
            Return
        End If
        ' If no hidden-item list is supplied, the Peppol item is not restored into the layout.
        DoplnitPeppolPoLayoutu = CType(e.NewHiddenItems, Object()) IsNot Nothing AndAlso CType(e.NewHiddenItems, Object()).Contains(layPeppol)
        ObnovitPeppolPoLayoutu = True
        ' Without a handle, BeginInvoke cannot run, so OnHandleCreated queues the work instead.
        If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf ObnovPeppolPoLayoutu))
    End Sub


    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
        If ObnovitPeppolPoLayoutu Then BeginInvoke(New MethodInvoker(AddressOf ObnovPeppolPoLayoutu))
    End Sub
    Private Sub ObnovPeppolPoLayoutu()
        ' Clearing the flag makes any second queued call return here.
        If IsDisposed OrElse Not ObnovitPeppolPoLayoutu Then Return
        ObnovitPeppolPoLayoutu = False

        ' An item already in the layout is only moved above EmptySpaceItem1. A hidden item is
        ' re-attached to this form's Peppol editor and restored.
        If layPeppol.Parent IsNot Nothing Then
            If EmptySpaceItem1.Parent IsNot Nothing Then layPeppol.Move(EmptySpaceItem1, DevExpress.XtraLayout.Utils.InsertType.Top)
        Else
            If DoplnitPeppolPoLayoutu Then
                If layPeppol.Owner Is Nothing Then layPeppol.Owner = BLayoutControl1
                layPeppol.Control = Me.Peppol
                If EmptySpaceItem1.Parent IsNot Nothing Then
                    layPeppol.RestoreFromCustomization(EmptySpaceItem1, DevExpress.XtraLayout.Utils.InsertType.Top)
                Else
                    layPeppol.RestoreFromCustomization(BLayoutControl1.Root)
                End If
            End If
        End If
        If layPeppol.Parent Is Nothing Then Return
        ' If the parent is not a group, g is Nothing and the AddItem calls below are skipped.
        Dim g = TryCast(layPeppol.Parent, DevExpress.XtraLayout.LayoutControlGroup)
        ' The spacer ends up above the Peppol item and the link item to its right.
        If BEmptySpaceItem1.Parent IsNot Nothing Then
            BEmptySpaceItem1.Move(layPeppol, DevExpress.XtraLayout.Utils.InsertType.Top)
        Else
            g?.AddItem(BEmptySpaceItem1, layPeppol, DevExpress.XtraLayout.Utils.InsertType.Top)
        End If
        If BEmptySpaceItemLinkPeppol.Parent IsNot Nothing Then
            BEmptySpaceItemLinkPeppol.Move(layPeppol, DevExpress.XtraLayout.Utils.InsertType.Right)
        Else
            g?.AddItem(BEmptySpaceItemLinkPeppol, layPeppol, DevExpress.XtraLayout.Utils.InsertType.Right)
        End If

    End Sub

End Class
End Namespace

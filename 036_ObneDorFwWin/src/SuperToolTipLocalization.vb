' Translates DevExpress bar tooltips and XPO display names through the assembly's resource file by
' turning each original text into a resource key. SuperToolTipLoadText walks the items of a bar's
' manager and rewrites each SuperTip item's text with ml_stringSuperToolTip. That function builds
' the key, looks it up in the shared ResourceManager created by the module constructor, and keeps
' the original text when GetString returns Nothing. Every lookup also appends the key and the
' original text to NameResources and ValueResources, which only SuperToolTipLoadText resets.
Imports System.Resources.ResourceManager
Imports System.Reflection

Imports DevExpress.XtraBars

Module SuperToolTipLocalization
    Private RootNamespace As String = "ObneDor.Fw.Win"
    Private ResMgr As Resources.ResourceManager
    Private NameResources As String = ""
    Private ValueResources As String = ""

    ''' <summary>
    ''' The module constructor runs once, before first use. RootNamespace is set to a non-empty
    ''' value above, so resources are read from "ObneDor.Fw.Win.Resources" in this assembly.
    ''' </summary>
    Sub New()
        'Does the class already has a namespace, 
        'than use it as prefix for the resource file

        If RootNamespace.Length > 0 Then
            ResMgr = New Resources.ResourceManager((RootNamespace & ".Resources"), System.Reflection.Assembly.GetExecutingAssembly)
        Else
            ResMgr = New Resources.ResourceManager("Resources", System.Reflection.Assembly.GetExecutingAssembly)
        End If
    End Sub
    Public Sub SuperToolTipLoadText(ByVal lBar As Bar)
        NameResources = ""
        ValueResources = ""

        ' Covers every item registered with the bar's manager, not only those placed on lBar. Only
        ' the four item types tested below are handled, and items without a SuperTip are skipped.
        For Each it In lBar.Manager.Items
            If TypeOf it Is BarButtonItem AndAlso IsNothing(it.SuperTip) = False Then
                For Each itx In CType(it, BarBaseButtonItem).SuperTip.Items
                    itx.Text = ml_stringSuperToolTip(itx.Text.ToString)
                Next
            ElseIf TypeOf it Is BarSubItem AndAlso IsNothing(it.SuperTip) = False Then
                For Each itx In CType(it, BarSubItem).SuperTip.Items
                    itx.Text = ml_stringSuperToolTip(itx.Text.ToString)
                Next
            ElseIf TypeOf it Is BarCheckItem AndAlso IsNothing(it.SuperTip) = False Then
                For Each itx In CType(it, BarCheckItem).SuperTip.Items
                    itx.Text = ml_stringSuperToolTip(itx.Text.ToString)
                Next
            ElseIf TypeOf it Is BarEditItem AndAlso IsNothing(it.SuperTip) = False Then
                For Each itx In CType(it, BarEditItem).SuperTip.Items
                    itx.Text = ml_stringSuperToolTip(itx.Text.ToString)
                Next
            End If
        Next
    End Sub

    Function ml_stringSuperToolTip(ByVal StringID As String) As String

        Dim retval As String = ""

        ' Keys use at most the first 30 characters, so two texts that start with the same 30
        ' characters map to the same key.
        If StringID.Length > 30 Then
            retval = StringID.Substring(0, 30)
        Else
            retval = StringID
        End If

        ' For example, "Save file (Ctrl+S)" becomes "Save_file_(Ctrl+S)" and then
        ' "Save_file_CtrlS".
        retval = retval.Replace(" ", "_")
        retval = retval.Replace("-", "").Replace(":", "") _
            .Replace("+", "").Replace(",", "") _
            .Replace("(", "").Replace(")", "") _
            .Replace("!", "").Replace(".", "") _
            .Replace("*", "").Replace("/", "")

        ' These are pipe-separated logs of every key and source text looked up since the last
        ' reset.
        NameResources = NameResources & retval & "|"
        ValueResources = ValueResources & StringID & "|"

        Dim res As String = String.Empty

        Try
            ' GetString returns Nothing for a missing key, and the check below then keeps the
            ' original text. Any exception from the lookup is caught and ignored.
            res = ResMgr.GetString(retval)
        Catch ex As Exception
            ' nenasiel preklad
        End Try
        If IsNothing(res) = False Then
            retval = res
        Else
            retval = StringID
        End If
        Return retval
    End Function
End Module


''' <summary>
''' Translates the display name once, when the attribute is constructed, using the same key rules as
''' the tooltips and adding to the same logs.
''' </summary>
Class ml_DisplayNameAttribute
    Inherits DevExpress.Xpo.DisplayNameAttribute

    Public Sub New(ByVal StringID As String)
        MyBase.New(ml_stringSuperToolTip(StringID))
    End Sub
End Class

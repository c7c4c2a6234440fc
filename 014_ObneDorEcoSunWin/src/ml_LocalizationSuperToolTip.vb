' Translates the captions and tooltip texts of DevExpress bar buttons, and XPO display names,
' through the executing assembly's resources. It builds each lookup key from the displayed text
' itself. The module constructor creates the ResourceManager once. SuperToolTipLoadText clears two
' accumulators and sends each text to ml_stringSuperToolTip. That function derives the key,
' appends key and original text to the accumulators, and returns the resource value or the
' original. ml_DisplayNameAttribute uses the same lookup when an attribute is constructed.
Imports DevExpress.XtraBars
Module SuperToolTipLocalization

    Dim RootNamespace As String = "ObneDor.EcoSun.Win"
    Dim ResMgr As System.Resources.ResourceManager
    Dim NameResources As String = String.Empty
    Dim ValueResources As String = String.Empty
    Sub New()
        ' With the namespace set, resources are looked up under "ObneDor.EcoSun.Win.Resources" in
        ' the executing assembly.
        If RootNamespace.Length > 0 Then
            ResMgr = New System.Resources.ResourceManager(RootNamespace & ".Resources", System.Reflection.Assembly.GetExecutingAssembly)
        Else
            ResMgr = New System.Resources.ResourceManager("Resources", System.Reflection.Assembly.GetExecutingAssembly)
        End If
    End Sub
    ''' <summary>
    ''' Doplneny BarItem pre nacitanie superTooltip-ov pri ukladani tool tip pre BarItem hlavneho menu
    ''' </summary>
    Sub SuperToolTipLoadText(ByVal lBarButtonItem As BarButtonItem)
        ' The accumulators are cleared per button, so afterwards they hold only that button's keys
        ' and texts.
        NameResources = String.Empty
        ValueResources = String.Empty
        ' When a super tip exists, only its items are translated and the caption stays unchanged.
        If Not IsNothing(lBarButtonItem.SuperTip) Then
            Dim itm As Object
            ' Items are typed as Object, so Text is read and written through late binding.
            For Each itm In lBarButtonItem.SuperTip.Items
                itm.Text = ml_stringSuperToolTip(itm.Text.ToString)
            Next
        Else
            If Not IsNothing(lBarButtonItem.Caption) Then
                lBarButtonItem.Caption = ml_stringSuperToolTip(lBarButtonItem.Caption.ToString)
            End If
        End If
    End Sub
    'Function  ml_stringSuperToolTip 
    Public Function ml_stringSuperToolTip(ByVal StringID As String) As String

        Dim enStringID As String = String.Empty
        ' The key is cut to 30 characters before cleaning, so two long texts with the same start
        ' share one key.
        If StringID.Length > 30 Then
            enStringID = StringID.Substring(0, 30)
        Else
            enStringID = StringID
        End If

        ' Spaces become underscores and the listed punctuation is dropped, e.g. "Save: file
        ' (copy)" becomes "Save_file_copy".
        enStringID = enStringID.Replace(" ", "_")
        enStringID = enStringID.Replace("-", String.Empty).Replace(":", String.Empty).Replace("+", String.Empty).Replace(",", String.Empty).Replace("(", String.Empty).Replace(")", String.Empty).Replace("!", String.Empty).Replace(".", String.Empty).Replace("*", String.Empty).Replace("/", String.Empty)

        NameResources = NameResources & enStringID & "|"
        ValueResources = ValueResources & StringID & "|"

        Dim ls As String = ResMgr.GetString(enStringID)
        ' A missing resource returns Nothing, and then the original text is shown untranslated.
        If Not IsNothing(ls) Then
            enStringID = ls
        Else
            enStringID = StringID
        End If
        Return enStringID
    End Function
End Module
Friend Class ml_DisplayNameAttribute
    Inherits DevExpress.Xpo.DisplayNameAttribute
    Public Sub New(ByVal StringID As String)
        MyBase.New(ml_stringSuperToolTip(StringID))
    End Sub
End Class

' Base class for menu sections that fold their own DevExpress toolbars into a target bar and
' switch items on or off. The bMDIMain object given to the constructor performs each merge through
' HlavneMenuSpojit, while subclasses supply BarManager and override the empty hooks.
Partial Public Class MenuMain
    Public MainHlavneOkno As bMDIMain
    Public Sub New()

        MyBase.New()
    End Sub


    ''' <summary>
    ''' Merging needs MainHlavneOkno, which the parameterless constructor leaves as Nothing.
    ''' </summary>
    Public Sub New(ByVal lMainHlavneOkno As bMDIMain)
        MyBase.New()
        MainHlavneOkno = lMainHlavneOkno
    End Sub


    Public Overridable ReadOnly Property BarManager As DevExpress.XtraBars.BarManager

    Public Sub MergeToolbars(ByVal mainBar As DevExpress.XtraBars.Bar, ByVal merge As Boolean)
        MergeToolbars(mainBar, BarManager, merge)
    End Sub

    Private Sub MergeToolbars(ByVal targetBar As DevExpress.XtraBars.Bar, ByVal sourceBarManager As DevExpress.XtraBars.BarManager, ByVal merge As Boolean)

        If targetBar Is Nothing Then
            Return
        End If

        ' When merge is False, targetBar.UnMerge runs once for each source bar, and the hidden
        ' source bars are not shown again here.
        For Each bar As DevExpress.XtraBars.Bar In sourceBarManager.Bars
            If merge Then
                MainHlavneOkno.HlavneMenuSpojit(targetBar, bar)
                bar.Visible = False
            Else
                targetBar.UnMerge()
            End If
        Next
    End Sub

    Public Overridable Sub ZmenaObdobia()

    End Sub

    Public Overridable Sub NastavVisibility()


    End Sub


    ''' <summary>
    ''' Maps True to Always and False to Never.
    ''' </summary>
    Public Overridable Function NastavVisibility(ByVal akaHodnotaVisibility As Boolean) As DevExpress.XtraBars.BarItemVisibility
        If akaHodnotaVisibility = False Then Return DevExpress.XtraBars.BarItemVisibility.Never

        Return DevExpress.XtraBars.BarItemVisibility.Always

    End Function
End Class

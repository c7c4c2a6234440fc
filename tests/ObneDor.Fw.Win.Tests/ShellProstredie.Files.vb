Partial Public NotInheritable Class ShellProstredie
    ''' <summary>
    ''' The persistent classes of the loaded data assemblies go into the data dictionary, as a product's
    ''' AplikaciaData does in its DajDictionarySun (041 collects every loaded ObneDor data assembly), so that
    ''' the conversion at the start creates their tables (tZalohovanie among them).
    ''' </summary>
    Public Sub ZberTriedDat()
        AppData.DictionarySun.CollectClassInfos(GetType(tZalohovanie).Assembly)
    End Sub

    ''' <summary>Clicks the main window's menu item of that designer name, as a user picks it.</summary>
    Public Shared Sub KlikniMenu(okno As bMDIMain, meno As String)
        okno.BarManagerMdi.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = meno).PerformClick()
    End Sub

    ''' <summary>Pumps messages until podmienka holds or sekund pass.</summary>
    Public Shared Function Pockaj(podmienka As Func(Of Boolean), Optional sekund As Integer = 30) As Boolean
        Dim koniec = Date.Now.AddSeconds(sekund)
        While Not podmienka()
            If Date.Now > koniec Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function
End Class

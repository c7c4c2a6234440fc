' Grid panel for the general notifications history whose Info button explains the overview and
' names the settings (check interval in seconds and which users see notifications) that govern
' them.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridVseobecneNotifikacie

    Public Sub New()
        ' Toto volanie je vyžadované Windows Form Designer. 
        InitializeComponent()
        ' Tu vo funkcii initilalizeComponent pridajte všetky inicializačné zmeny.
    End Sub

    Private Sub BarButtonItemInfo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemInfo.ItemClick
        Info.Oznam("História všeobecných notifikácií",
    "Prehľad zobrazuje všeobecné notifikácie pre jednotlivých používateľov vrátane už zobrazených oznámení." & vbCrLf & vbCrLf &
    "Nastavenia → EcoSun špeciálne:" & vbCrLf &
    "Všeobecné notifikácie - interval kontrolovania v sekundách" & vbCrLf &
    "Všeobecné notifikácie - používatelia, ktorým ich zobrazovať")
    End Sub


End Class

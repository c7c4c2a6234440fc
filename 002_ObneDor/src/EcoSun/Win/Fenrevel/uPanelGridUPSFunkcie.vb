' Runs the UPS shipping workflow over a grid of tDokladVE documents. It generates a UPS file from
' rows not yet sent, uploads the latest generated file over FTP, toggles the sent and printed
' flags on the focused row, and prints the label and summary reports. Keyboard shortcuts and
' ribbon buttons both call the same private methods. Changes are saved either through
' SaveAndCommit on one document or through Uow.CommitChanges for a batch, and RefreshGrid always
' follows so the grid shows the new flags. File generation and FTP upload first check that the UPS
' directory is configured and can be created.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridUPSFunkcie

    ''' <summary>
    ''' Typed access to the application data; the UPS settings are read from it under
    ''' Nastavenia.GlobalOasis.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return oAplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Debetny item v gride
    ''' </summary>
    Public ReadOnly Property EditDoklad As tDokladVE
        Get
            ' With no focused row this returns Nothing, which callers check before toggling flags.
            ' DirectCast throws if the focused object is some other type.
            If FocusedObject Is Nothing Then Return Nothing
            Return DirectCast(FocusedObject, tDokladVE)
        End Get
    End Property

#Region "Servisne"
    Public Overrides Sub Tlac(ByVal cimTlacim As Integer)
        ' cimTlacim picks which report row registered in TlacakObjektUPS.NaplnZoznam is opened,
        ' for example 601 for labels or 602 for the summary; the empty string passes no custom
        ' report.
        Dim lTlacakParametreEcoSun = New TlacakParametreEcoSun(Me, oAplikaciaWin)
        Dim lTlacakObjektEcoSun = New TlacakObjektUPS(lTlacakParametreEcoSun, cimTlacim, "", oAplikaciaWin)
        Dim lTlacakForm = New TlacakForm(oAplikaciaWin, lTlacakObjektEcoSun, True)
        lTlacakForm.NeprepinajNic = True
        lTlacakForm.ShowDialog()
    End Sub

#End Region

#Region "Funkcie panela"

    ''' <summary>
    ''' Walks row handles 0 to RowCount-1 and keeps the documents that satisfy pPodmienka. TryCast
    ''' skips rows that are not tDokladVE, and an empty grid yields an empty list.
    ''' </summary>
    Private Function VratZoznamGrid(ByVal pPodmienka As Func(Of tDokladVE, Boolean)) As List(Of tDokladVE)
        Dim vZoznam As New List(Of tDokladVE)
        Dim pox As tDokladVE
        For r As Integer = 1 To GridView.RowCount
            pox = TryCast(GridView.GetRow(r - 1), tDokladVE)
            If pox IsNot Nothing Then
                If pPodmienka(pox) Then vZoznam.Add(pox)
            End If
        Next
        Return vZoznam
    End Function

    Private Sub GenerovanieSuboru()
        If ADE.Nastavenia.GlobalOasis.UPSAdresar.IsEmpty Then
            Vystraha("V parametroch UPS nie je nastavený adresár pre generovanie súboru!")
            Exit Sub
        End If
        If Not ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(ADE.Nastavenia.GlobalOasis.UPSAdresar, True) Then
            Vystraha($"Nie je možné vytvoriť adresár ""{ADE.Nastavenia.GlobalOasis.UPSAdresar}""!")
            Exit Sub
        End If
        ' Only rows not yet flagged as sent are exported, so a row is not written to a second file
        ' unless its flag is toggled back.
        Dim vTriedeno As List(Of tDokladVE) = VratZoznamGrid(Function(x) Not x.UPSPoslane)
        If vTriedeno.Count = 0 Then
            Vystraha("Žiadne záznamy pre generovanie súboru!")
            Exit Sub
        End If
        Dim vGenerovanie As New GenerovanieUPS(ADE, vTriedeno, ADE.Nastavenia.GlobalOasis.UPSAdresar)
        ' Rows are flagged as sent only after Generovat returns True, so a failed run leaves them
        ' unsent and a retry includes them again. One CommitChanges persists all the flags
        ' together.
        If vGenerovanie.Generovat Then
            For Each pox As tDokladVE In vTriedeno
                pox.UPSPoslane = True
            Next
            Uow.CommitChanges()
            RefreshGrid()
            Oznam("Súbor pre UPS bol vygenerovaný.")
        Else
            Vystraha("Súbor pre UPS nebol vygenerovaný!")
        End If
    End Sub

    Private Sub UlozPoZmen()
        ' Saves the focused document, refreshes the grid, then moves to the next row, so pressing
        ' P or T repeatedly walks down the list.
        EditDoklad.SaveAndCommit()
        RefreshGrid()
        GridView.MoveNext()
    End Sub

    ''' <summary>
    ''' Vráti názov súboru pre nahratie na FTP
    ''' </summary>
    ''' <param name="pAdresar"> Adresár s vygenerovanými súbormi</param>
    Private Function VratPoslednyNazovSuboru(ByVal pAdresar As String) As String
        Dim vadresar As New System.IO.DirectoryInfo(pAdresar)
        If Not vadresar.Exists Then Return String.Empty
        ' The prefix combines today's year with the zero-padded month and day. The pattern adds
        ' four characters and .csv, so only files from today are counted.
        Dim vMesiacRok As String = $"UPS_F{Now.Year}-{Now.Month:00}-{Now.Day:00}_"

        Dim vPocet As Integer = vadresar.EnumerateFiles($"{vMesiacRok}????.csv", IO.SearchOption.TopDirectoryOnly).Count
        ' Assumes today's files are numbered from 0000. With three matching files the count 3
        ' becomes 2 and the name ends in _0002.csv. With no files the name ends in _0000.csv,
        ' whether or not that file exists.
        If vPocet > 0 Then vPocet -= 1
        Return IO.Path.Combine(vadresar.FullName, $"{vMesiacRok}{vPocet:0000}.csv")
    End Function

    ''' <summary>
    ''' Odosielanie dát na FTP server
    ''' </summary>
    Private Sub OdoslanieFTP()
        ' FTP needs both a connection and the generation directory; the directory is created if it
        ' is missing, the same way as in GenerovanieSuboru.
        If ADE.Nastavenia.GlobalOasis.UPSPripojenieFTP Is Nothing Then
            Vystraha("V parametroch UPS nie je nastavené FTP pripojenie!")
            Exit Sub
        End If
        If ADE.Nastavenia.GlobalOasis.UPSAdresar.IsEmpty Then
            Vystraha("V parametroch UPS nie je nastavený adresár pre generovanie súboru!")
            Exit Sub
        End If
        If Not ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(ADE.Nastavenia.GlobalOasis.UPSAdresar, True) Then
            Vystraha($"Nie je možné vytvoriť adresár ""{ADE.Nastavenia.GlobalOasis.UPSAdresar}""!")
            Exit Sub
        End If
        Dim vSuborPrenosFTP As SuborPrenosFTP
        Dim vNazovSuboru As String = VratPoslednyNazovSuboru(ADE.Nastavenia.GlobalOasis.UPSAdresar)

        ' The dialog receives the full path chosen by VratPoslednyNazovSuboru, so the newest file
        ' generated today is offered for upload.
        vSuborPrenosFTP = New SuborPrenosFTP(oAplikaciaWin, FindForm, ADE.Nastavenia.GlobalOasis.UPSPripojenieFTP, vNazovSuboru)
        vSuborPrenosFTP.ShowDialog()
    End Sub

    Private Sub ZmenPoslane()
        If EditDoklad Is Nothing Then Exit Sub
        ' A toggle: pressing the key or button twice restores the original value before the second
        ' save.
        EditDoklad.UPSPoslane = Not EditDoklad.UPSPoslane
        UlozPoZmen()
    End Sub

    Private Sub ZmenTlacene()
        If EditDoklad Is Nothing Then Exit Sub
        EditDoklad.UPSTlac = Not EditDoklad.UPSTlac
        UlozPoZmen()
    End Sub

    Private Sub TlacEtikety()
        ' The label report opens first. After the dialog closes, every row not yet marked printed
        ' is flagged and committed in one batch.
        Tlac(601)
        Dim vTriedeno As List(Of tDokladVE) = VratZoznamGrid(Function(x) Not x.UPSTlac)
        For Each pox As tDokladVE In vTriedeno
            pox.UPSTlac = True
        Next
        Uow.CommitChanges()
        RefreshGrid()
    End Sub

    Private Sub TlacSumar()
        Tlac(602)
    End Sub

#End Region

    Private Sub uPanelGridUPSFunkcie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' Handles plain keys only. Keys.Add is the numeric keypad plus, and Exit Sub stops any
        ' further handling of the key.
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Add
                    GenerovanieSuboru()
                Case Keys.P
                    ZmenPoslane()
                Case Keys.T
                    ZmenTlacene()
                Case Keys.W
                    TlacEtikety()
                Case Keys.D
                    TlacSumar()
                Case Keys.F
                    OdoslanieFTP()
            End Select
            Exit Sub
        End If

        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.None
            End Select
            Exit Sub
        End If

    End Sub

#Region "Tlačové triedy"
    ''' <summary>
    ''' Supplies the print dialog with this panel's reports. Both rows use the TlacakUPS and
    ''' TlacakEcoSunZGridu types, cover all grid records and are tied to uPanelGridUPSFunkcie. Their
    ''' ids 601 and 602 are the values passed to Tlac.
    ''' </summary>
    Private Class TlacakObjektUPS : Inherits TlacakObjekt

        Public Overrides Function Aplikacia() As eAplikaciaTyp
            Return eAplikaciaTyp.taUcto
        End Function
        Public Sub New(ByVal lpTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal kohoRozbalit As Integer, ByVal lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
        End Sub

        ''' <summary>
        ''' Naplní  akutalny zoznam tlačových zostáv
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            ' eAkeZaznamyGridu.Vsetky selects all grid records rather than only focused or
            ' selected ones; one instance is shared by both report rows.
            Dim vAkeZaznamyGrid As New AkoZapnutGridove(eAkeZaznamyGridu.Vsetky, True)
            pridajRiadok("Etikety", String.Empty, 601, 1, GetType(TlacakUPS), GetType(TlacakEcoSunZGridu), vAkeZaznamyGrid, GetType(uPanelGridUPSFunkcie))
            pridajRiadok("Sumár", String.Empty, 602, 1, GetType(TlacakUPS), GetType(TlacakEcoSunZGridu), vAkeZaznamyGrid, GetType(uPanelGridUPSFunkcie))
        End Sub
    End Class
#End Region

#Region "Obsluha udalosti - RibbonMenu a pod."


    ''' <summary>
    ''' Each ribbon handler calls the same method as its shortcut: plus for generation, F for FTP, T
    ''' for printed, P for sent, W for labels and D for the summary.
    ''' </summary>
    Private Sub BarButtonItemGenerovanieSuboru_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovanieSuboru.ItemClick
        GenerovanieSuboru()
    End Sub

    Private Sub BarButtonItemOdoslatFTP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdoslatFTP.ItemClick
        OdoslanieFTP()
    End Sub

    Private Sub BarButtonItemVytlacene_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytlacene.ItemClick
        ZmenTlacene()
    End Sub

    Private Sub BarButtonItemPoslane_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPoslane.ItemClick
        ZmenPoslane()
    End Sub

    Private Sub BarButtonItemTlacEtikety_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacEtikety.ItemClick
        TlacEtikety()
    End Sub

    Private Sub BarButtonItemTlacSumar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacSumar.ItemClick
        TlacSumar()
    End Sub
#End Region

End Class
End Namespace

' Runs one background load from a small form: showing the form clicks the first button, which
' creates a ReadKLFromECB and starts it asynchronously for the current year with the Den1 range.
' Each Informuj event is queued to the UI thread via BeginInvoke into Priebeh_Nacitanie, which
' copies the reader's texts into the labels. The skonci flag chooses whether that button starts or
' stops a run.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms


Public Class NacitanieKurzListkalite
    Inherits bXtraForm
    Public Delegate Sub ZobrazovacInvokeUdalost(e As Object)

    Public Sub New(loAplikaciaWin As AplikaciaWin)
        MyBase.New(loAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AplikaciaWin.AplikaciaData.SpolocneAppData.RobimECB = False
    End Sub

    ''' <summary>
    ''' Set on closing so later progress events are ignored.
    ''' </summary>
    Dim Vypolsa As Boolean = False
    ''' <summary>
    ''' While True, the first button stops the run instead of starting one.
    ''' </summary>
    Dim skonci As Boolean = False
    Dim ZobrazovacInvoke As ZobrazovacInvokeUdalost
    ''' <summary>
    ''' Clears the reader and delegate before Close so no queued update touches the closed form.
    ''' </summary>
    Private Sub ZavrietFormular()
        If lReadKLFromECB IsNot Nothing Then
            Me.lReadKLFromECB.Dispose()
            Me.lReadKLFromECB = Nothing
        End If
        AplikaciaWin.AplikaciaData.SpolocneAppData.RobimECB = False
        Vypolsa = True
        ZobrazovacInvoke = Nothing
        Me.Close()
    End Sub

    Private WithEvents lReadKLFromECB As ReadKLFromECB

    Private Sub Informuj_lReadKLFromECB() Handles lReadKLFromECB.Informuj
        ZobrazovanieNacitavania(Nothing, Nothing)
    End Sub
    Private Sub TahanieSkoncilo_lReadKLFromECB() Handles lReadKLFromECB.TahanieSkoncilo
        Me.BSimpleButton1.ToolTip = lReadKLFromECB.PosledneNacitavanie
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        If Not skonci Then
            ZobrazovacInvoke = Nothing
            ZobrazovacInvoke = AddressOf Me.Priebeh_Nacitanie
            Me.lReadKLFromECB = New ReadKLFromECB
            lReadKLFromECB.StartAsyncOperation(ReadKLFromECB.eRozsahStiahnutiaECB.Den1, False, Now.Year, AplikaciaWin.AplikaciaData)
            skonci = True
        Else
            ' Asks the reader to stop, then closes instead of allowing a restart.
            Me.lReadKLFromECB.Koniec = True
            skonci = False
            ZavrietFormular()
        End If
        PrepniZobrazenie()
    End Sub

    Private Sub PrepniZobrazenie()
        If skonci Then
            Me.BSimpleButton1.Text = "Zastaviť načítanie"
        Else
            Me.BSimpleButton1.Text = "Spustiť načítanie"
        End If
    End Sub
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ZavrietFormular()
    End Sub

    Sub ZobrazovanieNacitavania(sender As Object, e As Object)
        If Not Vypolsa Then
            ' BeginInvoke queues the update without blocking the caller; a Nothing delegate means
            ' no active run.
            If ZobrazovacInvoke IsNot Nothing Then Me.BeginInvoke(ZobrazovacInvoke, e)
        End If
    End Sub

    Private Sub Priebeh_Nacitanie(e As Object)
        If Me.lReadKLFromECB IsNot Nothing Then
            Me.BLabel2.Text = Me.lReadKLFromECB.Texth2
            Me.BLabel1.Text = Me.lReadKLFromECB.Texth1
            ' Clearing the flag stops later events from repeating this reset.
            If Me.lReadKLFromECB.DokonceneNacitanie = True Then
                Me.lReadKLFromECB.DokonceneNacitanie = False
                skonci = False
                ZobrazovacInvoke = Nothing
                PrepniZobrazenie()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loading starts as soon as the form first appears.
    ''' </summary>
    Private Sub NacitanieKurzListkalite_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.BSimpleButton1.PerformClick()
    End Sub
End Class

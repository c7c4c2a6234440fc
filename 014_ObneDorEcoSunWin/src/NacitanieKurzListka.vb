' Runs a loading operation in the background through a ReadKLFromECB object and shows its progress
' on the form. One button both starts and stops the operation, and skonci records which of the two
' it does next. Progress events from the reader pass through ZobrazovanieNacitavania, which uses
' BeginInvoke so Priebeh_Nacitanie updates the labels on the form's thread. Closing the form
' disposes the reader and clears the shared RobimECB flag.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Public Class NacitanieKurzListka

    Public Sub New(ByVal loAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(loAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AplikaciaWin.AplikaciaData.SpolocneAppData.RobimECB = False
        BSpinEdit1.EditValue = Now.Year - 1
        BTextEdit1.EditValue = Now.Year.ToString

    End Sub
    ''' <summary>
    ''' Set when the form is closing, so ZobrazovanieNacitavania stops queuing further BeginInvoke
    ''' calls.
    ''' </summary>
    Dim Vypolsa As Boolean = False
    ''' <summary>
    ''' True while an operation runs; the button click then stops the operation instead of starting
    ''' one.
    ''' </summary>
    Dim skonci As Boolean = False

    Private WithEvents lReadKLFromECB As ReadKLFromECB

    Private Sub Informuj_lReadKLFromECB() Handles lReadKLFromECB.Informuj
        ZobrazovanieNacitavania(Nothing, Nothing)
    End Sub
    Private Sub TahanieSkoncilo_lReadKLFromECB() Handles lReadKLFromECB.TahanieSkoncilo
        BSimpleButton1.ToolTip = lReadKLFromECB.PosledneNacitavanie
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click

        If skonci = False Then
            ZobrazovacInvoke = Nothing
            ' The delegate must be set before the start, because ZobrazovanieNacitavania drops any
            ' event that arrives while it is Nothing.
            ZobrazovacInvoke = AddressOf Priebeh_Nacitanie
            lReadKLFromECB = New ReadKLFromECB
            lReadKLFromECB.StartAsyncOperation(CType(BRadioGroup1.EditValue, ReadKLFromECB.eRozsahStiahnutiaECB), CType(BCheckEdit1.EditValue, Boolean), CType(BSpinEdit1.EditValue, Integer), AplikaciaWin.AplikaciaData)
            skonci = True
        Else
            ' Stopping only sets the Koniec flag; the reader is kept, so its later events can
            ' still update the labels.
            lReadKLFromECB.Koniec = True
            skonci = False
        End If
        PrepniZobrazenie()

    End Sub

    Private Sub PrepniZobrazenie()
        If skonci = True Then
            BSimpleButton1.Text = "Zastaviť načítanie"
        Else
            BSimpleButton1.Text = "Spustiť načítanie"
        End If
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton2.Click
        If AplikaciaWin.AplikaciaData.SpolocneAppData.RobimECB Then
        End If
        If lReadKLFromECB IsNot Nothing Then
            lReadKLFromECB.Dispose()
            lReadKLFromECB = Nothing
        End If
        AplikaciaWin.AplikaciaData.SpolocneAppData.RobimECB = False
        Vypolsa = True
        ' Invokes already queued can still run after this, and Priebeh_Nacitanie checks for a
        ' Nothing reader.
        ZobrazovacInvoke = Nothing
        Me.Close()
    End Sub

    Public Sub ZobrazovanieNacitavania(sender As Object, e As Object)
        If Vypolsa = False Then
            If ZobrazovacInvoke IsNot Nothing Then
                Me.BeginInvoke(ZobrazovacInvoke, New Object() {e})
            End If
        End If
    End Sub
    Public Delegate Sub ZobrazovacInvokeUdalost(ByVal e As Object)
    Private ZobrazovacInvoke As ZobrazovacInvokeUdalost

    Private Sub Priebeh_Nacitanie(ByVal e As Object)
        If lReadKLFromECB IsNot Nothing Then
            BLabel2.Text = lReadKLFromECB.Texth2
            BLabel1.Text = lReadKLFromECB.Texth1
            If lReadKLFromECB.DokonceneNacitanie Then
                ' Resetting the flag here makes the button reset run only once, and clearing the
                ' delegate stops later events from touching the labels.
                lReadKLFromECB.DokonceneNacitanie = False
                skonci = False
                ZobrazovacInvoke = Nothing
                PrepniZobrazenie()
            End If
        End If
    End Sub
End Class

''' <summary>
''' A list of messages gathered during a job (e.g. sending documents) and shown in an InfoListZoznam window:
''' rows are added with PridajRiadok, the window can be filtered by the row's picture and is shown as a dialog.
''' </summary>
Public Class InfoList
    Public Event ZavrelOkno()

    Private ReadOnly oAplikaciaWin As AplikaciaWin
    Private oOkno As InfoListZoznam

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
    End Sub

    ''' <summary>The window of the list, created on first use.</summary>
    Public ReadOnly Property Okno As InfoListZoznam
        Get
            If oOkno Is Nothing Then oOkno = New InfoListZoznam(oAplikaciaWin, Me)
            Return oOkno
        End Get
    End Property

    Public Sub PridajRiadok(lpopis As String, lPoznamka As String, lObrazok As EnumObrazok)
        Okno.PridajRiadok(lpopis, lPoznamka, lObrazok)
    End Sub

    Public Sub ZobrazFilter(lObrazok As EnumObrazok)
        Okno.NastavFilter(lObrazok)
    End Sub

    Public Function ShowDialogWindow() As DialogResult
        Return Okno.ShowDialog()
    End Function

    Public Sub CloseWindow()
        If oOkno IsNot Nothing Then oOkno.Close()
    End Sub

    ''' <summary>Called by the window when it closes: the next use makes a new one.</summary>
    Public Sub NullWindow()
        oOkno = Nothing
        RaiseEvent ZavrelOkno()
    End Sub
End Class

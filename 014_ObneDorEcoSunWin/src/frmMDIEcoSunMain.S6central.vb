' Members of frmMDIEcoSunMain that existed in no file (a lost part of the class), written from their callers:
' SpustiTimers calls CreateSpravaTimer when the task/message worker runs; the form's closing code removes
' OnReadTimerTick from SpravaTimer.Tick. lAktualnaSpravaOid (frmMDIEcoSunMain.vb) is the message being shown.
Imports ObneDor.EcoSun.Data

Partial Class frmMDIEcoSunMain

    ''' <summary>Creates the message read-timer once; it is started when a message is shown.</summary>
    Private Sub CreateSpravaTimer()
        If SpravaTimer IsNot Nothing Then Exit Sub
        SpravaTimer = New System.Windows.Forms.Timer()
        SpravaTimer.Interval = 3000
        AddHandler SpravaTimer.Tick, AddressOf OnReadTimerTick
    End Sub

    ''' <summary>The message shown (lAktualnaSpravaOid) counts as read once the timer's interval has passed.</summary>
    Private Sub OnReadTimerTick(sender As Object, e As EventArgs)
        SpravaTimer.Stop()
        If lAktualnaSpravaOid = Guid.Empty Then Exit Sub
        Using lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lSprava As tSprava = lUow.GetObjectByKey(Of tSprava)(lAktualnaSpravaOid)
            If lSprava IsNot Nothing AndAlso Not lSprava.Precitane Then
                lSprava.Precitane = True
                lUow.CommitChanges()
            End If
        End Using
        lAktualnaSpravaOid = Guid.Empty
    End Sub

End Class

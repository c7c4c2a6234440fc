' Tests drive signing through PodpisovanieWacom by scripting the static Pad: each test queues its
' inputs (strokes, a dot, a cancel) before the capture call consumes them. The constructor resets
' Pad and sets a connected device with a model, a serial and a five-second wait for the signer.
' Dispose resets Pad again and disconnects it. Because Pad holds one shared state, every test
' starts from the same device and must not run alongside another.
Imports System.Drawing
Imports SignaturePad

''' <summary>
''' Signing on the Wacom pad through PodpisovanieWacom, against the pad stand-in (stubs/SignaturePad):
''' the tests play the signer. The pad is one device, so these tests stay in one class (run in order).
''' </summary>
Public Class PodpisovanieWacomTesty
    Implements IDisposable

    ''' <summary>
    ''' Two strokes make up the scripted signature: a four-point zigzag and a two-point line,
    ''' spanning about 60–740 by 90–380 in pad coordinates.
    ''' </summary>
    Private Shared ReadOnly Podpis As Point()() = {
        New Point() {New Point(60, 380), New Point(180, 90), New Point(300, 360), New Point(430, 110)},
        New Point() {New Point(480, 300), New Point(740, 260)}}

    Public Sub New()
        Pad.Reset()
        Pad.Connected = True
        Pad.ModelName = "STU-540"
        Pad.SerialNumber = "4711"
        ' The capture waits at most this long for queued input, so a test that queues nothing ends
        ' within five seconds instead of hanging.
        Pad.WaitForSigner = TimeSpan.FromSeconds(5)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Pad.Reset()
        Pad.Connected = False
    End Sub

    <Fact>
    Public Sub PodpisSaZachytiSObrazkomABiometriou()
        Dim wacom As New PodpisovanieWacom("licencia")
        Assert.True(wacom.JeZariadniePripojene())
        ' The info text is built from the model and serial number set in the constructor.
        Assert.Equal("Wacom STU-540 (S/N: 4711)", wacom.ZiskajInfoZariadenia())
        Pad.Sign(Podpis)

        Dim vysledok = wacom.ZachytitPodpisABiometriuDoPamete()

        Assert.True(vysledok.MaObrazok)
        ' 0x89 is the first byte of the PNG signature, so the capture returns PNG-encoded bytes.
        Assert.Equal(&H89, vysledok.ObrazokPNG(0))
        Using obrazok As New Bitmap(New MemoryStream(vysledok.ObrazokPNG))
            ' The image is 150×100 even though the strokes span several hundred pad units.
            Assert.Equal(New Size(150, 100), obrazok.Size)
        End Using
        Assert.True(vysledok.MaBiometrickeData)
        Assert.Equal("Zákazník", vysledok.KtoPodpisal)
        Assert.Equal("Potvrdzujem prevzatie tovaru", vysledok.DovodPodpisu)
        ' Backlight on for the capture, off afterwards.
        Assert.Equal(4US, Pad.Backlight)
    End Sub

    <Fact>
    Public Sub BodkaNieJePodpisADalsiPokusSaZachyti()
        ' A single-point input is queued first. The capture must pass over it and take the signing
        ' queued after it.
        Pad.Sign(New Point() {New Point(400, 240)})
        Pad.Sign(Podpis)

        Dim png = New PodpisovanieWacom("licencia").ZachytitPodpisDoPamete()

        ' The image is the second input's lines, not the dot.
        Using obrazok As New Bitmap(New MemoryStream(png))
            ' Pixels with alpha above 30 count as drawn ink. More than 100 of them shows the
            ' strokes were drawn, a count a single dot is not expected to reach.
            Dim viditelne = 0
            For x = 0 To obrazok.Width - 1
                For y = 0 To obrazok.Height - 1
                    If obrazok.GetPixel(x, y).A > 30 Then viditelne += 1
                Next
            Next
            Assert.True(viditelne > 100, viditelne.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub ZrusenieNaPodlozkeSaNeopakuje()
        ' A cancel pressed before the signing ends the capture with OperationCanceledException.
        ' The signature queued after it is not taken as a retry.
        Pad.PressCancel()
        Pad.Sign(Podpis)

        Assert.Throws(Of OperationCanceledException)(Function() New PodpisovanieWacom("licencia").ZachytitPodpisABiometriuDoPamete())
    End Sub

    <Fact>
    Public Sub BezPodlozkyNiejePodpis()
        ' With no device, the info falls back to the bare name and the capture throws
        ' InvalidOperationException.
        Pad.Connected = False
        Dim wacom As New PodpisovanieWacom("licencia")

        Assert.False(wacom.JeZariadniePripojene())
        Assert.Equal("Wacom", wacom.ZiskajInfoZariadenia())
        Assert.Throws(Of InvalidOperationException)(Function() wacom.ZachytitPodpisABiometriuDoPamete())
    End Sub
End Class

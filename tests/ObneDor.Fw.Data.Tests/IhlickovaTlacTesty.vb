Imports System.Text

Public Class IhlickovaTlacTesty
    ' A document of the program's kind: each object is a line, the last line ends the document.
    Private Class DokladTlac
        Inherits IhlickovaTlac
        Public Sub New()
            MyBase.New(eIhlickovaTlacCoZobrazit.DL)
        End Sub
        Public Overrides Function VytvorSubor(cestaPreSubor As String, objektyNaTlac As List(Of XPObjectObneDor)) As Tuple(Of Boolean, String)
            DoplnOutput(esqSeq_kombo_zaciatok & "DL 1")
            For Each o In objektyNaTlac
                DoplnOutput(CType(o, tUzivatel).LoginMeno, o Is objektyNaTlac.Last())
            Next
            Dim subor As String = Path.Combine(cestaPreSubor, "dl.prn")
            File.WriteAllText(subor, output, Encoding.GetEncoding(1250))
            Return Tuple.Create(True, subor)
        End Function
    End Class

    ' The document is sent RAW to the dot-matrix printer named by the user; the spooler here writes the job to <printer>.prn.
    <Fact>
    Public Sub DokladIdeNaTlaciarenBezZmeny()
        Using p As New Prostredie()
            Environment.SetEnvironmentVariable("WINSPOOL_DIR", p.Adresar)
            Using uow As New UnitOfWorkSun(p.App)
                Dim tlac As New DokladTlac()
                Dim subor = tlac.VytvorSubor(p.Adresar, New List(Of XPObjectObneDor) From {New tUzivatel(uow) With {.LoginMeno = "Šimon"}, New tUzivatel(uow) With {.LoginMeno = "Ľuba"}})
                tlac.TlacSubor("ihlickova", subor.Item2)
                Dim vytlacene = File.ReadAllBytes(Path.Combine(p.Adresar, "ihlickova.prn"))
                Assert.Equal(File.ReadAllBytes(subor.Item2), vytlacene)
                Assert.Equal(&H1B, vytlacene(0))
                Assert.Equal(&HC, vytlacene.Last())
            End Using
            Environment.SetEnvironmentVariable("WINSPOOL_DIR", Nothing)
        End Using
    End Sub
End Class

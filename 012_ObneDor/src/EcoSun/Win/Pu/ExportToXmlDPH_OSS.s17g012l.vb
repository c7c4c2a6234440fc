Imports System.Xml.Linq
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
''' <summary>
''' s17 g012l: the OSS (EU one-stop-shop) VAT return as XML, in no part; written from its callers (TlacakXmlJuVystupy,
''' TlacakXmlPuVystupy: SpustitGenerovanie, OtvorXml, FinalXml, as ExportToXmlDmv, which is a copy of this exporter and
''' keeps its names lOssVykaz / GenerujOssXml / OssSumar). The source is a tOssVykaz; its rows are summed per member
''' state, supply code, VAT type and rate (OssSumar's keys) into the amounts "for the report" (HodnotaOSz / HodnotaOSd).
''' </summary>
Public Class ExportToXmlDPH_OSS
    Inherits ExportToXML

    Public lOssVykaz As tOssVykaz

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Writes the XML of the source tOssVykaz; False (nothing written) when there is no source object.
    ''' </summary>
    Public Function SpustitGenerovanie() As Boolean
        If Me.sourceObject Is Nothing Then Return False
        Me.lOssVykaz = CType(Me.sourceObject, tOssVykaz)
        GenerujOssXml()
        Return True
    End Function

    Friend Sub GenerujOssXml()
        Dim lNastavenia As NastaveniaEcoSun = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lVlastnaOrganizacia As tOrganizacia = lNastavenia.Global.VlastnaOrganizacia
        Dim lDanURad As tDanovyUrad = lVlastnaOrganizacia?.DanovyUrad
        Dim f As Func(Of Decimal, String) = Function(d) d.ToString("0.00", Globalization.CultureInfo.InvariantCulture)

        Dim hlavicka As New XElement("hlavicka",
            New XElement("icdph", If(lVlastnaOrganizacia?.ICDPH, String.Empty)),
            New XElement("rok", lOssVykaz.Rok),
            New XElement("mesiac", If(lOssVykaz.TypObdobia = eOssPlatca.Mesačný, lOssVykaz.Mesiac.ToString(), String.Empty)),
            New XElement("kvartal", If(lOssVykaz.TypObdobia = eOssPlatca.Kvartálny, lOssVykaz.Kvartal.ToString(), String.Empty)),
            New XElement("od", lOssVykaz.DatumOd.ToString("dd.MM.yyyy")),
            New XElement("do", lOssVykaz.DatumDo.ToString("dd.MM.yyyy")),
            New XElement("riadne", If(lOssVykaz.StavOss = eOssVykazStav.Riadne, "1", "0")),
            New XElement("opravne", If(lOssVykaz.StavOss = eOssVykazStav.Opravné, "1", "0")),
            New XElement("dodatocne", If(lOssVykaz.StavOss = eOssVykazStav.Dodatočné, "1", "0")),
            New XElement("datumDodatocDP", If(lOssVykaz.DatumDodatocDP <> Nothing, lOssVykaz.DatumDodatocDP.ToString("dd.MM.yyyy"), String.Empty)))

        Dim telo As New XElement("telo")
        Dim sumy = From r In lOssVykaz.Riadky.Cast(Of tOssVykazRiadok)()
                   Group r By r.KodStatu, r.Kod, r.TypDPH, r.PercentoDPH Into g = Group
                   Order By KodStatu, Kod, PercentoDPH
                   Select KodStatu, Kod, TypDPH, PercentoDPH, Zaklad = g.Sum(Function(x) x.HodnotaOSz), Dan = g.Sum(Function(x) x.HodnotaOSd)
        For Each s In sumy
            telo.Add(New XElement("riadok",
                New XElement("stat", s.KodStatu),
                New XElement("druh", If(s.Kod = eOssVykazKod.Tovary, String.Empty, CInt(s.Kod).ToString())),
                New XElement("typSadzby", s.TypDPH),
                New XElement("sadzba", f(s.PercentoDPH)),
                New XElement("zaklad", f(s.Zaklad)),
                New XElement("dan", f(s.Dan))))
        Next
        telo.Add(New XElement("danCelkom", f(lOssVykaz.Riadky.Cast(Of tOssVykazRiadok)().Sum(Function(x) x.HodnotaOSd))))

        ' The folder stored on the return, else the tax office's folder of the own organisation (as ExportToXmlDmv).
        Dim nazov As String = "Oss_" & lOssVykaz.Rok.ToString() & "_" & If(lOssVykaz.TypObdobia = eOssPlatca.Kvartálny, "Q" & lOssVykaz.Kvartal.ToString(), lOssVykaz.Mesiac.ToString("00")) & ".xml"
        If Not String.IsNullOrEmpty(lOssVykaz.CestaNaUlozenieDanPrehl) Then
            VyslednaCielovaCesta = IO.Path.Combine(lOssVykaz.CestaNaUlozenieDanPrehl, nazov)
        ElseIf lDanURad IsNot Nothing AndAlso Not String.IsNullOrEmpty(lDanURad.CestaNaUlozenieDanPrehl) Then
            VyslednaCielovaCesta = IO.Path.Combine(lDanURad.CestaNaUlozenieDanPrehl, nazov)
        Else
            VyslednaCielovaCesta = nazov
        End If
        Try
            Dim doc As New XDocument(New XDeclaration("1.0", "UTF-8", Nothing), New XElement("dokument", hlavicka, telo))
            My.Computer.FileSystem.WriteAllText(VyslednaCielovaCesta, doc.Declaration.ToString() & vbCrLf & doc.ToString(), False, System.Text.Encoding.UTF8)
        Catch ex As Exception
            Fw.Win.Info.Zakaz("Súbor " & VyslednaCielovaCesta & " sa nepodarilo uložiť: " & ex.Message)
        End Try
        targetXMLName = VyslednaCielovaCesta
    End Sub

    ''' <summary>
    ''' Opens the file written by the last GenerujOssXml run (nothing when it does not exist).
    ''' </summary>
    Public Sub OtvorXml()
        If My.Computer.FileSystem.FileExists(Me.targetXMLName) Then
            Fw.Win.Info.Oznam("Bol vytvorený XML súbor " & Me.targetXMLName)
            Dim prc As New Process()
            prc.StartInfo.UseShellExecute = True
            prc.StartInfo.FileName = Me.targetXMLName
            prc.Start()
        End If
    End Sub

    ''' <summary>
    ''' Offers to open the folder of the saved file.
    ''' </summary>
    Public Sub FinalXml()
        If Fw.Win.Info.Yn("Súbor bol uložený ako " + VyslednaCielovaCesta, "Otvoriť umiestnenie súboru?") Then
            Dim prc As New Process()
            prc.StartInfo.UseShellExecute = True
            prc.StartInfo.FileName = New IO.FileInfo(VyslednaCielovaCesta).DirectoryName
            prc.Start()
        End If
    End Sub
End Class
End Namespace

' Finds one image of a catalog card by card ID and image ID, and returns the image's stream with
' its file type, or Nothing if either lookup fails.
Imports System.Net.Http
Imports System.Web.Http
Imports System.Web.Http.ModelBinding
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Tools

Partial Public Class ProductHelper
  Inherits ProductHelperBase

  Public Function GetImageStream(OidKatalog As Guid, OidObrazok As Guid) As Tuple(Of IO.MemoryStream, String)
    Dim t As Tuple(Of IO.MemoryStream, String) = Nothing

    Using uow As New UnitOfWorkEcoSun(AplikaciaData)
      Dim q = New XPQuery(Of tKatalog)(uow)
      Dim katalogKarta = (From o In q Where o.Oid = OidKatalog).FirstOrDefault

      If katalogKarta IsNot Nothing Then
        ' A variant card is swapped for its parent card, so the image is searched among the
        ' parent's images.
        If katalogKarta.VariantRodic IsNot Nothing Then
          katalogKarta = katalogKarta.VariantRodic
        End If

        Dim obrazok = (From x As tKatalog.KatalogKartaObrazok In katalogKarta.Obrazky(dp.CestaPreObrazky) Where x.ID = OidObrazok).FirstOrDefault
        If obrazok IsNot Nothing Then
          ' The stream is taken before End Using disposes the unit of work.
          t = New Tuple(Of IO.MemoryStream, String)(obrazok.VratStream(), obrazok.TypSuboru)
        End If
      End If

    End Using

    Return t
  End Function

End Class

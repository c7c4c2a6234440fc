' s18b: written from its callers (002 GridObvofenBalenie: tDoklad.FN.X / tDokladVE.FN.X; GridPelvinoVE: tDoklad.xX):
' the property names these windows build their criteria by, as constants. No version of this class holds them.

Partial Public MustInherit Class tDoklad
    Public NotInheritable Class FN
        Public Const Oid As String = "Oid"
        Public Const DatumV As String = "DatumV"
        Public Const DL As String = "DL"
        Public Const VyradenyZoSkladu As String = "VyradenyZoSkladu"
        Public Const Dobropis As String = "Dobropis"
        Public Const StiahnutyScanStav As String = "StiahnutyScanStav"
    End Class

    Public Const xDL As String = FN.DL
    Public Const xVyradenyZoSkladu As String = FN.VyradenyZoSkladu
    Public Const xDobropis As String = FN.Dobropis
    Public Const xStiahnutyScanStav As String = FN.StiahnutyScanStav
End Class

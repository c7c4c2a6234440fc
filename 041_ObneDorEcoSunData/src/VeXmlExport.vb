''' <summary>
''' Maps tDokladVE documents: the base NaplnDoklad fills the shared fields, then VS, DatumP and
''' CisloKV are added. Any other document type throws InvalidCastException.
''' </summary>
Public Class VeXmlExport
    Inherits ObneDor.EcoSun.Data.EcoSunXmlExportBase

    Public Overrides Function NaplnDoklad(dok As tDokladFS) As DokladFS
        Dim xdok = CType(dok, tDokladVE)

        Dim ret = MyBase.NaplnDoklad(dok)
        ret.VS = xdok.VS
        ret.DatumP = xdok.DatumP
        ret.CisloKV = xdok.CisloKV
        Return ret
    End Function

End Class

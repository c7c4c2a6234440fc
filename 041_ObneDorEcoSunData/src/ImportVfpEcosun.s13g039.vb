' Written from its caller (015 CRM2wrapper.AktualizujOrganizaciu: ImportDodod(OnlyClients, z_r1, False) brings one client
' over from the EcoSun VFP data): the import of DODOD under the name that caller uses.
Partial Public Class ImportVfpEcosun

    ''' <summary>DbfImportDodod: imports DODOD (OnlyClients: the one client z_r1) and returns whether z_r1 was found.</summary>
    Public Function ImportDodod(ByVal ImportMode As ImportModeDdod, ByVal lHladaneZ_r1 As String, HladajVRoku As Boolean) As Boolean
        Return DbfImportDodod(ImportMode, lHladaneZ_r1, HladajVRoku)
    End Function

End Class

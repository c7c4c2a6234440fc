Partial Public Class ImportExcelVTZ : Inherits ImportExcel

    Public NadriadeneSkupiny As String = String.Empty

    Private Shared ReadOnly PoliaTechnickychUdajovZdvihacie As String() = {"DvernyUzaver", "Narazniky", "ObmedzovacRychlosti", "Zachytavace"}

    Public Sub New(ByVal lAplikaciaData As Data.AplikaciaDataEcosun)
        MyBase.New(lAplikaciaData)
        ' Assigned after MyBase.New, so this file name replaces any value the base constructor
        ' set.
        ImportXlsXmlFile = "ImportXLS.cfg"
    End Sub

    ''' <summary>
    ''' Picks the workbook importer for the chosen import type. Each importer receives the same
    ''' file dialog.
    ''' </summary>
    Public Overrides Sub RozhodniImport(ByVal lTypExcelImportu As Data.TypExcelImportu,
                                             ByVal sposobImportu As Data.eSposobImportu)
        ' Stored before dispatch so the chosen type is already set while any importer runs,
        ' including the base fallback.
        Me.nTypExcelImportu = lTypExcelImportu
        Select Case lTypExcelImportu
            Case Data.TypExcelImportu.PoziarnyUzaver
                ImportXLSPoziarnyUzaver(OpenFileDialog)
            Case Data.TypExcelImportu.ElektrickeVTZ
                ImportXlsZariadeniaElektricke(OpenFileDialog)
            Case Data.TypExcelImportu.PlynoveCisternyVTZ
                ' Gas, pressure and lifting equipment share one importer, and the kind
                ' argument is the only thing that tells them apart. The RENNOLOR and UTZ groups
                ' below follow the same pattern.
                ImportXlsPlynTlakZdvih(OpenFileDialog, Data.EnumDruhVTZ.Plynove)
            Case Data.TypExcelImportu.TlakoveNadobyVTZ
                ImportXlsPlynTlakZdvih(OpenFileDialog, Data.EnumDruhVTZ.Tlakove)
            Case Data.TypExcelImportu.ZdvihaciaTechnikaVTZ
                ImportXlsPlynTlakZdvih(OpenFileDialog, Data.EnumDruhVTZ.Zdvihacie)
            Case Data.TypExcelImportu.NezaradeneVTZ
                ImportXlsZariadeniaNezaradene(OpenFileDialog)
            Case Data.TypExcelImportu.ParovePotrubieVTZ
                ImportXlsPHP(OpenFileDialog)
            Case Data.TypExcelImportu.KalibraciaMeradiel
                ImportXlsKalibracia(OpenFileDialog)
            Case Data.TypExcelImportu.SkoleneOsobyNUC
                ImportXlsSkoleneOsoby(OpenFileDialog)
            Case Data.TypExcelImportu.SkoleneOsobyPRODCEN
                ImportXlsSkoleneOsobyPRODCEN(OpenFileDialog)
            Case Data.TypExcelImportu.ElektrickeRENNOLOR
                ImportXlsElektrickeRENNOLOR(OpenFileDialog)
            Case Data.TypExcelImportu.PlynoveCisternyRENNOLOR
                ImportXlsPlynTlakZdvihRENNOLOR(OpenFileDialog, Data.EnumDruhVTZ.Plynove)
            Case Data.TypExcelImportu.TlakoveNadobyRENNOLOR
                ImportXlsPlynTlakZdvihRENNOLOR(OpenFileDialog, Data.EnumDruhVTZ.Tlakove)
            Case Data.TypExcelImportu.ZdvihaciaTechnikaRENNOLOR
                ImportXlsPlynTlakZdvihRENNOLOR(OpenFileDialog, Data.EnumDruhVTZ.Zdvihacie)
            Case Data.TypExcelImportu.PrehliadkyRENNOLOR
                ImportXlsPrehliadkyRENNOLOR(OpenFileDialog)
            Case Data.TypExcelImportu.PrehliadkyVTZ
                ImportXlsPrehliadka(OpenFileDialog)
            Case Data.TypExcelImportu.ElektrockeUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.ElektrockeUTZ)
            Case Data.TypExcelImportu.PlynoveUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.PlynoveUTZ)
            Case Data.TypExcelImportu.TlakoveUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.TlakoveUTZ)
            Case Data.TypExcelImportu.ZdvihaciaUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.ZdvihaciaUTZ)
            Case Data.TypExcelImportu.NezaradeneUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.NezaradeneUTZ)
            Case Data.TypExcelImportu.PrehliadkyUTZ
                ImportXlsPrehliadkyUTZ(OpenFileDialog)
            Case Data.TypExcelImportu.PrilohyPrehliadokVTZ
                ImportXlsPrilohyPrehliadokVTZ(OpenFileDialog)
            Case Data.TypExcelImportu.DefiniciePrehliadokElektrickeVTZ
                ImportXlsDefiniciePrehliadokElektrickeVTZ(OpenFileDialog)
            Case Data.TypExcelImportu.HospodarskeStrediska
                ImportXlsHospodarskeStrediska(OpenFileDialog)
            Case Data.TypExcelImportu.TypZariadeniaVyhradeneVTZ
                ImportXlsTypZariadeniaVTZ(OpenFileDialog)
            ' Any type not listed here falls back to the base importer. Only that fallback
            ' receives sposobImportu; the importers above ignore it.
            Case Else
                MyBase.RozhodniImport(lTypExcelImportu, sposobImportu)
        End Select
    End Sub


    ''' <summary>
    ''' Maps an equipment object to its kind by exact runtime type. A subclass of a listed type
    ''' does not match, and any unlisted type returns 0, so callers must treat 0 as "unknown". A
    ''' Nothing argument throws on GetType.
    ''' </summary>
    Private Function GetDruhVTZ(in_AktualneZariadenie As Data.tZariadenie) As Data.EnumDruhVTZ
        GetDruhVTZ = 0
        ' Select Case compares Type objects with =, so the order of these cases does not
        ' matter.
        Select Case in_AktualneZariadenie.GetType()
            Case GetType(Data.tVtzZariadenieDraha)
                GetDruhVTZ = Data.EnumDruhVTZ.Draha
            Case GetType(Data.tVtzZariadenieElektricke)
                GetDruhVTZ = Data.EnumDruhVTZ.Elektricke
            Case GetType(Data.tVtzZariadenieHydrant)
                GetDruhVTZ = Data.EnumDruhVTZ.Hydrant
            Case GetType(Data.tVtzZariadenieKalibracia)
                GetDruhVTZ = Data.EnumDruhVTZ.Kalibracia
            Case GetType(Data.tVtzZariadenieNezaradene)
                GetDruhVTZ = Data.EnumDruhVTZ.Nezaradene
            Case GetType(Data.tVtzZariadeniePHP)
                GetDruhVTZ = Data.EnumDruhVTZ.PHP
            Case GetType(Data.tVtzZariadeniePlynove)
                GetDruhVTZ = Data.EnumDruhVTZ.Plynove
            Case GetType(Data.tVtzZariadenieTlakove)
                GetDruhVTZ = Data.EnumDruhVTZ.Tlakove
            Case GetType(Data.tVtzZariadenieZdvihacie)
                GetDruhVTZ = Data.EnumDruhVTZ.Zdvihacie
            Case GetType(Data.tVtzPoziarnyUzaver)
                GetDruhVTZ = Data.EnumDruhVTZ.PoziarnyUzaver
        End Select
    End Function

End Class

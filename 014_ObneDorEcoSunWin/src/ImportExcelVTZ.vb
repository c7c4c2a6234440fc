' Adds VTZ and UTZ equipment imports to the ImportExcel base class, reading its settings from the
' ImportXLS.cfg file. RozhodniImport stores the requested import type, then calls one dedicated
' importer for that type, always passing the shared OpenFileDialog. Some calls also pass an
' equipment-kind enum. Types with no case here go back to the base class. GetDruhVTZ maps an
' equipment object's exact runtime class to its VTZ kind, and gives 0 when no class matches.
Partial Public Class ImportExcelVTZ : Inherits ImportExcel

    ''' <summary>
    ''' Starts as an empty string, so reading it before anything assigns it gives an empty string
    ''' and not Nothing.
    ''' </summary>
    Public NadriadeneSkupiny As String = String.Empty

    ''' <summary>
    ''' Being Shared and ReadOnly, the four field names are held once for all instances, and the
    ''' field itself cannot be reassigned.
    ''' </summary>
    Private Shared ReadOnly PoliaTechnickychUdajovZdvihacie As String() = {"DvernyUzaver", "Narazniky", "ObmedzovacRychlosti", "Zachytavace"}

    Public Sub New(ByVal lAplikaciaData As Data.AplikaciaDataEcosun)
        MyBase.New(lAplikaciaData)
        ' Set after MyBase.New has run, so this file name replaces any value given during base
        ' construction.
        ImportXlsXmlFile = "ImportXLS.cfg"
    End Sub

    Public Overrides Sub RozhodniImport(ByVal lTypExcelImportu As Data.TypExcelImportu,
                                             ByVal sposobImportu As Data.eSposobImportu)
        ' Stored before branching, so it holds the requested type for the whole run of whichever
        ' importer is chosen, including the base fallback.
        Me.nTypExcelImportu = lTypExcelImportu
        Select Case lTypExcelImportu
            Case Data.TypExcelImportu.XlsImportPoziarnyUzaver
                ImportXLSPoziarnyUzaver(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportZariadeniaElektricke
                ImportXlsZariadeniaElektricke(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportZariadeniaPlynove
                ' Gas, pressure and lifting equipment share one importer, and the kind
                ' argument is the only thing that tells them apart. The RENNOLOR and UTZ groups
                ' below follow the same pattern.
                ImportXlsPlynTlakZdvih(OpenFileDialog, Data.EnumDruhVTZ.Plynové)
            Case Data.TypExcelImportu.XlsImportZariadeniaTlakove
                ImportXlsPlynTlakZdvih(OpenFileDialog, Data.EnumDruhVTZ.Tlakové)
            Case Data.TypExcelImportu.XlsImportZariadeniaZdvihacie
                ImportXlsPlynTlakZdvih(OpenFileDialog, Data.EnumDruhVTZ.Zdvíhacie)
            Case Data.TypExcelImportu.XlsImportZariadeniaNezaradene
                ImportXlsZariadeniaNezaradene(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportPHP
                ImportXlsPHP(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportKalibracia
                ImportXlsKalibracia(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportSkoleneOsoby
                ImportXlsSkoleneOsoby(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportSkoleneOsobyZALVIZO
                ImportXlsSkoleneOsobyPRODCEN(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportElektrickeRENNOLOR
                ImportXlsElektrickeRENNOLOR(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportPlynoveRENNOLOR
                ImportXlsPlynTlakZdvihRENNOLOR(OpenFileDialog, Data.EnumDruhVTZ.Plynové)
            Case Data.TypExcelImportu.XlsImportTlakoveRENNOLOR
                ImportXlsPlynTlakZdvihRENNOLOR(OpenFileDialog, Data.EnumDruhVTZ.Tlakové)
            Case Data.TypExcelImportu.XlsImportZdvihacieRENNOLOR
                ImportXlsPlynTlakZdvihRENNOLOR(OpenFileDialog, Data.EnumDruhVTZ.Zdvíhacie)
            Case Data.TypExcelImportu.XlsImportPrehliadkyRENNOLOR
                ImportXlsPrehliadkyRENNOLOR(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportPrehliadka
                ImportXlsPrehliadka(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportElektrickeUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.Elektrické)
            Case Data.TypExcelImportu.XlsImportPlynoveUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.Plynové)
            Case Data.TypExcelImportu.XlsImportTlakoveUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.Tlakové)
            Case Data.TypExcelImportu.XlsImportZdvihacieUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.Zdvíhacie)
            Case Data.TypExcelImportu.NezaradeneUTZ
                ImportXlsZariadeniaUTZ(OpenFileDialog, Data.EnumDruhUTZ.NezaradeneUTZ)
            Case Data.TypExcelImportu.XlsImportPrehliadkyUTZ
                ImportXlsPrehliadkyUTZ(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportPrilohyPrehliadokVTZ
                ImportXlsPrilohyPrehliadokVTZ(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportDefiniciePrehliadokVTZ
                ImportXlsDefiniciePrehliadokElektrickeVTZ(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportHS
                ImportXlsHospodarskeStrediska(OpenFileDialog)
            Case Data.TypExcelImportu.XlsImportTypZariadeniaVTZ
                ImportXlsTypZariadeniaVTZ(OpenFileDialog)
            ' Only this path uses sposobImportu, and it forwards it to the base class. The cases
            ' above ignore it.
            Case Else
                MyBase.RozhodniImport(lTypExcelImportu, sposobImportu)
        End Select
    End Sub


    ''' <summary>
    ''' Works by comparing Type objects for equality, not by an inheritance check. So an instance of
    ''' a class derived from, for example, tVtzZariadeniePlynove matches no case and returns 0, not
    ''' Plynové. A Nothing argument throws a NullReferenceException at the GetType call.
    ''' </summary>
    Private Function GetDruhVTZ(in_AktualneZariadenie As Data.tZariadenie) As Data.EnumDruhVTZ
        ' Preset so that any class not listed below returns 0, the enum's default value.
        GetDruhVTZ = 0
        Select Case in_AktualneZariadenie.GetType()
            Case GetType(Data.tVtzZariadenieDraha)
                GetDruhVTZ = Data.EnumDruhVTZ.Dráha
            Case GetType(Data.tVtzZariadenieElektricke)
                GetDruhVTZ = Data.EnumDruhVTZ.Elektrické
            Case GetType(Data.tVtzZariadenieHydrant)
                GetDruhVTZ = Data.EnumDruhVTZ.Hydrant
            Case GetType(Data.tVtzZariadenieKalibracia)
                GetDruhVTZ = Data.EnumDruhVTZ.Kalibrácia
            Case GetType(Data.tVtzZariadenieNezaradene)
                GetDruhVTZ = Data.EnumDruhVTZ.Nezaradené
            Case GetType(Data.tVtzZariadeniePHP)
                GetDruhVTZ = Data.EnumDruhVTZ.PHP
            Case GetType(Data.tVtzZariadeniePlynove)
                GetDruhVTZ = Data.EnumDruhVTZ.Plynové
            Case GetType(Data.tVtzZariadenieTlakove)
                GetDruhVTZ = Data.EnumDruhVTZ.Tlakové
            Case GetType(Data.tVtzZariadenieZdvihacie)
                GetDruhVTZ = Data.EnumDruhVTZ.Zdvíhacie
            Case GetType(Data.tVtzPoziarnyUzaver)
                GetDruhVTZ = Data.EnumDruhVTZ.Uzavery
        End Select
    End Function

End Class

' Persists a saved Excel import setup: Nazov, TypNazov, Typ, the XlsSubor path, the XmlDefinicia
' text, the SposobImportu mode and a tUzivatel reference. It is tagged as an agenda table for one
' application type. The shared EditForm and GridForm slots hold form types outside the mapped
' columns.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.EcoSunMjManager)>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Agenda)>
<ObneDor.Fw.Data.NazovTabulky("Import z XLS", "Importy z XLS")>
    Public Class tImportXls
    Inherits ObneDor.Fw.Data.XPObjectObneDor

    ''' <summary>
    ''' Shared, so one value serves every instance; NonPersistent keeps it out of the table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.new(session)
    End Sub
    <Size(100)>
    Public Property TypNazov As String
    <Size(100)>
    Public Property KedyKtoImportoval As String
    Public Property Rozsireny As Boolean
    Public Property Uzivatel As tUzivatel

    Public Property Aplikacia As eAplikaciaTyp
    <Size(100)>
    Public Property Nazov As String
    <Size(255)>
    Public Property XlsSubor As String
    Public Property Typ As TypExcelImportu
    ''' <summary>
    ''' Size(-1) stores the XML definition in an unlimited-length column.
    ''' </summary>
    <Size(-1)>
    Public Property XmlDefinicia As String

    ''' <summary>
    ''' Marked Obsolete; the import mode now lives in SposobImportu, so read and write that property
    ''' instead.
    ''' </summary>
    <Obsolete("Nepoužívať. Nahradené s property: SposobImportu")>
    Public Property IbaAktualizovat As Boolean

    <DXDisplayName(GetType(tImportXls), "EcoSunDataRes", "SposobImportu", "Spôsob Excel importu")>
    Public Property SposobImportu As eSposobImportu


    <DXDisplayName(GetType(tKraj), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' No log text is produced for this record.
            Return String.Empty
        End Get
    End Property
End Class

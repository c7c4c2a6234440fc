' Maps a transport line as a subtype of tTrasa, with a code, name, description, starting address
' and an ended flag. ParentTable inheritance keeps these columns in the table of tTrasa rather
' than in a table of its own.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.My.Resources
Imports Fw = ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Fw.Data.Aplikacia(eAplikaciaTyp.FwEcoSunDoprava),
 Fw.Data.NazovTabulky("Linka", "Linky"),
MapInheritance(MapInheritanceType.ParentTable)>
Public Class tLinka
    Inherits tTrasa

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "members"

    ''' <summary>
    ''' Size caps the stored column at 20 characters, while Nazov and Popis below allow 100.
    ''' </summary>
    <Size(20), DXDisplayName(GetType(tLinka), "EcoSunDataRes", "Kod", "Kód"), ShowInGrid(InGrid.Zobraz)>
    Public Property Kod As String

    <DXDisplayName(GetType(tLinka), "EcoSunDataRes", "UkoncenaLinka", "Ukončená linka"), ShowInGrid(InGrid.Zobraz)>
    Public Property UkoncenaLinka As Boolean

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "AdresaOdkial", "Adresa odkiaľ")>
    Public Property AdresaOdkial As tAdresa

    <Size(100), DXDisplayName(GetType(tLinka), "EcoSunDataRes", "Nazov", "Názov"), ShowInGrid(InGrid.Zobraz)>
    Public Property Nazov As String

    <Size(100)>
    Public Property Popis As String

#End Region

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class

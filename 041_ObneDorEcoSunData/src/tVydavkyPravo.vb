' Table for EcoSunPravo of client expense items. Each row holds a sort order, a code of up to
' three characters, a name with no Size attribute and a Decimal suggested value. Rows are created
' through a UnitOfWorkEcoSun and logged by code.
Imports System.ComponentModel
Imports DevExpress.Printing.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunPravo), NazovTabulky("Výdavky klienta", ""), TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)> _
Public Class tVydavkyPravo : Inherits XpoEcoSun : Implements iPoradie

    ''' <summary>
    ''' The indexed sort key that implements iPoradie.
    ''' </summary>
    <Indexed(), _
    DXDisplayName(GetType(tVydavkyPravo), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Binds the row to the given EcoSun unit of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Kód
    ''' </summary>
    <Size(3), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tVydavkyPravo), "EcoSunDataRes", "Kod", "Kód")> _
    Public Property Kod As String

    <DXDisplayName(GetType(tVydavkyPravo), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Formats the code with {0}, so Nothing becomes an empty string.
            Return String.Format("{0}", Kod)
        End Get
    End Property

    ''' <summary>
    ''' Názov
    ''' </summary>
    <ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tVydavkyPravo), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov As String

    ''' <summary>
    ''' A suggested value offered in the grid; as a Decimal it reads 0 until set.
    ''' </summary>
    <ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tVydavkyPravo), "EcoSunDataRes", "NavrhHodnota", "Navrhovaná hodnota")> _
    Public Property NavrhHodnota As Decimal
End Class

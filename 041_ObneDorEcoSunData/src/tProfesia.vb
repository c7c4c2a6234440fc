' Code-list entity of professions for EcoSun, holding an indexed sort order and a name of at most
' 30 characters. Instances live in a UnitOfWorkEcoSun session and log themselves by name.
Imports System.ComponentModel
Imports DevExpress.Printing.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Profesia - Číselník
''' </summary>
<NazovTabulky("Profesia", "Profesie")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)> _
<Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tProfesia : Inherits XpoEcoSun : Implements iPoradie

    ''' <summary>
    ''' The only constructor, so every instance needs an EcoSun unit of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Poradie riadku
    ''' </summary>
    <Indexed(), _
    DXDisplayName(GetType(tProfesia), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
    GroupField("Systémové polia")> _
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Názov
    ''' </summary>
    <Size(30), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tProfesia), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov() As String

    <DXDisplayName(GetType(tProfesia), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Returns Nazov unchanged, which is Nothing if no name has been set.
            Return Nazov
        End Get
    End Property
End Class

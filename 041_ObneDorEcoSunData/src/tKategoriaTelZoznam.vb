' XPO code-list entity of phone-list categories, holding an indexed sort order and a name of at
' most 30 characters. Each object belongs to a UnitOfWorkEcoSun session, and its name also serves
' as its log text.
Imports System.ComponentModel
Imports DevExpress.Printing.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Kategória tel.zoznamu - Číselník
''' </summary>
<NazovTabulky("Kategória tel.zoznamu", "Kategórie tel.zoznamu")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tKategoriaTelZoznam : Inherits XpoEcoSun : Implements iPoradie

    ''' <summary>
    ''' Every instance must be created inside an EcoSun unit of work. The base constructor binds the
    ''' object to that session, which tracks and saves it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Poradie riadku
    ''' </summary>
    <Indexed(), _
    DXDisplayName(GetType(tKategoriaTelZoznam), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
    GroupField("Systémové polia")> _
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Názov
    ''' </summary>
    <Size(30), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tKategoriaTelZoznam), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov() As String

    <DXDisplayName(GetType(tKategoriaTelZoznam), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' The log text is just the name, so it is Nothing while Nazov is unset.
            Return Nazov
        End Get
    End Property
End Class

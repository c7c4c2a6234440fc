' Code-list entity of third-level case subcategories. Each row links to a parent
' tPodKategoriaPripadu through the XPO association "PodKategoriaProjektu-PodPodKategoriaPripadu".
' A row also carries a sort order, a number, a code of up to 20 characters that starts as an empty
' string, and a name of at most 30 characters. The name doubles as the log text.
Imports System.ComponentModel
Imports DevExpress.Printing.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Podpodkategória prípadu - Číselník
''' </summary>
<NazovTabulky("Podpodkategória prípadu", "Podpodkategórie prípadu")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)> _
<Aplikacia(eAplikaciaTyp.EcoSun)> _
Public Class tPodPodKategoriaPripadu : Inherits XpoEcoSun : Implements iPoradie
    ''' <summary>
    ''' A shared Type slot excluded from mapping by NonPersistent; this class never uses it.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        ' Kod's String.Empty initializer runs right after this base call, so a new row starts with
        ' an empty code rather than Nothing. PodKategoria stays Nothing until it is assigned.
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Poradie riadku
    ''' </summary>
    <Indexed(), _
    DXDisplayName(GetType(tPodPodKategoriaPripadu), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
    GroupField("Systémové polia")> _
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku

    ''' <summary>
    ''' Podkategória
    ''' </summary>
    <Association("PodKategoriaProjektu-PodPodKategoriaPripadu")> _
    <DXDisplayName(GetType(tPodPodKategoriaPripadu), "EcoSunDataRes", "PodKategoria", "Podkategória")> _
    Public Property PodKategoria As tPodKategoriaPripadu

    ''' <summary>
    ''' Číslo
    ''' </summary>
    <Persistent(), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tPodPodKategoriaPripadu), "EcoSunDataRes", "Cislo", "Číslo")> _
    Public Property Cislo() As Integer

    ''' <summary>
    ''' Kód
    ''' </summary>
    <Size(20), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tPodPodKategoriaPripadu), "EcoSunDataRes", "Kod", "Kód")> _
    Public Property Kod() As String = String.Empty

    ''' <summary>
    ''' Názov
    ''' </summary>
    <Size(30), DevExpress.Xpo.DisplayName("Názov"), ShowInGrid(InGrid.Always), _
    DXDisplayName(GetType(tPodPodKategoriaPripadu), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov() As String

    <DXDisplayName(GetType(tPodPodKategoriaPripadu), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Only Nazov is logged; neither Cislo nor Kod appears in the log text.
            Return Nazov
        End Get
    End Property
End Class

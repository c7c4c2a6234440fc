' Stores an extended set of form fields on top of tDanovePriznanieVykazBase and keeps the computed
' rows in step with the inputs. Each setter goes through XPO's SetPropertyValue, which raises
' OnChanged. OnChanged starts PrepocetDP, which first runs PrepocetTabulky to total the individual
' tables and then PrepocetDruhaUroven to combine those totals into the S02, S03 and S04 summary
' rows. The BeziPrepocet flag stops the recalculation's own assignments from starting it again.
' The year of DatumPriznaniaDo picks the tables, rates and branches that apply. NapocetzHK loads
' inputs from tHlavnaKniha sums, and VyplnFirmuAdresu fills identity fields from the own
' organisation and the global settings.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

''' <summary>
''' Persistent maps the class to the tDanovePriznanieVykazExt table. The other three attributes tag
''' the class with eAplikaciaTyp.EcoSun, the AplikaciaData table category and a singular and plural
''' caption.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.AplikaciaData), NazovTabulky("Daňové priznanie", "Daňové priznania")>
<Persistent("tDanovePriznanieVykazExt")>
Public Class tDanovePriznanieVykaz
    Inherits tDanovePriznanieVykazBase

    ''' <summary>
    ''' Backing fields for the properties below. They are written only through SetPropertyValue in
    ''' the setters. Assigning a field directly would bypass change notification, so OnChanged and
    ''' the recalculation would not run.
    ''' </summary>
    Private _s03r503 As Decimal
    Private _s04r1191 As Decimal
    Private _s04r1192 As Decimal
    ''' <summary>
    ''' Eighteen rows of four members each: druh, vplyv, nazov and stat. Only vplyv is Decimal, so
    ''' only an edit to it passes OnChanged's type test and starts a recalculation.
    ''' </summary>
    Private _s09tabIr01druh As String
    Private _s09tabIr01vplyv As Decimal
    Private _s09tabIr01nazov As String
    Private _s09tabIr01stat As String
    Private _s09tabIr02druh As String
    Private _s09tabIr02vplyv As Decimal
    Private _s09tabIr02nazov As String
    Private _s09tabIr02stat As String
    Private _s09tabIr03druh As String
    Private _s09tabIr03vplyv As Decimal
    Private _s09tabIr03nazov As String
    Private _s09tabIr03stat As String
    Private _s09tabIr04druh As String
    Private _s09tabIr04vplyv As Decimal
    Private _s09tabIr04nazov As String
    Private _s09tabIr04stat As String
    Private _s09tabIr05druh As String
    Private _s09tabIr05vplyv As Decimal
    Private _s09tabIr05nazov As String
    Private _s09tabIr05stat As String
    Private _s09tabIr06druh As String
    Private _s09tabIr06vplyv As Decimal
    Private _s09tabIr06nazov As String
    Private _s09tabIr06stat As String
    Private _s09tabIr07druh As String
    Private _s09tabIr07vplyv As Decimal
    Private _s09tabIr07nazov As String
    Private _s09tabIr07stat As String
    Private _s09tabIr08druh As String
    Private _s09tabIr08vplyv As Decimal
    Private _s09tabIr08nazov As String
    Private _s09tabIr08stat As String
    Private _s09tabIr09druh As String
    Private _s09tabIr09vplyv As Decimal
    Private _s09tabIr09nazov As String
    Private _s09tabIr09stat As String
    Private _s09tabIr10druh As String
    Private _s09tabIr10vplyv As Decimal
    Private _s09tabIr10nazov As String
    Private _s09tabIr10stat As String
    Private _s09tabIr11druh As String
    Private _s09tabIr11vplyv As Decimal
    Private _s09tabIr11nazov As String
    Private _s09tabIr11stat As String
    Private _s09tabIr12druh As String
    Private _s09tabIr12vplyv As Decimal
    Private _s09tabIr12nazov As String
    Private _s09tabIr12stat As String
    Private _s09tabIr13druh As String
    Private _s09tabIr13vplyv As Decimal
    Private _s09tabIr13nazov As String
    Private _s09tabIr13stat As String
    Private _s09tabIr14druh As String
    Private _s09tabIr14vplyv As Decimal
    Private _s09tabIr14nazov As String
    Private _s09tabIr14stat As String
    Private _s09tabIr15druh As String
    Private _s09tabIr15vplyv As Decimal
    Private _s09tabIr15nazov As String
    Private _s09tabIr15stat As String
    Private _s09tabIr16druh As String
    Private _s09tabIr16vplyv As Decimal
    Private _s09tabIr16nazov As String
    Private _s09tabIr16stat As String
    Private _s09tabIr17druh As String
    Private _s09tabIr17vplyv As Decimal
    Private _s09tabIr17nazov As String
    Private _s09tabIr17stat As String
    Private _s09tabIr18druh As String
    Private _s09tabIr18vplyv As Decimal
    Private _s09tabIr18nazov As String
    Private _s09tabIr18stat As String
    ''' <summary>
    ''' Rows 1 to 5 each hold an Od/Do date pair and two amounts, followed by S18r6 to S18r8. On a
    ''' new instance the Date fields start at Date.MinValue until they are set.
    ''' </summary>
    Private _s18r1Od As Date
    Private _s18r1Do As Date
    Private _s18r1s2 As Decimal
    Private _s18r1s3 As Decimal
    Private _s18r2Od As Date
    Private _s18r2Do As Date
    Private _s18r2s2 As Decimal
    Private _s18r2s3 As Decimal
    Private _s18r3Od As Date
    Private _s18r3Do As Date
    Private _s18r3s2 As Decimal
    Private _s18r3s3 As Decimal
    Private _s18r4Od As Date
    Private _s18r4Do As Date
    Private _s18r4s2 As Decimal
    Private _s18r4s3 As Decimal
    Private _s18r5Od As Date
    Private _s18r5Do As Date
    Private _s18r5s2 As Decimal
    Private _s18r5s3 As Decimal
    Private _s18r6 As Decimal
    Private _s18r7 As Decimal
    Private _s18r8 As Decimal

    ''' <summary>
    ''' The session is handed to the base constructor unchanged. No field is initialised here, so on
    ''' a new instance every Decimal starts at 0 and every String at Nothing.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The caption comes from the EcoSunDataRes resource under the given key, and the last argument
    ''' is the fallback text. S03r503 is an output: PrepocetDruhaUroven copies S18r8 into it on
    ''' every recalculation and subtracts it when forming S03r510, so a typed value is replaced.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S03r503", "Strana03 503")>
    Public Property S03r503 As Decimal
        Get
            Return _s03r503
        End Get
        Set(value As Decimal)
            ' SetPropertyValue writes the field by reference and raises the change notification
            ' that reaches OnChanged. The name string must equal the property name, because
            ' OnChanged matches four properties by name.
            SetPropertyValue(Of Decimal)("S03r503", _s03r503, value)
        End Set
    End Property
    ''' <summary>
    ''' S04r1191 and S04r1192 are Decimal, so an edit to either starts a full PrepocetDP like any
    ''' other amount.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1191", "Strana04 1191")>
    Public Property S04r1191 As Decimal
        Get
            Return _s04r1191
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S04r1191", _s04r1191, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S04r1192", "Strana04 1192")>
    Public Property S04r1192 As Decimal
        Get
            Return _s04r1192
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S04r1192", _s04r1192, value)
        End Set
    End Property

    ''' <summary>
    ''' Each S09tabI row repeats this four-member pattern. The String members never start a
    ''' recalculation, because OnChanged reacts only to Decimal or Boolean values and to four named
    ''' properties.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr01druh", "Strana09 tabuľkaI r01 druh")>
    Public Property S09tabIr01druh As String
        Get
            Return _s09tabIr01druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr01druh", _s09tabIr01druh, value)
        End Set
    End Property
    ''' <summary>
    ''' As a Decimal, each vplyv change passes OnChanged's type test and starts a full
    ''' recalculation.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr01vplyv", "Strana09 tabuľkaI r01 vplyv")>
    Public Property S09tabIr01vplyv As Decimal
        Get
            Return _s09tabIr01vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr01vplyv", _s09tabIr01vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr01nazov", "Strana09 tabuľkaI r01 názov")>
    Public Property S09tabIr01nazov As String
        Get
            Return _s09tabIr01nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr01nazov", _s09tabIr01nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr01stat", "Strana09 tabuľkaI r01 štát")>
    Public Property S09tabIr01stat As String
        Get
            Return _s09tabIr01stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr01stat", _s09tabIr01stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr02druh", "Strana09 tabuľkaI r02 druh")>
    Public Property S09tabIr02druh As String
        Get
            Return _s09tabIr02druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr02druh", _s09tabIr02druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr02vplyv", "Strana09 tabuľkaI r02 vplyv")>
    Public Property S09tabIr02vplyv As Decimal
        Get
            Return _s09tabIr02vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr02vplyv", _s09tabIr02vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr02nazov", "Strana09 tabuľkaI r02 názov")>
    Public Property S09tabIr02nazov As String
        Get
            Return _s09tabIr02nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr02nazov", _s09tabIr02nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr02stat", "Strana09 tabuľkaI r02 štát")>
    Public Property S09tabIr02stat As String
        Get
            Return _s09tabIr02stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr02stat", _s09tabIr02stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr03druh", "Strana09 tabuľkaI r03 druh")>
    Public Property S09tabIr03druh As String
        Get
            Return _s09tabIr03druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr03druh", _s09tabIr03druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr03vplyv", "Strana09 tabuľkaI r03 vplyv")>
    Public Property S09tabIr03vplyv As Decimal
        Get
            Return _s09tabIr03vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr03vplyv", _s09tabIr03vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr03nazov", "Strana09 tabuľkaI r03 názov")>
    Public Property S09tabIr03nazov As String
        Get
            Return _s09tabIr03nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr03nazov", _s09tabIr03nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr03stat", "Strana09 tabuľkaI r03 štát")>
    Public Property S09tabIr03stat As String
        Get
            Return _s09tabIr03stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr03stat", _s09tabIr03stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr04druh", "Strana09 tabuľkaI r04 druh")>
    Public Property S09tabIr04druh As String
        Get
            Return _s09tabIr04druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr04druh", _s09tabIr04druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr04vplyv", "Strana09 tabuľkaI r04 vplyv")>
    Public Property S09tabIr04vplyv As Decimal
        Get
            Return _s09tabIr04vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr04vplyv", _s09tabIr04vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr04nazov", "Strana09 tabuľkaI r04 názov")>
    Public Property S09tabIr04nazov As String
        Get
            Return _s09tabIr04nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr04nazov", _s09tabIr04nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr04stat", "Strana09 tabuľkaI r04 štát")>
    Public Property S09tabIr04stat As String
        Get
            Return _s09tabIr04stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr04stat", _s09tabIr04stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr05druh", "Strana09 tabuľkaI r05 druh")>
    Public Property S09tabIr05druh As String
        Get
            Return _s09tabIr05druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr05druh", _s09tabIr05druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr05vplyv", "Strana09 tabuľkaI r05 vplyv")>
    Public Property S09tabIr05vplyv As Decimal
        Get
            Return _s09tabIr05vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr05vplyv", _s09tabIr05vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr05nazov", "Strana09 tabuľkaI r05 názov")>
    Public Property S09tabIr05nazov As String
        Get
            Return _s09tabIr05nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr05nazov", _s09tabIr05nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr05stat", "Strana09 tabuľkaI r05 štát")>
    Public Property S09tabIr05stat As String
        Get
            Return _s09tabIr05stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr05stat", _s09tabIr05stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr06druh", "Strana09 tabuľkaI r06 druh")>
    Public Property S09tabIr06druh As String
        Get
            Return _s09tabIr06druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr06druh", _s09tabIr06druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr06vplyv", "Strana09 tabuľkaI r06 vplyv")>
    Public Property S09tabIr06vplyv As Decimal
        Get
            Return _s09tabIr06vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr06vplyv", _s09tabIr06vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr06nazov", "Strana09 tabuľkaI r06 názov")>
    Public Property S09tabIr06nazov As String
        Get
            Return _s09tabIr06nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr06nazov", _s09tabIr06nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr06stat", "Strana09 tabuľkaI r06 štát")>
    Public Property S09tabIr06stat As String
        Get
            Return _s09tabIr06stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr06stat", _s09tabIr06stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr07druh", "Strana09 tabuľkaI r07 druh")>
    Public Property S09tabIr07druh As String
        Get
            Return _s09tabIr07druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr07druh", _s09tabIr07druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr07vplyv", "Strana09 tabuľkaI r07 vplyv")>
    Public Property S09tabIr07vplyv As Decimal
        Get
            Return _s09tabIr07vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr07vplyv", _s09tabIr07vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr07nazov", "Strana09 tabuľkaI r07 názov")>
    Public Property S09tabIr07nazov As String
        Get
            Return _s09tabIr07nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr07nazov", _s09tabIr07nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr07stat", "Strana09 tabuľkaI r07 štát")>
    Public Property S09tabIr07stat As String
        Get
            Return _s09tabIr07stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr07stat", _s09tabIr07stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr08druh", "Strana09 tabuľkaI r08 druh")>
    Public Property S09tabIr08druh As String
        Get
            Return _s09tabIr08druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr08druh", _s09tabIr08druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr08vplyv", "Strana09 tabuľkaI r08 vplyv")>
    Public Property S09tabIr08vplyv As Decimal
        Get
            Return _s09tabIr08vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr08vplyv", _s09tabIr08vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr08nazov", "Strana09 tabuľkaI r08 názov")>
    Public Property S09tabIr08nazov As String
        Get
            Return _s09tabIr08nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr08nazov", _s09tabIr08nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr08stat", "Strana09 tabuľkaI r08 štát")>
    Public Property S09tabIr08stat As String
        Get
            Return _s09tabIr08stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr08stat", _s09tabIr08stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr09druh", "Strana09 tabuľkaI r09 druh")>
    Public Property S09tabIr09druh As String
        Get
            Return _s09tabIr09druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr09druh", _s09tabIr09druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr09vplyv", "Strana09 tabuľkaI r09 vplyv")>
    Public Property S09tabIr09vplyv As Decimal
        Get
            Return _s09tabIr09vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr09vplyv", _s09tabIr09vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr09nazov", "Strana09 tabuľkaI r09 názov")>
    Public Property S09tabIr09nazov As String
        Get
            Return _s09tabIr09nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr09nazov", _s09tabIr09nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr09stat", "Strana09 tabuľkaI r09 štát")>
    Public Property S09tabIr09stat As String
        Get
            Return _s09tabIr09stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr09stat", _s09tabIr09stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr10druh", "Strana09 tabuľkaI r10 druh")>
    Public Property S09tabIr10druh As String
        Get
            Return _s09tabIr10druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr10druh", _s09tabIr10druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr10vplyv", "Strana09 tabuľkaI r10 vplyv")>
    Public Property S09tabIr10vplyv As Decimal
        Get
            Return _s09tabIr10vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr10vplyv", _s09tabIr10vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr10nazov", "Strana09 tabuľkaI r10 názov")>
    Public Property S09tabIr10nazov As String
        Get
            Return _s09tabIr10nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr10nazov", _s09tabIr10nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr10stat", "Strana09 tabuľkaI r10 štát")>
    Public Property S09tabIr10stat As String
        Get
            Return _s09tabIr10stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr10stat", _s09tabIr10stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr11druh", "Strana09 tabuľkaI r11 druh")>
    Public Property S09tabIr11druh As String
        Get
            Return _s09tabIr11druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr11druh", _s09tabIr11druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr11vplyv", "Strana09 tabuľkaI r11 vplyv")>
    Public Property S09tabIr11vplyv As Decimal
        Get
            Return _s09tabIr11vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr11vplyv", _s09tabIr11vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr11nazov", "Strana09 tabuľkaI r11 názov")>
    Public Property S09tabIr11nazov As String
        Get
            Return _s09tabIr11nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr11nazov", _s09tabIr11nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr11stat", "Strana09 tabuľkaI r11 štát")>
    Public Property S09tabIr11stat As String
        Get
            Return _s09tabIr11stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr11stat", _s09tabIr11stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr12druh", "Strana09 tabuľkaI r12 druh")>
    Public Property S09tabIr12druh As String
        Get
            Return _s09tabIr12druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr12druh", _s09tabIr12druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr12vplyv", "Strana09 tabuľkaI r12 vplyv")>
    Public Property S09tabIr12vplyv As Decimal
        Get
            Return _s09tabIr12vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr12vplyv", _s09tabIr12vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr12nazov", "Strana09 tabuľkaI r12 názov")>
    Public Property S09tabIr12nazov As String
        Get
            Return _s09tabIr12nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr12nazov", _s09tabIr12nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr12stat", "Strana09 tabuľkaI r12 štát")>
    Public Property S09tabIr12stat As String
        Get
            Return _s09tabIr12stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr12stat", _s09tabIr12stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr13druh", "Strana09 tabuľkaI r13 druh")>
    Public Property S09tabIr13druh As String
        Get
            Return _s09tabIr13druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr13druh", _s09tabIr13druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr13vplyv", "Strana09 tabuľkaI r13 vplyv")>
    Public Property S09tabIr13vplyv As Decimal
        Get
            Return _s09tabIr13vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr13vplyv", _s09tabIr13vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr13nazov", "Strana09 tabuľkaI r13 názov")>
    Public Property S09tabIr13nazov As String
        Get
            Return _s09tabIr13nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr13nazov", _s09tabIr13nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr13stat", "Strana09 tabuľkaI r13 štát")>
    Public Property S09tabIr13stat As String
        Get
            Return _s09tabIr13stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr13stat", _s09tabIr13stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr14druh", "Strana09 tabuľkaI r14 druh")>
    Public Property S09tabIr14druh As String
        Get
            Return _s09tabIr14druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr14druh", _s09tabIr14druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr14vplyv", "Strana09 tabuľkaI r14 vplyv")>
    Public Property S09tabIr14vplyv As Decimal
        Get
            Return _s09tabIr14vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr14vplyv", _s09tabIr14vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr14nazov", "Strana09 tabuľkaI r14 názov")>
    Public Property S09tabIr14nazov As String
        Get
            Return _s09tabIr14nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr14nazov", _s09tabIr14nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr14stat", "Strana09 tabuľkaI r14 štát")>
    Public Property S09tabIr14stat As String
        Get
            Return _s09tabIr14stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr14stat", _s09tabIr14stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr15druh", "Strana09 tabuľkaI r15 druh")>
    Public Property S09tabIr15druh As String
        Get
            Return _s09tabIr15druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr15druh", _s09tabIr15druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr15vplyv", "Strana09 tabuľkaI r15 vplyv")>
    Public Property S09tabIr15vplyv As Decimal
        Get
            Return _s09tabIr15vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr15vplyv", _s09tabIr15vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr15nazov", "Strana09 tabuľkaI r15 názov")>
    Public Property S09tabIr15nazov As String
        Get
            Return _s09tabIr15nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr15nazov", _s09tabIr15nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr15stat", "Strana09 tabuľkaI r15 štát")>
    Public Property S09tabIr15stat As String
        Get
            Return _s09tabIr15stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr15stat", _s09tabIr15stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr16druh", "Strana09 tabuľkaI r16 druh")>
    Public Property S09tabIr16druh As String
        Get
            Return _s09tabIr16druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr16druh", _s09tabIr16druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr16vplyv", "Strana09 tabuľkaI r16 vplyv")>
    Public Property S09tabIr16vplyv As Decimal
        Get
            Return _s09tabIr16vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr16vplyv", _s09tabIr16vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr16nazov", "Strana09 tabuľkaI r16 názov")>
    Public Property S09tabIr16nazov As String
        Get
            Return _s09tabIr16nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr16nazov", _s09tabIr16nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr16stat", "Strana09 tabuľkaI r16 štát")>
    Public Property S09tabIr16stat As String
        Get
            Return _s09tabIr16stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr16stat", _s09tabIr16stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr17druh", "Strana09 tabuľkaI r17 druh")>
    Public Property S09tabIr17druh As String
        Get
            Return _s09tabIr17druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr17druh", _s09tabIr17druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr17vplyv", "Strana09 tabuľkaI r17 vplyv")>
    Public Property S09tabIr17vplyv As Decimal
        Get
            Return _s09tabIr17vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr17vplyv", _s09tabIr17vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr17nazov", "Strana09 tabuľkaI r17 názov")>
    Public Property S09tabIr17nazov As String
        Get
            Return _s09tabIr17nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr17nazov", _s09tabIr17nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr17stat", "Strana09 tabuľkaI r17 štát")>
    Public Property S09tabIr17stat As String
        Get
            Return _s09tabIr17stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr17stat", _s09tabIr17stat, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr18druh", "Strana09 tabuľkaI r18 druh")>
    Public Property S09tabIr18druh As String
        Get
            Return _s09tabIr18druh
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr18druh", _s09tabIr18druh, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr18vplyv", "Strana09 tabuľkaI r18 vplyv")>
    Public Property S09tabIr18vplyv As Decimal
        Get
            Return _s09tabIr18vplyv
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S09tabIr18vplyv", _s09tabIr18vplyv, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr18nazov", "Strana09 tabuľkaI r18 názov")>
    Public Property S09tabIr18nazov As String
        Get
            Return _s09tabIr18nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr18nazov", _s09tabIr18nazov, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S09tabIr18stat", "Strana09 tabuľkaI r18 štát")>
    Public Property S09tabIr18stat As String
        Get
            Return _s09tabIr18stat
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("S09tabIr18stat", _s09tabIr18stat, value)
        End Set
    End Property

    ''' <summary>
    ''' The S18 Od/Do dates are Date values, so changing them never starts PrepocetDP. No
    ''' computation in this class reads them.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r1Od", "Strana18 riadok1 stĺpec1 dátum od")>
    Public Property S18r1Od As Date
        Get
            Return _s18r1Od
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r1Od", _s18r1Od, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r1Do", "Strana18 riadok1 stĺpec1 dátum Do")>
    Public Property S18r1Do As Date
        Get
            Return _s18r1Do
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r1Do", _s18r1Do, value)
        End Set
    End Property
    ''' <summary>
    ''' The s2 and s3 amounts of rows 1 to 5 are Decimal, so edits to them start a recalculation.
    ''' However, S18r8 is built only from S18r6 and S18r7.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r1s2", "Strana18 riadok1 stĺpec2")>
    Public Property S18r1s2 As Decimal
        Get
            Return _s18r1s2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r1s2", _s18r1s2, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r1s3", "Strana18 riadok1 stĺpec3")>
    Public Property S18r1s3 As Decimal
        Get
            Return _s18r1s3
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r1s3", _s18r1s3, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r2Od", "Strana18 riadok2 stĺpec1 dátum od")>
    Public Property S18r2Od As Date
        Get
            Return _s18r2Od
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r2Od", _s18r2Od, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r2Do", "Strana18 riadok2 stĺpec1 dátum Do")>
    Public Property S18r2Do As Date
        Get
            Return _s18r2Do
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r2Do", _s18r2Do, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r2s2", "Strana18 riadok2 stĺpec2")>
    Public Property S18r2s2 As Decimal
        Get
            Return _s18r2s2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r2s2", _s18r2s2, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r2s3", "Strana18 riadok2 stĺpec3")>
    Public Property S18r2s3 As Decimal
        Get
            Return _s18r2s3
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r2s3", _s18r2s3, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r3Od", "Strana18 riadok3 stĺpec1 dátum od")>
    Public Property S18r3Od As Date
        Get
            Return _s18r3Od
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r3Od", _s18r3Od, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r3Do", "Strana18 riadok3 stĺpec1 dátum Do")>
    Public Property S18r3Do As Date
        Get
            Return _s18r3Do
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r3Do", _s18r3Do, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r3s2", "Strana18 riadok3 stĺpec2")>
    Public Property S18r3s2 As Decimal
        Get
            Return _s18r3s2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r3s2", _s18r3s2, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r3s3", "Strana18 riadok3 stĺpec3")>
    Public Property S18r3s3 As Decimal
        Get
            Return _s18r3s3
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r3s3", _s18r3s3, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r4Od", "Strana18 riadok4 stĺpec1 dátum od")>
    Public Property S18r4Od As Date
        Get
            Return _s18r4Od
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r4Od", _s18r4Od, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r4Do", "Strana18 riadok4 stĺpec1 dátum Do")>
    Public Property S18r4Do As Date
        Get
            Return _s18r4Do
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r4Do", _s18r4Do, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r4s2", "Strana18 riadok4 stĺpec2")>
    Public Property S18r4s2 As Decimal
        Get
            Return _s18r4s2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r4s2", _s18r4s2, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r4s3", "Strana18 riadok4 stĺpec3")>
    Public Property S18r4s3 As Decimal
        Get
            Return _s18r4s3
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r4s3", _s18r4s3, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r5Od", "Strana18 riadok5 stĺpec1 dátum od")>
    Public Property S18r5Od As Date
        Get
            Return _s18r5Od
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r5Od", _s18r5Od, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r5Do", "Strana18 riadok5 stĺpec1 dátum Do")>
    Public Property S18r5Do As Date
        Get
            Return _s18r5Do
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("S18r5Do", _s18r5Do, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r5s2", "Strana18 riadok5 stĺpec2")>
    Public Property S18r5s2 As Decimal
        Get
            Return _s18r5s2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r5s2", _s18r5s2, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r5s3", "Strana18 riadok5 stĺpec3")>
    Public Property S18r5s3 As Decimal
        Get
            Return _s18r5s3
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r5s3", _s18r5s3, value)
        End Set
    End Property
    ''' <summary>
    ''' S18r6 and S18r7 feed S18r8, which is copied into S03r503 and lowers S03r510. For example,
    ''' 100 and 50 give S18r8 = 150, and S03r510 falls by 150.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r6", "Strana18 riadok6")>
    Public Property S18r6 As Decimal
        Get
            Return _s18r6
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r6", _s18r6, value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r7", "Strana18 riadok7")>
    Public Property S18r7 As Decimal
        Get
            Return _s18r7
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r7", _s18r7, value)
        End Set
    End Property
    ''' <summary>
    ''' S18r8 is computed. Any value stored through this setter is replaced on the next
    ''' recalculation by S18r6 + S18r7.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykaz), "EcoSunDataRes", "S18r8", "Strana18 riadok8")>
    Public Property S18r8 As Decimal
        Get
            Return _s18r8
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S18r8", _s18r8, value)
        End Set
    End Property


    ''' <summary>
    ''' Runs after the base handler on every property change. Decimal and Boolean values start a
    ''' full recalculation, as do four properties matched by name whatever their value, unless a
    ''' recalculation is already running.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' VB's Or evaluates every operand. TypeOf of Nothing is False, so clearing a String or
        ' object property starts a recalculation only for the four named properties.
        If TypeOf newValue Is Decimal Or TypeOf newValue Is Boolean Or propertyName = "S01_zapocitaniePar46" Or propertyName = "S01_polLicencie" Or propertyName = "S01_rocnyObrat" Or propertyName = "S01_somPlatitel" Then
            ' Each assignment inside PrepocetDP goes through SetPropertyValue and returns here.
            ' The flag check turns those nested notifications into no-ops; without it, the
            ' recalculation would recurse on its own writes.
            If Not BeziPrepocet Then Me.PrepocetDP()
        End If
    End Sub
    ''' <summary>
    ''' Private field, so XPO does not store it. It is True only while PrepocetDP or NapocetzHK is
    ''' assigning values.
    ''' </summary>
    Dim BeziPrepocet As Boolean


    ''' <summary>
    ''' Runs the table step before the summary step, because PrepocetDruhaUroven reads totals that
    ''' PrepocetTabulky sets. Examples are S05tabAr17, S08tabHr11, S15r09, S16r11, S18r8 and the
    ''' S10par17F results.
    ''' </summary>
    Private Sub PrepocetDP(Optional PrepisatSucty As Boolean = False)
        ' Raised before the first assignment so that every write below is ignored by OnChanged.
        BeziPrepocet = True

        ' Some table steps read summary values, such as S03r400 in PrepocetTabulkaD, that are
        ' refreshed only later in PrepocetDruhaUroven. Those reads therefore see the result of the
        ' previous recalculation.
        PrepocetTabulky()
        PrepocetDruhaUroven()

        ' Cleared before EndEdit so that the next user edit recalculates again.
        BeziPrepocet = False
        EndEdit()
    End Sub


    ''' <summary>
    ''' Computes table totals in a fixed order, and later steps read what earlier ones set. For
    ''' example, PrepocetPriloha30e produces S16r11, and the S15 deductions are capped before S15r06
    ''' totals them. Several totals are also copied into S02 rows here.
    ''' </summary>
    Private Sub PrepocetTabulky()
        If S01_obmedzenie Then

        End If

        ' Rows 01 to 16 are summed over two statements, the second adding to the first. The total
        ' is mirrored into S02r130, which PrepocetDruhaUroven sets again from the same source.
        S05tabAr17 = S05tabAr01 + S05tabAr02 + S05tabAr03 + S05tabAr04 + S05tabAr05 + S05tabAr06 + S05tabAr07 + S05tabAr08 + S05tabAr09 + S05tabAr10
        S05tabAr17 = S05tabAr17 + S05tabAr11 + S05tabAr12 + S05tabAr13 + S05tabAr14 + S05tabAr15 + S05tabAr16
        S02r130 = S05tabAr17

        EndEdit()

        ' Br06 adds Br02 and Br05 and subtracts Br03 and Br04. For example, 1000, 200, 100 and 50
        ' give 750. PrepocetDruhaUroven later compares Br06 with S05tabBr01.
        S05tabBr06 = S05tabBr02 - S05tabBr03 - S05tabBr04 + S05tabBr05
        EndEdit()


        ' Caps its column 2 total with S03r400, which this pass has not yet recomputed.
        PrepocetTabulkaD()

        ' Fr3 is Fr1 minus Fr2, and NapocetzHK can fill both operands. Fr3 becomes part of
        ' S02r100.
        S08tabFr3 = S08tabFr1 - S08tabFr2
        EndEdit()

        ' G3r4 adds r1 and r2 and subtracts r3. It enters S02r100 alongside Fr3.
        S08tabG3r4 = S08tabG3r1 + S08tabG3r2 - S08tabG3r3
        EndEdit()

        ' Sets S08tabHr11, which is added into S02r301, and switches S01_obmedzenie on or off.
        PrepocetTabulkaH()

        ' Exactly one of three table routines runs, chosen by the year of DatumPriznaniaDo. Before
        ' 2024 it is the S09 K table, in 2024 the S10 L table, and from 2025 the S10 K table.
        If DatumPriznaniaDo.Year < 2024 Then
            PrepocetTabulkaK()
        ElseIf DatumPriznaniaDo.Year < 2025 Then
            PrepocetTabulkaL()
        Else
            PrepocetTabulkaK2025()
        End If

        ' Must run before PrepocetDruhaUroven, because S16r11 becomes S03r502 there.
        PrepocetPriloha30e()

        ' Columns 1 and 2 of rows 01 to 05 are totalled separately. Row 13 is their difference
        ' plus the adjustments in row 12.
        S10par17Fr06s1 = S10par17Fr01s1 + S10par17Fr02s1 + S10par17Fr03s1 + S10par17Fr04s1 + S10par17Fr05s1
        S10par17Fr06s2 = S10par17Fr01s2 + S10par17Fr02s2 + S10par17Fr03s2 + S10par17Fr04s2 + S10par17Fr05s2
        EndEdit()
        ' Row 12 adds rows 07, 08 and 10 and subtracts rows 09 and 11. Row 25 below follows the
        ' same pattern for rows 20 to 24.
        S10par17Fr12 = S10par17Fr07 + S10par17Fr08 - S10par17Fr09 + S10par17Fr10 - S10par17Fr11
        EndEdit()
        S10par17Fr13 = S10par17Fr06s1 - S10par17Fr06s2 + S10par17Fr12
        EndEdit()
        ' Rows 14 to 18 are totalled per column into row 19. Row 26 is their difference plus row
        ' 25, mirroring row 13.
        S10par17Fr19s1 = S10par17Fr14s1 + S10par17Fr15s1 + S10par17Fr16s1 + S10par17Fr17s1 + S10par17Fr18s1
        S10par17Fr19s2 = S10par17Fr14s2 + S10par17Fr15s2 + S10par17Fr16s2 + S10par17Fr17s2 + S10par17Fr18s2
        EndEdit()
        S10par17Fr25 = S10par17Fr20 + S10par17Fr21 - S10par17Fr22 + S10par17Fr23 - S10par17Fr24
        EndEdit()
        S10par17Fr26 = S10par17Fr19s1 - S10par17Fr19s2 + S10par17Fr25
        EndEdit()
        ' Row 27 is the positive part of r13 + r26. For example, 1000 and -400 give 600, while
        ' -300 and 200 give 0.
        S10par17Fr27 = If((S10par17Fr13 + S10par17Fr26) > 0, S10par17Fr13 + S10par17Fr26, 0)
        EndEdit()
        ' Reassigned to 21 on every pass, so an edited value does not survive. Rows 29 to 31 all
        ' multiply by it.
        S10par17Fr28 = 21
        EndEdit()
        ' Not rounded, unlike rows 30 and 31. For example, r27 = 600.55 gives 126.1155.
        S10par17Fr29 = S10par17Fr27 * S10par17Fr28 / 100
        EndEdit()
        ' Row 30 is the r13 share. With r13 and r26 both non-negative it is r13 × r28 / 100. With
        ' r13 non-negative and r26 negative it uses the netted r27. With r13 negative it is 0. For
        ' example, r13 = 1000 and r26 = -400 give 126.
        If S10par17Fr13 >= 0 And S10par17Fr26 >= 0 Then
            S10par17Fr30 = Math.Round(S10par17Fr13 * S10par17Fr28 / 100, 2, MidpointRounding.AwayFromZero)
        ElseIf S10par17Fr13 >= 0 And S10par17Fr26 < 0 And S10par17Fr27 >= 0 Then
            S10par17Fr30 = Math.Round(S10par17Fr27 * S10par17Fr28 / 100, 2, MidpointRounding.AwayFromZero)
        Else
            S10par17Fr30 = 0
        End If
        EndEdit()
        ' Row 31 mirrors row 30 for r26. For example, r13 = -300 and r26 = 500 give r27 = 200, r31
        ' = 42 and r30 = 0. With r13 = 1000 and r26 = 500, r30 = 210 and r31 = 105. When both are
        ' negative, rows 30 and 31 are 0.
        If S10par17Fr13 >= 0 And S10par17Fr26 >= 0 Then
            S10par17Fr31 = Math.Round(S10par17Fr26 * S10par17Fr28 / 100, 2, MidpointRounding.AwayFromZero)
        ElseIf S10par17Fr13 < 0 And S10par17Fr26 >= 0 And S10par17Fr27 >= 0 Then
            S10par17Fr31 = Math.Round(S10par17Fr27 * S10par17Fr28 / 100, 2, MidpointRounding.AwayFromZero)
        Else
            S10par17Fr31 = 0
        End If
        EndEdit()

        ' The s1 total adds rows 01 to 03 and the s1 columns of rows 04 and 05. The s2 total adds
        ' only the s2 columns of rows 04 and 05.
        S11podielyR06s1 = S11podielyR01 + S11podielyR02 + S11podielyR03 + S11podielyR04s1 + S11podielyR05s1
        S11podielyR06s2 = S11podielyR04s2 + S11podielyR05s2
        EndEdit()
        S11podielyR07 = S11podielyR06s1 - S11podielyR06s2
        ' Reassigned to 35 on every pass. r09 is r07 × 35 / 100 rounded to cents, so 1000 gives
        ' 350, and r09 later becomes S04r1070.
        S11podielyR08 = 35
        S11podielyR09 = Math.Round(S11podielyR07 * S11podielyR08 / 100, 2, MidpointRounding.AwayFromZero)
        EndEdit()
        ' Two parallel columns: s1 is scaled by 16/100 and s2 by 13/100, neither rounded. Rows 3
        ' and 7 are the sums these factors apply to.
        S13r3s1 = S13r1s1 + S13r2s1
        S13r3s2 = S13r1s2 + S13r2s2
        S13r5s1 = S13r3s1 * 16 / 100
        S13r5s2 = S13r3s2 * 13 / 100
        S13r7s1 = S13r3s1 + S13r6s1
        S13r7s2 = S13r3s2 + S13r6s2
        S13r8s1 = S13r7s1 * 16 / 100
        S13r8s2 = S13r7s2 * 13 / 100
        ' The division is guarded. When r3 equals r6 in a column, r11 keeps its previous value
        ' instead of raising a divide-by-zero error. For example, r9s1 = 50, r3s1 = 1000 and r6s1
        ' = 500 give 10.
        If (S13r3s1 - S13r6s1) <> 0 Then S13r11s1 = S13r9s1 / (S13r3s1 - S13r6s1) * 100
        If (S13r3s2 - S13r6s2) <> 0 Then S13r11s2 = S13r9s2 / (S13r3s2 - S13r6s2) * 100
        EndEdit()
        ' r03 is the sum of rows 01 and 02. It is copied to S02r240, which is part of S02r300.
        S14par13r03 = S14par13r01 + S14par13r02
        EndEdit()
        S02r240 = S14par13r03
        EndEdit()
        ' This only ever switches S01_uplatOslobodenie on. A zero S02r240 leaves the flag as it
        ' was.
        If S02r240 <> 0 Then S01_uplatOslobodenie = True
        EndEdit()

        ' Each row's s03 is capped at its s02 and written back, so a stored input is reduced. For
        ' example, 500 against 300 becomes 300, while values at or below s02 stay unchanged.
        If S15r01s03odpocet > S15r01s02narok Then S15r01s03odpocet = S15r01s02narok
        If S15r02s03odpocet > S15r02s02narok Then S15r02s03odpocet = S15r02s02narok
        If S15r03s03odpocet > S15r03s02narok Then S15r03s03odpocet = S15r03s02narok
        If S15r04s03odpocet > S15r04s02narok Then S15r04s03odpocet = S15r04s02narok
        If S15r05s03odpocet > S15r05s02narok Then S15r05s03odpocet = S15r05s02narok

        ' Computed here so that PrepocetDruhaUroven can copy it into S03r503.
        S18r8 = S18r6 + S18r7

        EndEdit()

        ' r06 totals the capped deductions and r07 copies it. r09 adds r08 and becomes the upper
        ' bound for S03r501.
        S15r06 = S15r01s03odpocet + S15r02s03odpocet + S15r03s03odpocet + S15r04s03odpocet + S15r05s03odpocet
        S15r07 = S15r06
        S15r09 = S15r07 + S15r08

        EndEdit()

    End Sub

    ''' <summary>
    ''' Returns a percentage chosen by year and by zdanitelneVynosy, with each threshold belonging
    ''' to the lower band. For example, 2024 with 60000 gives 15 and with 60000.01 gives 21. For
    ''' 2025, 100000 gives 10, 250000 gives 21 and 6000000 gives 24. Years before 2017 get Nothing,
    ''' so callers outside the 2017+ range must check HasValue.
    ''' </summary>
    Friend Shared Function DajSadzbuDaneZPrijmov(rok As Integer, zdanitelneVynosy As Decimal) As Decimal?
        Select Case rok
            Case 2017 To 2019
                Return 21
            Case 2020
                If zdanitelneVynosy <= 100000 Then
                    Return 15
                Else
                    Return 21
                End If
            Case 2021 To 2023
                If zdanitelneVynosy <= 49790 Then
                    Return 15
                Else
                    Return 21
                End If
            Case 2024
                If zdanitelneVynosy <= 60000 Then
                    Return 15
                Else
                    Return 21
                End If
            ' The upper threshold is tested first, so amounts over 5000000 never reach the 10
            ' band. This case also covers every later year.
            Case Is >= 2025
                If zdanitelneVynosy > 5000000 Then
                    Return 24
                ElseIf zdanitelneVynosy <= 100000 Then
                    Return 10
                Else
                    Return 21
                End If
            ' Nothing leaves the Decimal? result empty. PrepocetDruhaUroven calls only for 2020 to
            ' 2025, where a value is always returned.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns a fixed amount by band of zdanitelneVynosy, with inclusive bounds: 50000 gives 340,
    ''' 50000.01 gives 960 and 500000 gives 1920. The flag matters only above 500000. With it set,
    ''' amounts above 5000000 give 11520; otherwise they give 3840.
    ''' </summary>
    Friend Shared Function DajRocnuMinimalnuDan(zdanitelneVynosy As Decimal, Optional zohladnitPasmoOd2026 As Boolean = False) As Decimal
        Select Case zdanitelneVynosy
            Case Is <= 50000
                Return 340
            Case Is <= 250000
                Return 960
            Case Is <= 500000
                Return 1920
            Case Else
                Return If(zohladnitPasmoOd2026 AndAlso zdanitelneVynosy > 5000000, 11520, 3840)
        End Select
    End Function

    ''' <summary>
    ''' Builds the summary rows from the table totals. The chain runs S02r100 to r301, then S03r310,
    ''' r400, r500, r510, r600, r700 and r800. The S04 rows 810 to 1110 follow from r800, with
    ''' separate branches for 2024 and for 2025 onward.
    ''' </summary>
    Private Sub PrepocetDruhaUroven()
        ' r100 gathers Fr3, G2r3 and G3r4 from S08 with the C1 and C2 row 01 values from S06.
        S02r100 = S08tabFr3 + S06tabC1r01 + S06tabC2r01 + S08tabG2r3 + S08tabG3r4
        S02r130 = S05tabAr17
        ' The signed difference Br01 − Br06 is split. A positive part goes to r150 and the size of
        ' a negative part to r250, so at most one of them is non-zero. For example, 100 and 130
        ' give r150 = 0 and r250 = 30.
        S02r150 = If((S05tabBr01 - S05tabBr06) > 0, S05tabBr01 - S05tabBr06, 0)
        S02r250 = If((S05tabBr01 - S05tabBr06) < 0, S05tabBr01 - S05tabBr06, 0) * -1
        ' r200 and r300 are the added and subtracted groups of r301. r240 comes from S14 and r250
        ' from the split above.
        S02r200 = S02r110 + S02r130 + S02r140 + S02r150 + S02r170 + S02r180
        S02r300 = S02r210 + S02r220 + S02r230 + S02r240 + S02r250 + S02r260 + S02r270 + S02r280 + S02r290
        S02r301 = S02r100 + S02r200 - S02r300 + S08tabHr11
        ' r310 adds S02 rows 301 to 304 and S03 rows 305, 306 and 308, and subtracts r307. r400
        ' then subtracts r320 and r330.
        S03r310 = S02r301 + S02r302 + S02r303 + S02r304 + S03r305 + S03r306 - S03r307 + S03r308
        S03r400 = S03r310 - S03r320 - S03r330
        If S01_polLicencie Then

        Else

        End If
        S07tabEr1 = 0

        If S07tabEr1 > 0 Then
            If S07tabEr1 > S07tabDr9s2 Then
                S07tabDr9s2 = S07tabDr9s2
            Else
                S07tabDr9s2 = S07tabEr1
            End If
        End If

        ' r410 is the smaller of Dr9s2 and a positive r400, and 0 when r400 is zero or negative.
        ' For example, r400 = 1000 and Dr9s2 = 1500 give 1000.
        If S03r400 > 0 Then
            If S07tabDr9s2 > S03r400 Then
                S03r410 = S03r400
            Else
                S03r410 = S07tabDr9s2
            End If
        Else
            S03r410 = 0
        End If

        ' r500 is refreshed only for a positive r400. Otherwise it keeps its stored value, which
        ' then flows into r501, r510 and S04r1110.
        If S03r400 > 0 Then
            S03r500 = S03r400 - S03r410
        End If

        ' r501 cannot exceed r500. For example, S15r09 = 800 with r500 = 600 gives 600.
        S03r501 = Math.Min(S15r09, S03r500)
        S03r502 = S16r11
        S03r503 = S18r8
        S03r510 = S03r500 - S03r501 - S03r502 - S03r503
        ' r560 is the amount passed to both DajSadzbuDaneZPrijmov and DajRocnuMinimalnuDan, and it
        ' is tested again when S04r1110 is formed.
        S03r560 = S06tabC1r06 + S06tabC2r06 + S08tabFr1 + S08tabG1r1
        ' For 2020 to 2025 the rate is refreshed from DajSadzbuDaneZPrijmov, where .Value always
        ' has a result. For other years r550 keeps whatever is stored.
        Dim rok = DatumPriznaniaDo.Year
        If rok >= 2020 AndAlso rok <= 2025 Then S03r550 = DajSadzbuDaneZPrijmov(rok, S03r560).Value

        If S03r510 > 0 Then
            S03r600 = Math.Round(S03r510 * S03r550 / 100, 2, MidpointRounding.AwayFromZero)
        Else
            S03r600 = 0
        End If
        ' The final r600 is r510 × r550 / 100 rounded to cents, with midpoints away from zero, for
        ' any sign of r510. For example, 1234.567 at 21 gives 259.26.
        S03r600 = Math.Round(S03r510 * S03r550 / 100, 2, MidpointRounding.AwayFromZero)
        ' r610 is subtracted from the rate result, and then the PrepocetTabulkaE result r710,
        ' giving r800. r800 is the base for every later S03 and S04 row.
        S03r700 = S03r600 - S03r610

        S03r710 = PrepocetTabulkaE(S03r400, S03r700)
        S03r800 = S03r700 - S03r710

        ' First of two passes over these rows. It reads S04r810 before the band amount below
        ' recomputes it, so it sees the previous pass's value. S10Kr5s4 is capped at the remainder
        ' and written back. For example, r800 = 5000, r810 = 340 and Kr5s4 = 6000 give r910 =
        ' 4660, Kr5s4 = 4660 and r1000 = 340.
        If DatumPriznaniaDo.Year >= 2025 Then
            If S10Kr5s4 <> 0 Then
                S04r910 = If(S03r800 - S04r810 < 0, 0, S03r800 - S04r810)
                S10Kr5s4 = If(S10Kr5s4 > S04r910, S04r910, S10Kr5s4)
                S04r920 = S10Kr5s4
                S04r1000 = If(S03r800 - S04r920 < 0, 0, S03r800 - S04r920)
            End If
        Else
            ' Before 2025 the PrepocetLicencia amount is subtracted first, and that method also
            ' sets S03r900 and S04r900 itself. S09tabKr05s04 is capped at r910 and stored back, so
            ' r1000 = r800 − min(Kr05s04, r910).
            If S09tabKr05s04 <> 0 Then
                S03r900 = PrepocetLicencia()
                S03r910 = S03r800 - S03r900
                S09tabKr05s04 = If(S09tabKr05s04 > S03r910, S03r910, S09tabKr05s04)
                S03r920 = S09tabKr05s04
                S03r1000 = S03r800 - S03r920
            End If
        End If

        ' With S01_neplatenieMinDan set the amount is 0. Otherwise it is the band amount for r560,
        ' halved when S01_polMinDan is set. For example, r560 = 120000 gives 960, or 480 when
        ' halved. The over-5000000 band is not applied here.
        If S01_neplatenieMinDan Then
            S04r810 = 0
        Else
            Dim minD = DajRocnuMinimalnuDan(S03r560, zohladnitPasmoOd2026:=False)
            S04r810 = If(S01_polMinDan, minD / 2, minD)
        End If
        ' When r810 exceeds r800, r820 takes r810 and r830 takes the shortfall; otherwise both are
        ' 0. For example, r810 = 960 and r800 = 700 give r820 = 960 and r830 = 260.
        S04r820 = If(S04r810 > S03r800, S04r810, 0)
        S04r830 = If(S04r810 > S03r800, S04r810 - S03r800, 0)
        ' r900 is rebuilt from r820 and r840, replacing the S04r900 that PrepocetLicencia stored.
        S04r900 = S04r820 + S04r840
        ' Second pass, using the freshly computed r810 and running only when the K total is
        ' positive. 2024 reads S09tabKr05s04 and 2025 onward reads S10Kr5s4. Unlike the first
        ' pass, these totals are not written back.
        If DatumPriznaniaDo.Year = 2024 Then
            If S09tabKr05s04 > 0 Then
                S04r910 = If(S03r800 - S04r810 < 0, 0, S03r800 - S04r810)
                S04r920 = Math.Min(S09tabKr05s04, S04r910)
                S04r1000 = S03r800 - S04r920
            End If
        ElseIf DatumPriznaniaDo.Year >= 2025 Then
            If S10Kr5s4 > 0 Then
                S04r910 = If(S03r800 - S04r810 < 0, 0, S03r800 - S04r810)
                S04r920 = Math.Min(S10Kr5s4, S04r910)
                S04r1000 = If(S03r800 - S04r920 < 0, 0, S03r800 - S04r920)
            End If
        End If

        ' r1040 sums three rows that are subtracted from r1080 below.
        S04r1040 = S04r1010 + S04r1020 + S04r1030
        ' r1050 is chosen in this order: r800 when r1000 and r900 are both 0; r900 when r810
        ' exceeds r800; otherwise a positive r1000, or else 0. For example, r800 = 200, r810 = 340
        ' and r840 = 0 give r900 = 340 and r1050 = 340. The 2024 branch reads S03r1000, and the
        ' pre-2024 branch ignores r900.
        If DatumPriznaniaDo.Year >= 2025 Then
            S04r1050 = If(S04r1000 = 0 AndAlso S04r900 = 0, S03r800, If(S04r810 > S03r800, S04r900, If(S04r1000 > 0, S04r1000, 0)))
        ElseIf DatumPriznaniaDo.Year >= 2024 Then
            S04r1050 = If(S03r1000 = 0 AndAlso S04r900 = 0, S03r800, If(S04r810 > S03r800, S04r900, If(S03r1000 > 0, S03r1000, 0)))
        Else
            S04r1050 = If(S03r1000 = 0, S03r800, If(S03r1000 > 0, S03r1000, 0))
        End If
        ' Rows 1060 to 1062 copy S10par17F results 29 to 31, and r1070 copies the S11 row 09
        ' amount.
        S04r1060 = S10par17Fr29
        S04r1061 = S10par17Fr30
        S04r1062 = S10par17Fr31
        S04r1070 = S11podielyR09
        S04r1071 = S13r14s1 + S13r14s2
        S04r1080 = S04r1050 + S04r1060 + S04r1070
        ' r1090 takes r1061 only when S13ziadam17f is set, and is 0 otherwise.
        S04r1090 = If(S13ziadam17f, S04r1061, 0)
        ' The net r1080 − r1090 − r1040 goes to r1100 when it is non-negative. When it is negative
        ' it goes to r1101 with its minus sign kept. For example, 1000 − 0 − 1200 gives r1100 = 0
        ' and r1101 = −200.
        If S04r1080 - S04r1090 - S04r1040 >= 0 Then
            S04r1100 = S04r1080 - S04r1090 - S04r1040
            S04r1101 = 0
        Else
            S04r1100 = 0
            S04r1101 = S04r1080 - S04r1090 - S04r1040
        End If
        ' Amounts under 5 are set to 0, so 4.99 becomes 0 while 5 stays.
        If S04r1100 < 5 Then S04r1100 = 0
        ' With S12c4par50 set, the S12 block is cleared, including the recipient texts. Otherwise
        ' r1 is r1080 − r1090.
        If S12c4par50 Then
            S12c4r1 = 0
            S12prijimatelSuma = 0
            S12prijimatelICO = ""
            S12prijimatelObchodneMeno = ""
            S12c4r5 = 0
        Else
            S12c4r1 = S04r1080 - S04r1090
        End If

        ' r2 is compared with 5/1000 of r1, rounded to cents. At or above that threshold, r3 = 2%
        ' of r1 and r4 = 0. Below it, or when r2 is 0, r4 = 1% of r1 and r3 = 0. For example, r1 =
        ' 10000 gives a threshold of 50; r2 = 50 gives r3 = 200, and r2 = 49 gives r4 = 100.
        If S12c4r2 <> 0 Then

            If S12c4r2 >= Math.Round(S12c4r1 * 5 / 1000, 2, MidpointRounding.AwayFromZero) Then
                S12c4r3 = Math.Round(S12c4r1 * 2 / 100, 2, MidpointRounding.AwayFromZero)
                S12c4r4 = 0
            Else
                S12c4r4 = Math.Round(S12c4r1 * 1 / 100, 2, MidpointRounding.AwayFromZero)
                S12c4r3 = 0
            End If
        Else
            S12c4r3 = 0
            S12c4r4 = Math.Round(S12c4r1 * 1 / 100, 2, MidpointRounding.AwayFromZero)
        End If
        ' r1110 applies a rate to r500, not r510, from year bands of r560, less r610. In 2020 the
        ' split is at 100000 (15 or 21). Other years before 2024 split at 49790. From 2024 the
        ' splits are 100000 and 5000000 (10, 21 or 24). For example, 2024 with r500 = 20000, r560
        ' = 80000 and r610 = 0 gives 2000.
        If DatumPriznaniaDo.Year = 2020 Then
            If S03r560 <= 100000 Then
                S04r1110 = Math.Round(S03r500 * 15 / 100, 2, MidpointRounding.AwayFromZero) - S03r610
            Else
                S04r1110 = Math.Round(S03r500 * 21 / 100, 2, MidpointRounding.AwayFromZero) - S03r610
            End If
        ElseIf DatumPriznaniaDo.Year < 2024 Then
            If S03r560 <= 49790 Then
                S04r1110 = Math.Round(S03r500 * 15 / 100, 2, MidpointRounding.AwayFromZero) - S03r610
            Else
                S04r1110 = Math.Round(S03r500 * 21 / 100, 2, MidpointRounding.AwayFromZero) - S03r610
            End If
        ElseIf DatumPriznaniaDo.Year >= 2024 Then
            If S03r560 <= 100000 Then
                S04r1110 = Math.Round(S03r500 * 10 / 100, 2, MidpointRounding.AwayFromZero) - S03r610
            ElseIf S03r560 > 100000 And S03r560 <= 5000000 Then
                S04r1110 = Math.Round(S03r500 * 21 / 100, 2, MidpointRounding.AwayFromZero) - S03r610
            Else
                S04r1110 = Math.Round(S03r500 * 24 / 100, 2, MidpointRounding.AwayFromZero) - S03r610
            End If

            ' From 2024 on, any positive r610 forces r1110 to 0.
            If S03r610 > 0 Then S04r1110 = 0
        End If
    End Sub

    ''' <summary>
    ''' Totals rows 1 to 8 of table D per column into row 9. Column 2 is then capped at S03r400,
    ''' which still holds the previous recalculation's value. For example, a column total of 800
    ''' with S03r400 = 500 gives 500, and a negative S03r400 makes the total negative.
    ''' </summary>
    Private Sub PrepocetTabulkaD()
        EndEdit()

        S07tabDr9s1 = S06tabDr1s1 + S06tabDr2s1 + S06tabDr3s1 + S06tabDr4s1 + S06tabDr5s1 + S06tabDr6s1 + S07tabDr7s1 + S07tabDr8s1
        S07tabDr9s2 = S06tabDr1s2 + S06tabDr2s2 + S06tabDr3s2 + S06tabDr4s2 + S06tabDr5s2 + S06tabDr6s2 + S07tabDr7s2 + S07tabDr8s2
        S07tabDr9s3 = S06tabDr1s3 + S06tabDr2s3 + S06tabDr3s3 + S06tabDr4s3 + S06tabDr5s3 + S06tabDr6s3 + S07tabDr7s3 + S07tabDr8s3

        S07tabDr9s2 = Math.Min(S07tabDr9s2, S03r400)

        EndEdit()
    End Sub

    ''' <summary>
    ''' Fills table E from r400 and r700 and returns S07tabEr10, which becomes S03r710. Er1 is r400
    ''' only when S01_polLicencie is set. Otherwise Er3 and Er6 are 0, and the result is 0 unless
    ''' Er8 is negative.
    ''' </summary>
    Private Function PrepocetTabulkaE(r400 As Decimal, r700 As Decimal) As Decimal
        PrepocetTabulkaE = 0

        If S01_polLicencie Then
            S07tabEr1 = r400
        Else
            S07tabEr1 = 0
        End If
        ' Er3 and Er6 are shares of Er1 in percent, rounded to two places before use and guarded
        ' against Er1 = 0. For example, Er1 = 10000 and Er2 = 2500 give 25.00, and r700 = 2100
        ' then gives Er4 = 525.
        S07tabEr3 = If(S07tabEr1 <> 0, Math.Round(S07tabEr2 / S07tabEr1 * 100, 2, MidpointRounding.AwayFromZero), 0)
        S07tabEr4 = Math.Round(r700 * S07tabEr3 / 100, 2, MidpointRounding.AwayFromZero)
        S07tabEr6 = If(S07tabEr1 <> 0, Math.Round(S07tabEr5 / S07tabEr1 * 100, 2, MidpointRounding.AwayFromZero), 0)
        S07tabEr7 = Math.Round(r700 * S07tabEr6 / 100, 2, MidpointRounding.AwayFromZero)
        S07tabEr9 = S07tabEr4 + S07tabEr7
        ' Er10 is the smaller of Er8 and Er9. For example, Er8 = 400 and Er9 = 525 give 400.
        S07tabEr10 = If(S07tabEr8 < S07tabEr9, S07tabEr8, S07tabEr9)
        PrepocetTabulkaE = S07tabEr10
    End Function

    ''' <summary>
    ''' Sets S03r900 and S04r900 to 480, 960 or 2880 for three flag combinations. Any other
    ''' combination zeroes S03 and S04 rows 900 to 1000. S01_polLicencie halves both, so 960 becomes
    ''' 480. Returns S04r900 from 2025 on and S03r900 before that; its caller runs only for years
    ''' before 2025.
    ''' </summary>
    Private Function PrepocetLicencia() As Decimal
        PrepocetLicencia = 0

        ' The combinations are matched exactly. For example, zapocitaniePar46 True, somPlatitel
        ' False and rocnyObrat True match none of them and take the zeroing branch.
        If (S01_zapocitaniePar46 = True) And (S01_somPlatitel = False) And (S01_rocnyObrat = False) Then
            S03r900 = 480
            S04r900 = 480

        ElseIf (S01_zapocitaniePar46 = True) And (S01_somPlatitel = True) And (S01_rocnyObrat = False) Then
            S03r900 = 960
            S04r900 = 960

        ElseIf (S01_zapocitaniePar46 = True) And (S01_somPlatitel = True) And (S01_rocnyObrat = True) Then
            S03r900 = 2880
            S04r900 = 2880

        Else
            S03r900 = 0
            S03r910 = 0
            S03r920 = 0
            S03r1000 = 0
            S04r900 = 0
            S04r910 = 0
            S04r920 = 0
            S04r1000 = 0
        End If

        If S01_polLicencie Then
            S03r900 = S03r900 / 2
            S04r900 = S04r900 / 2
        End If

        If DatumPriznaniaDo.Year >= 2025 Then PrepocetLicencia = S04r900 Else PrepocetLicencia = S03r900
    End Function

    ''' <summary>
    ''' Hr11 is Hr01 plus the prijmy of rows 02 to 10 minus their vydavky, built up over four
    ''' statements. S01_obmedzenie is then set True when any checked row is non-zero, testing prijmy
    ''' before vydavky. It is set False only when every checked row is zero.
    ''' </summary>
    Private Sub PrepocetTabulkaH()
        S08tabHr11 = S08tabHr01 + S08tabHr02prijmy + S08tabHr03prijmy + S08tabHr04prijmy + S08tabHr05prijmy + S08tabHr06prijmy
        S08tabHr11 = S08tabHr11 + S08tabHr07prijmy + S08tabHr08prijmy + S08tabHr09prijmy + S08tabHr10prijmy
        S08tabHr11 = S08tabHr11 - S08tabHr02vydavky - S08tabHr03vydavky - S08tabHr04vydavky - S08tabHr05vydavky - S08tabHr06vydavky
        S08tabHr11 = S08tabHr11 - S08tabHr07vydavky - S08tabHr08vydavky - S08tabHr09vydavky - S08tabHr10vydavky
        EndEdit()

        If (S08tabHr01 <> 0 Or S08tabHr02prijmy <> 0 Or S08tabHr03prijmy <> 0 Or S08tabHr04prijmy <> 0 Or S08tabHr06prijmy <> 0 Or
            S08tabHr07prijmy <> 0 Or S08tabHr08prijmy <> 0 Or S08tabHr09prijmy <> 0 Or S08tabHr10prijmy <> 0) Then

            If Not S01_obmedzenie Then

            End If
            S01_obmedzenie = True
        Else
            If (S08tabHr02vydavky <> 0 Or S08tabHr03vydavky <> 0 Or S08tabHr04vydavky <> 0 Or S08tabHr06vydavky <> 0 Or
            S08tabHr07vydavky <> 0 Or S08tabHr08vydavky <> 0 Or S08tabHr09vydavky <> 0 Or S08tabHr10vydavky <> 0) Then
                If Not S01_obmedzenie Then

                End If
                S01_obmedzenie = True
            Else
                S01_obmedzenie = False
            End If
        End If
        EndEdit()
    End Sub

    ''' <summary>
    ''' For each of rows 01 to 04, s05 = s02 − s03 − s04; row 05 totals the s04 and s05 columns. For
    ''' example, 1000, 200 and 300 give 500. Kr05s04 is the amount PrepocetDruhaUroven later caps.
    ''' </summary>
    Private Sub PrepocetTabulkaK()
        S09tabKr01s05 = S09tabKr01s02 - S09tabKr01s03 - S09tabKr01s04
        S09tabKr02s05 = S09tabKr02s02 - S09tabKr02s03 - S09tabKr02s04
        S09tabKr03s05 = S09tabKr03s02 - S09tabKr03s03 - S09tabKr03s04
        S09tabKr04s05 = S09tabKr04s02 - S09tabKr04s03 - S09tabKr04s04
        EndEdit()

        S09tabKr05s04 = S09tabKr01s04 + S09tabKr02s04 + S09tabKr03s04 + S09tabKr04s04
        S09tabKr05s05 = S09tabKr01s05 + S09tabKr02s05 + S09tabKr03s05 + S09tabKr04s05
        EndEdit()
    End Sub

    ''' <summary>
    ''' Same layout as PrepocetTabulkaK, applied to the S10K rows used from 2025. S10Kr5s4 is read,
    ''' and may be capped, in PrepocetDruhaUroven.
    ''' </summary>
    Private Sub PrepocetTabulkaK2025()
        S10Kr1s5 = S10Kr1s2 - S10Kr1s3 - S10Kr1s4
        S10Kr2s5 = S10Kr2s2 - S10Kr2s3 - S10Kr2s4
        S10Kr3s5 = S10Kr3s2 - S10Kr3s3 - S10Kr3s4
        S10Kr4s5 = S10Kr4s2 - S10Kr4s3 - S10Kr4s4
        EndEdit()

        S10Kr5s4 = S10Kr1s4 + S10Kr2s4 + S10Kr3s4 + S10Kr4s4
        S10Kr5s5 = S10Kr1s5 + S10Kr2s5 + S10Kr3s5 + S10Kr4s5
        EndEdit()
    End Sub
    ''' <summary>
    ''' r3 is r2 / 12 in Decimal arithmetic. r4 is r3 when r1 is 0, otherwise r3 − r1 with a floor
    ''' of 0, while r5 keeps the sign. For example, r2 = 1200 gives r3 = 100. Then r1 = 30 gives r4
    ''' = r5 = 70, and r1 = 150 gives r4 = 0 and r5 = −50.
    ''' </summary>
    Private Sub PrepocetTabulkaL()
        S10lr3 = S10lr2 / 12
        S10lr4 = If(S10lr1 = 0, S10lr3, If(S10lr3 > S10lr1, S10lr3 - S10lr1, 0))
        S10lr5 = S10lr3 - S10lr1
    End Sub

    ''' <summary>
    ''' Sums column 4 of rows 01 to 10 into S16r11, which later becomes S03r502.
    ''' </summary>
    Private Sub PrepocetPriloha30e()
        EndEdit()
        S16r11 = S16r01s04 + S16r02s04 + S16r03s04 + S16r04s04 + S16r05s04 + S16r06s04 + S16r07s04 + S16r08s04 + S16r09s04 +
            S16r10s04
        EndEdit()
    End Sub

    ''' <summary>
    ''' Loads inputs from sums of OkStav12 over tHlavnaKniha. The flag is raised so that the seven
    ''' assignments do not each start a recalculation, and one full PrepocetDP runs at the end. Each
    ''' query runs separately through Uow.
    ''' </summary>
    Public Sub NapocetzHK()
        BeziPrepocet = True

        ' Fr1 and Fr2 are selected by UcetPrvyZnak and the rest by Syntetika.Ucet. The sums
        ' overwrite whatever was entered in these fields.
        S08tabFr1 = (From hk As tHlavnaKniha In Uow.Query(Of tHlavnaKniha)() Where hk.Ucet.UcetPrvyZnak = "6" Select hk.OkStav12).Sum()

        S08tabFr2 = (From hk As tHlavnaKniha In Uow.Query(Of tHlavnaKniha)() Where hk.Ucet.UcetPrvyZnak = "5" Select hk.OkStav12).Sum()
        S05tabBr01 = (From hk As tHlavnaKniha In Uow.Query(Of tHlavnaKniha)() Where hk.Ucet.Syntetika.Ucet = "551" Select hk.OkStav12).Sum()

        S05tabAr06 = (From hk As tHlavnaKniha In Uow.Query(Of tHlavnaKniha)() Where hk.Ucet.Syntetika.Ucet = "513" Select hk.OkStav12).Sum()
        S05tabAr08 = (From hk As tHlavnaKniha In Uow.Query(Of tHlavnaKniha)() Where hk.Ucet.Syntetika.Ucet = "543" Select hk.OkStav12).Sum()

        S02r180 = (From hk As tHlavnaKniha In Uow.Query(Of tHlavnaKniha)() Where hk.Ucet.Syntetika.Ucet = "545" Select hk.OkStav12).Sum()
        S02r210 = (From hk As tHlavnaKniha In Uow.Query(Of tHlavnaKniha)() Where hk.Ucet.Syntetika.Ucet = "662" Select hk.OkStav12).Sum()

        ' Cleared before PrepocetDP, which raises and clears the flag again itself.
        BeziPrepocet = False
        PrepocetDP()
    End Sub

    ''' <summary>
    ''' Copies identity fields from VlastnaOrganizacia and from the global settings. With nasilu
    ''' True every field is overwritten; otherwise only empty ones are filled. Popis is filled only
    ''' when empty in both cases and takes its year from Uow.AplikaciaDataEcoSun.
    ''' </summary>
    Public Sub VyplnFirmuAdresu(nasilu As Boolean)
        If Popis.IsEmpty Then Popis = "Daňové priznanie PO za rok " & Uow.AplikaciaDataEcoSun.Rok()
        Dim firma As tOrganizacia = Me.VlastnaOrganizacia
        ' Without an organisation, the S01 firm fields stay as they are. The address fields
        ' further below also need FakturacnaAdresa to be present.
        If nasilu Or S01r01DIC.IsEmpty Then If firma IsNot Nothing Then S01r01DIC = firma.DIC
        If nasilu Or S01r02ICO.IsEmpty Then If firma IsNot Nothing Then S01r02ICO = firma.ICO
        If nasilu Or S01r03PravnaForma1.IsEmpty Then If firma IsNot Nothing Then If firma.PravnaForma IsNot Nothing Then S01r03PravnaForma1 = firma.PravnaForma.PravnaFormaKod
        If nasilu Or S01r05ObchodneMeno.IsEmpty Then If firma IsNot Nothing Then S01r05ObchodneMeno = firma.Nazov
        If firma IsNot Nothing AndAlso firma.FakturacnaAdresa IsNot Nothing Then
            If nasilu Or S01r06UlicaDanovnika.IsEmpty Then S01r06UlicaDanovnika = firma.FakturacnaAdresa.Ulica
            ' Supisne and Orientacne are joined with '/' only when both are non-empty; otherwise
            ' they are simply concatenated. For example, 12 and 3A give 12/3A, while 12 and an
            ' empty value give 12.
            If nasilu Or S01r07SupisneCislo.IsEmpty Then
                If firma.FakturacnaAdresa.Supisne.IsNotEmpty And firma.FakturacnaAdresa.Orientacne.IsNotEmpty Then
                    S01r07SupisneCislo = firma.FakturacnaAdresa.Supisne & "/" & firma.FakturacnaAdresa.Orientacne
                Else
                    S01r07SupisneCislo = firma.FakturacnaAdresa.Supisne & firma.FakturacnaAdresa.Orientacne
                End If
            End If
            If nasilu Or S01r08psc.IsEmpty Then S01r08psc = firma.FakturacnaAdresa.PSC
            If nasilu Or S01r09obecDanovnika.IsEmpty Then S01r09obecDanovnika = firma.FakturacnaAdresa.Mesto
            ' Falls back to the literal Slovensko when the address has no Stat.
            If nasilu Or S01r10stat.IsEmpty Then
                If firma.FakturacnaAdresa.Stat IsNot Nothing Then
                    S01r10stat = firma.FakturacnaAdresa.Stat.Stat
                Else
                    S01r10stat = "Slovensko"
                End If
            End If
            ' Phone and mail are copied only when those objects exist, so a missing object never
            ' clears the field.
            If firma.Telefon IsNot Nothing Then If nasilu Or S01r11telefon.IsEmpty Then S01r11telefon = firma.Telefon.Cislo
            If firma.Mail IsNot Nothing Then If nasilu Or S01r12email.IsEmpty Then S01r12email = firma.Mail.Cislo
        End If
        ' Null-conditional access yields Nothing when a setting or person is missing. With nasilu
        ' True, that Nothing is written into the field.
        If nasilu Or S01r04SkNaceStr.IsEmpty Then S01r04SkNaceStr = Uow.AplikaciaDataEcoSun.Nastavenia.Global.SkNaceFirmy?.Acronym
        If nasilu Or S13Priezvisko.IsEmpty Then S13Priezvisko = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.Priezvisko
        If nasilu Or S13Meno.IsEmpty Then S13Meno = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.Meno
        If nasilu Or S13Titul.IsEmpty Then S13Titul = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.Titul?.Titul
        If nasilu Or S13TitulZa.IsEmpty Then S13TitulZa = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.TitulZa?.TitulZa
        ' Paired lines work as fallbacks. With nasilu False, the second line fills the field only
        ' if the first left it empty. With nasilu True, both lines run and the second assignment
        ' is what remains.
        If nasilu Or S13Postavenie.IsEmpty Then S13Postavenie = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.Funkcia
        If nasilu Or S13Postavenie.IsEmpty Then S13Postavenie = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.Zaradenie?.Funkcia
        If nasilu Or S13Ulica.IsEmpty Then S13Ulica = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.DomacaAdresa?.UlicaPlusCislo
        If nasilu Or S13Ulica.IsEmpty Then S13Ulica = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.PostovaAdresa?.UlicaPlusCislo
        If nasilu Or S13PSC.IsEmpty Then S13PSC = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.DomacaAdresa?.PSC
        If nasilu Or S13PSC.IsEmpty Then S13PSC = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.PostovaAdresa?.PSC
        If nasilu Or S13Obec.IsEmpty Then S13Obec = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.DomacaAdresa?.Mesto
        If nasilu Or S13Obec.IsEmpty Then S13Obec = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.PostovaAdresa?.Mesto
        If nasilu Or S13stat.IsEmpty Then S13stat = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.DomacaAdresa?.Stat?.Stat
        If nasilu Or S13stat.IsEmpty Then S13stat = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.PostovaAdresa?.Stat?.Stat
        If nasilu Or S13telefon.IsEmpty Then S13telefon = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.Telefon?.Cislo
        If nasilu Or S13telefon.IsEmpty Then S13telefon = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.Mobil?.Cislo
        If nasilu Or S13emailFax.IsEmpty Then S13emailFax = Uow.AplikaciaDataEcoSun.Nastavenia.Global.VOOpravnenaOsoba?.Mail?.Cislo
        ' These String assignments do not pass OnChanged's test, so filling the identity fields
        ' never starts a recalculation.
        EndEdit()
    End Sub
End Class

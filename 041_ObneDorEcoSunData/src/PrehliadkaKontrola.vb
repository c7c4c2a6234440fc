' Presents up to seventy check results of one inspection as read-only text columns Riadok01
' through Riadok70, computed on demand rather than stored. The constructor keeps the inspection
' key. Every property getter passes its own row number to DajHodnotuKontroly, which searches the
' session for the tKontrola whose Prehliadka equals that key and whose PoradieRiadku equals the
' row number. A found record yields "Áno" or "Nie" from VysledokJePozitivny, and a missing one
' yields "----". Nothing is cached, so each property read issues a fresh lookup and reflects
' whatever the session holds at that moment.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The DevExpress.Xpo.NonPersistent attribute keeps XPO from mapping this class to a table of its
''' own, so an instance exists only as a view built from the session and inspection key given to the
''' constructor.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Default)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<DevExpress.Xpo.NonPersistent>
Public Class PrehliadkaKontrola
    Inherits XpoEcoSun

    ''' <summary>
    ''' Both arguments are needed before any row can be read. The session is handed to the base
    ''' class, and DajHodnotuKontroly searches through the inherited Session. in_Oid is the
    ''' inspection key that every lookup filters on. An instance stays bound to that one inspection,
    ''' so showing another inspection means constructing a new object.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun, ByVal in_Oid As System.Guid)
        MyBase.New(session)
        Me.lOid = in_Oid
    End Sub

    ''' <summary>
    ''' Inspection key supplied to the constructor; it is assigned nowhere else in this class, so
    ''' all seventy rows of one instance describe the same inspection.
    ''' </summary>
    Private lOid As Guid

    ''' <summary>
    ''' Riadok číslo 01
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok01", "Riadok 01")>
    Public ReadOnly Property Riadok01 As String
        Get
            ' Row 1: the getter calls DajHodnotuKontroly(1), so the result comes from the check
            ' whose PoradieRiadku is 1 for this inspection; the Integer literal widens to the
            ' Decimal parameter without loss.
            Return DajHodnotuKontroly(1)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 02
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok02", "Riadok 02")>
    Public ReadOnly Property Riadok02 As String
        Get
            ' The property name, the resource key Riadok02 in EcoSunDataRes and the argument 2 all
            ' carry the same number; a mismatch would show one row's result under another row's
            ' caption without any error.
            Return DajHodnotuKontroly(2)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 03
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok03", "Riadok 03")>
    Public ReadOnly Property Riadok03 As String
        Get
            ' Example: if the session holds a tKontrola for this inspection with PoradieRiadku 3
            ' and VysledokJePozitivny True, Riadok03 reads "Áno"; with False it reads "Nie"; with
            ' no such record it reads "----".
            Return DajHodnotuKontroly(3)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 04
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok04", "Riadok 04")>
    Public ReadOnly Property Riadok04 As String
        Get
            ' There is no setter, so a value can only be read here; changing a result means
            ' changing the underlying tKontrola record.
            Return DajHodnotuKontroly(4)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 05
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok05", "Riadok 05")>
    Public ReadOnly Property Riadok05 As String
        Get
            Return DajHodnotuKontroly(5)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 06
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok06", "Riadok 06")>
    Public ReadOnly Property Riadok06 As String
        Get
            Return DajHodnotuKontroly(6)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 07
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok07", "Riadok 07")>
    Public ReadOnly Property Riadok07 As String
        Get
            Return DajHodnotuKontroly(7)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 08
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok08", "Riadok 08")>
    Public ReadOnly Property Riadok08 As String
        Get
            ' Rows are independent: a missing record for row 8 affects only this column, and rows
            ' 7 and 9 are still looked up separately.
            Return DajHodnotuKontroly(8)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 09
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok09", "Riadok 09")>
    Public ReadOnly Property Riadok09 As String
        Get
            Return DajHodnotuKontroly(9)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 10
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok10", "Riadok 10")>
    Public ReadOnly Property Riadok10 As String
        Get
            Return DajHodnotuKontroly(10)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 11
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok11", "Riadok 11")>
    Public ReadOnly Property Riadok11 As String
        Get
            Return DajHodnotuKontroly(11)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 12
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok12", "Riadok 12")>
    Public ReadOnly Property Riadok12 As String
        Get
            ' Rows are matched by number, not by position. If the records for this inspection are
            ' numbered 1, 2 and 12, Riadok12 shows the record numbered 12, and Riadok03 through
            ' Riadok11 all show "----".
            Return DajHodnotuKontroly(12)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 13
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok13", "Riadok 13")>
    Public ReadOnly Property Riadok13 As String
        Get
            Return DajHodnotuKontroly(13)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 14
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok14", "Riadok 14")>
    Public ReadOnly Property Riadok14 As String
        Get
            Return DajHodnotuKontroly(14)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 15
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok15", "Riadok 15")>
    Public ReadOnly Property Riadok15 As String
        Get
            Return DajHodnotuKontroly(15)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 16
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok16", "Riadok 16")>
    Public ReadOnly Property Riadok16 As String
        Get
            Return DajHodnotuKontroly(16)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 17
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok17", "Riadok 17")>
    Public ReadOnly Property Riadok17 As String
        Get
            Return DajHodnotuKontroly(17)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 18
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok18", "Riadok 18")>
    Public ReadOnly Property Riadok18 As String
        Get
            Return DajHodnotuKontroly(18)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 19
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok19", "Riadok 19")>
    Public ReadOnly Property Riadok19 As String
        Get
            Return DajHodnotuKontroly(19)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 20
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok20", "Riadok 20")>
    Public ReadOnly Property Riadok20 As String
        Get
            ' A record whose PoradieRiadku is fractional, such as 20.5, matches no property, since
            ' every getter passes a whole number.
            Return DajHodnotuKontroly(20)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 21
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok21", "Riadok 21")>
    Public ReadOnly Property Riadok21 As String
        Get
            Return DajHodnotuKontroly(21)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 22
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok22", "Riadok 22")>
    Public ReadOnly Property Riadok22 As String
        Get
            Return DajHodnotuKontroly(22)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 23
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok23", "Riadok 23")>
    Public ReadOnly Property Riadok23 As String
        Get
            Return DajHodnotuKontroly(23)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 24
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok24", "Riadok 24")>
    Public ReadOnly Property Riadok24 As String
        Get
            Return DajHodnotuKontroly(24)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 25
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok25", "Riadok 25")>
    Public ReadOnly Property Riadok25 As String
        Get
            Return DajHodnotuKontroly(25)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 26
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok26", "Riadok 26")>
    Public ReadOnly Property Riadok26 As String
        Get
            Return DajHodnotuKontroly(26)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 27
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok27", "Riadok 27")>
    Public ReadOnly Property Riadok27 As String
        Get
            Return DajHodnotuKontroly(27)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 28
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok28", "Riadok 28")>
    Public ReadOnly Property Riadok28 As String
        Get
            Return DajHodnotuKontroly(28)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 29
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok29", "Riadok 29")>
    Public ReadOnly Property Riadok29 As String
        Get
            Return DajHodnotuKontroly(29)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 30
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok30", "Riadok 30")>
    Public ReadOnly Property Riadok30 As String
        Get
            ' Each caption comes through DXDisplayName from the resource key RiadokNN in
            ' EcoSunDataRes, with "Riadok NN" as the fallback text; only the number differs, so
            ' rows are told apart by caption alone.
            Return DajHodnotuKontroly(30)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 31
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok31", "Riadok 31")>
    Public ReadOnly Property Riadok31 As String
        Get
            Return DajHodnotuKontroly(31)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 32
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok32", "Riadok 32")>
    Public ReadOnly Property Riadok32 As String
        Get
            Return DajHodnotuKontroly(32)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 33
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok33", "Riadok 33")>
    Public ReadOnly Property Riadok33 As String
        Get
            Return DajHodnotuKontroly(33)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 34
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok34", "Riadok 34")>
    Public ReadOnly Property Riadok34 As String
        Get
            Return DajHodnotuKontroly(34)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 35
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok35", "Riadok 35")>
    Public ReadOnly Property Riadok35 As String
        Get
            Return DajHodnotuKontroly(35)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 36
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok36", "Riadok 36")>
    Public ReadOnly Property Riadok36 As String
        Get
            Return DajHodnotuKontroly(36)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 37
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok37", "Riadok 37")>
    Public ReadOnly Property Riadok37 As String
        Get
            Return DajHodnotuKontroly(37)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 38
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok38", "Riadok 38")>
    Public ReadOnly Property Riadok38 As String
        Get
            Return DajHodnotuKontroly(38)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 39
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok39", "Riadok 39")>
    Public ReadOnly Property Riadok39 As String
        Get
            Return DajHodnotuKontroly(39)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 40
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok40", "Riadok 40")>
    Public ReadOnly Property Riadok40 As String
        Get
            ' A record of another inspection with PoradieRiadku 40 is never picked up here,
            ' because the criteria also require Prehliadka to equal lOid.
            Return DajHodnotuKontroly(40)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 41
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok41", "Riadok 41")>
    Public ReadOnly Property Riadok41 As String
        Get
            Return DajHodnotuKontroly(41)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 42
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok42", "Riadok 42")>
    Public ReadOnly Property Riadok42 As String
        Get
            Return DajHodnotuKontroly(42)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 43
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok43", "Riadok 43")>
    Public ReadOnly Property Riadok43 As String
        Get
            Return DajHodnotuKontroly(43)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 44
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok44", "Riadok 44")>
    Public ReadOnly Property Riadok44 As String
        Get
            Return DajHodnotuKontroly(44)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 45
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok45", "Riadok 45")>
    Public ReadOnly Property Riadok45 As String
        Get
            Return DajHodnotuKontroly(45)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 46
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok46", "Riadok 46")>
    Public ReadOnly Property Riadok46 As String
        Get
            Return DajHodnotuKontroly(46)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 47
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok47", "Riadok 47")>
    Public ReadOnly Property Riadok47 As String
        Get
            Return DajHodnotuKontroly(47)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 48
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok48", "Riadok 48")>
    Public ReadOnly Property Riadok48 As String
        Get
            Return DajHodnotuKontroly(48)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 49
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok49", "Riadok 49")>
    Public ReadOnly Property Riadok49 As String
        Get
            Return DajHodnotuKontroly(49)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 50
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok50", "Riadok 50")>
    Public ReadOnly Property Riadok50 As String
        Get
            ' Reading all seventy properties issues seventy separate lookups against the same
            ' session, one per getter, because no value is kept between reads.
            Return DajHodnotuKontroly(50)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 51
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok51", "Riadok 51")>
    Public ReadOnly Property Riadok51 As String
        Get
            Return DajHodnotuKontroly(51)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 52
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok52", "Riadok 52")>
    Public ReadOnly Property Riadok52 As String
        Get
            Return DajHodnotuKontroly(52)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 53
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok53", "Riadok 53")>
    Public ReadOnly Property Riadok53 As String
        Get
            Return DajHodnotuKontroly(53)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 54
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok54", "Riadok 54")>
    Public ReadOnly Property Riadok54 As String
        Get
            Return DajHodnotuKontroly(54)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 55
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok55", "Riadok 55")>
    Public ReadOnly Property Riadok55 As String
        Get
            Return DajHodnotuKontroly(55)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 56
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok56", "Riadok 56")>
    Public ReadOnly Property Riadok56 As String
        Get
            Return DajHodnotuKontroly(56)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 57
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok57", "Riadok 57")>
    Public ReadOnly Property Riadok57 As String
        Get
            Return DajHodnotuKontroly(57)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 58
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok58", "Riadok 58")>
    Public ReadOnly Property Riadok58 As String
        Get
            Return DajHodnotuKontroly(58)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 59
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok59", "Riadok 59")>
    Public ReadOnly Property Riadok59 As String
        Get
            Return DajHodnotuKontroly(59)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 60
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok60", "Riadok 60")>
    Public ReadOnly Property Riadok60 As String
        Get
            Return DajHodnotuKontroly(60)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 61
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok61", "Riadok 61")>
    Public ReadOnly Property Riadok61 As String
        Get
            Return DajHodnotuKontroly(61)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 62
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok62", "Riadok 62")>
    Public ReadOnly Property Riadok62 As String
        Get
            Return DajHodnotuKontroly(62)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 63
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok63", "Riadok 63")>
    Public ReadOnly Property Riadok63 As String
        Get
            Return DajHodnotuKontroly(63)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 64
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok64", "Riadok 64")>
    Public ReadOnly Property Riadok64 As String
        Get
            Return DajHodnotuKontroly(64)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 65
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok65", "Riadok 65")>
    Public ReadOnly Property Riadok65 As String
        Get
            Return DajHodnotuKontroly(65)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 66
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok66", "Riadok 66")>
    Public ReadOnly Property Riadok66 As String
        Get
            Return DajHodnotuKontroly(66)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 67
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok67", "Riadok 67")>
    Public ReadOnly Property Riadok67 As String
        Get
            Return DajHodnotuKontroly(67)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 68
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok68", "Riadok 68")>
    Public ReadOnly Property Riadok68 As String
        Get
            Return DajHodnotuKontroly(68)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 69
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok69", "Riadok 69")>
    Public ReadOnly Property Riadok69 As String
        Get
            Return DajHodnotuKontroly(69)
        End Get
    End Property

    ''' <summary>
    ''' Riadok číslo 70
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <System.ComponentModel.DXDisplayName(GetType(PrehliadkaKontrola), "EcoSunDataRes", "Riadok70", "Riadok 70")>
    Public ReadOnly Property Riadok70 As String
        Get
            ' Row 70 is the highest exposed. A tKontrola for this inspection with PoradieRiadku 71
            ' or above is never shown by this class. Adding a row means adding another property
            ' with its own resource key and argument.
            Return DajHodnotuKontroly(70)
        End Get
    End Property

    ''' <summary>
    ''' Supplies no log text; the object carries only the inspection key and values computed on
    ''' demand.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Resolves one row number to display text for this inspection. It returns "----" when no
    ''' record matches, otherwise "Áno" or "Nie" from the matched record's VysledokJePozitivny. The
    ''' Decimal parameter is sent as the criteria value for PoradieRiadku; callers here pass only
    ''' the whole numbers 1 through 70.
    ''' </summary>
    Private Function DajHodnotuKontroly(ByVal in_Riadok As Decimal) As String
        Dim lRetStr As String
        Dim lKontrola As tKontrola

        ' Default for the not-found case; it is overwritten only when a matching record exists, so
        ' an absent row stays distinguishable from a negative result.
        lRetStr = "----"

        ' String.Format produces the criteria text "Prehliadka=? And PoradieRiadku=?", and the two
        ' ? placeholders are filled in order by lOid and in_Riadok. Swapping the argument order
        ' would compare the key against the row number. Passing the values as parameters keeps
        ' them out of the parsed text. FindObject returns a single tKontrola or Nothing, so if
        ' several records share the same inspection and row number, only one of them decides the
        ' result.
        lKontrola = Session.FindObject(Of tKontrola)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?",
                                                                                          "Prehliadka",
                                                                                          "PoradieRiadku"),
                                                                            lOid,
                                                                            in_Riadok))
        ' Nothing means no check with this row number exists for the inspection, which leaves the
        ' "----" default in place.
        If Not lKontrola Is Nothing Then
            ' Example: for row 12, a found record with VysledokJePozitivny True gives "Áno" and
            ' False gives "Nie".
            If lKontrola.VysledokJePozitivny Then
                lRetStr = "Áno"
            Else
                lRetStr = "Nie"
            End If

        End If

        ' The single exit returns one of exactly three strings: "----", "Áno" or "Nie".
        Return lRetStr

    End Function

End Class

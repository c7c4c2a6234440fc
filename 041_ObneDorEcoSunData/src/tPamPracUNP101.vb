' Stores one year's set of numbered Decimal figures, Riadok01 through Riadok68 plus RiadokKS, as a
' single XPO persistent row. The row is bound to a UnitOfWorkEcoSun, and every property passes its
' setter through SetPropertyValue, so each assignment is change-tracked and saved with the unit of
' work. The class holds no formulas, and no line is summed or derived from another. The code that
' fills the row therefore decides every value, including any line meant to hold a total.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulky("PracUNP101", "PracUNP101")> <Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSunPlatObm)>
Public Class tPamPracUNP101
    Inherits XpoEcoSun

    ''' <summary>
    ''' Rows created with this constructor belong to the given session and are committed with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    '####################################################################
    '############### VLASTNÉ ############################################
    '####################################################################

    Private _rok As Integer
    ''' <summary>
    ''' Rok is the only column that is not a numbered figure. It is neither indexed nor checked, so
    ''' a zero year is stored unchanged.
    ''' </summary>
    Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(value As Integer)
            ' Nothing here enforces one row per Rok, so two rows for the same year can coexist,
            ' and readers must choose between them.
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    Private _riadok01 As Decimal
    ''' <summary>
    ''' Each numbered line is a Decimal that defaults to 0, so a line that is never set is saved as
    ''' 0 and cannot be told apart from an explicit zero.
    ''' </summary>
    Public Property Riadok01 As Decimal
        Get
            Return _riadok01
        End Get
        Set(value As Decimal)
            ' SetPropertyValue writes the new value into _riadok01 and raises the change
            ' notification. Writing the field directly would leave the object unmarked, and the
            ' new value could be missed when the session saves.
            SetPropertyValue(Of Decimal)("Riadok01", _riadok01, value)
        End Set
    End Property

    Private _riadok02 As Decimal
    Public Property Riadok02 As Decimal
        Get
            Return _riadok02
        End Get
        Set(value As Decimal)
            ' The string passed to SetPropertyValue must match the property name exactly; a typo
            ' such as "Riadok2" would report the change under a different member.
            SetPropertyValue(Of Decimal)("Riadok02", _riadok02, value)
        End Set
    End Property

    Private _riadok03 As Decimal
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, so summing 0.1 twelve times gives exactly 1.2 with no
    ''' binary rounding drift.
    ''' </summary>
    Public Property Riadok03 As Decimal
        Get
            Return _riadok03
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok03", _riadok03, value)
        End Set
    End Property

    Private _riadok04 As Decimal
    ''' <summary>
    ''' The lines are separate columns, not an array, so code that walks them by number has to name
    ''' each property in turn.
    ''' </summary>
    Public Property Riadok04 As Decimal
        Get
            Return _riadok04
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok04", _riadok04, value)
        End Set
    End Property

    Private _riadok05 As Decimal
    ''' <summary>
    ''' Two-digit numbering keeps the names in order as text: Riadok05 sorts before Riadok10, which
    ''' would not hold for Riadok5.
    ''' </summary>
    Public Property Riadok05 As Decimal
        Get
            Return _riadok05
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok05", _riadok05, value)
        End Set
    End Property

    Private _riadok06 As Decimal
    ''' <summary>
    ''' When a name is built from a line number, n.ToString("00") for n = 6 gives "Riadok06", which
    ''' matches this property; without padding, "Riadok6" matches nothing.
    ''' </summary>
    Public Property Riadok06 As Decimal
        Get
            Return _riadok06
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok06", _riadok06, value)
        End Set
    End Property

    Private _riadok07 As Decimal
    ''' <summary>
    ''' Like the other lines, Riadok07 has no range check, so negative amounts are stored exactly as
    ''' given.
    ''' </summary>
    Public Property Riadok07 As Decimal
        Get
            Return _riadok07
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok07", _riadok07, value)
        End Set
    End Property

    Private _riadok08 As Decimal
    Public Property Riadok08 As Decimal
        Get
            Return _riadok08
        End Get
        Set(value As Decimal)
            ' Setting Riadok08 from 0 to 150.25 stores 150.25 and flags the row as modified;
            ' assigning 150.25 again is not reported as a change.
            SetPropertyValue(Of Decimal)("Riadok08", _riadok08, value)
        End Set
    End Property

    Private _riadok09 As Decimal
    Public Property Riadok09 As Decimal
        Get
            Return _riadok09
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok09", _riadok09, value)
        End Set
    End Property

    Private _riadok10 As Decimal
    ''' <summary>
    ''' Under XPO's default mapping, the column name equals the property name, so renaming Riadok10
    ''' would map it to a different column than the one holding existing data.
    ''' </summary>
    Public Property Riadok10 As Decimal
        Get
            Return _riadok10
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok10", _riadok10, value)
        End Set
    End Property

    Private _riadok11 As Decimal
    Public Property Riadok11 As Decimal
        Get
            Return _riadok11
        End Get
        Set(value As Decimal)
            ' A rename must also update the string literal in this setter, because the compiler
            ' does not check that it matches the property.
            SetPropertyValue(Of Decimal)("Riadok11", _riadok11, value)
        End Set
    End Property

    Private _riadok12 As Decimal
    Public Property Riadok12 As Decimal
        Get
            Return _riadok12
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok12", _riadok12, value)
        End Set
    End Property

    Private _riadok13 As Decimal
    ''' <summary>
    ''' Decimal preserves the scale of the assigned value, so 10.50 prints as 10.50 and 10.5 as
    ''' 10.5, although the two compare equal.
    ''' </summary>
    Public Property Riadok13 As Decimal
        Get
            Return _riadok13
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok13", _riadok13, value)
        End Set
    End Property

    Private _riadok14 As Decimal
    Public Property Riadok14 As Decimal
        Get
            Return _riadok14
        End Get
        Set(value As Decimal)
            ' This class applies no rounding on set, so a value such as 10.005 reaches the session
            ' unchanged.
            SetPropertyValue(Of Decimal)("Riadok14", _riadok14, value)
        End Set
    End Property

    Private _riadok15 As Decimal
    Public Property Riadok15 As Decimal
        Get
            Return _riadok15
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok15", _riadok15, value)
        End Set
    End Property

    Private _riadok16 As Decimal
    ''' <summary>
    ''' The getter returns the backing field directly, with no computation, so reading a line costs
    ''' nothing beyond the field access.
    ''' </summary>
    Public Property Riadok16 As Decimal
        Get
            Return _riadok16
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok16", _riadok16, value)
        End Set
    End Property

    Private _riadok17 As Decimal
    Public Property Riadok17 As Decimal
        Get
            Return _riadok17
        End Get
        Set(value As Decimal)
            ' Decimal allows values up to about 7.9e28, so yearly amounts fit easily; only
            ' arithmetic in the caller that exceeds that range would throw OverflowException.
            SetPropertyValue(Of Decimal)("Riadok17", _riadok17, value)
        End Set
    End Property

    Private _riadok18 As Decimal
    Public Property Riadok18 As Decimal
        Get
            Return _riadok18
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok18", _riadok18, value)
        End Set
    End Property

    Private _riadok19 As Decimal
    ''' <summary>
    ''' If a line is meant to be the sum of others, the caller must compute it: with Riadok01 = 100
    ''' and Riadok02 = 50, nothing here would put 150 anywhere.
    ''' </summary>
    Public Property Riadok19 As Decimal
        Get
            Return _riadok19
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok19", _riadok19, value)
        End Set
    End Property

    Private _riadok20 As Decimal
    Public Property Riadok20 As Decimal
        Get
            Return _riadok20
        End Get
        Set(value As Decimal)
            ' The change notification raised through SetPropertyValue also reaches UI bindings, so
            ' a grid bound to this row refreshes when Riadok20 is assigned.
            SetPropertyValue(Of Decimal)("Riadok20", _riadok20, value)
        End Set
    End Property

    Private _riadok21 As Decimal
    Public Property Riadok21 As Decimal
        Get
            Return _riadok21
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok21", _riadok21, value)
        End Set
    End Property

    Private _riadok22 As Decimal
    ''' <summary>
    ''' Assignments only mark the row as changed; nothing reaches the database until the owning unit
    ''' of work commits, and discarding it drops all line changes together.
    ''' </summary>
    Public Property Riadok22 As Decimal
        Get
            Return _riadok22
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok22", _riadok22, value)
        End Set
    End Property

    Private _riadok23 As Decimal
    Public Property Riadok23 As Decimal
        Get
            Return _riadok23
        End Get
        Set(value As Decimal)
            ' A new row reads as all zeros for every numbered line and RiadokKS until values are
            ' assigned.
            SetPropertyValue(Of Decimal)("Riadok23", _riadok23, value)
        End Set
    End Property

    Private _riadok24 As Decimal
    Public Property Riadok24 As Decimal
        Get
            Return _riadok24
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok24", _riadok24, value)
        End Set
    End Property

    Private _riadok25 As Decimal
    ''' <summary>
    ''' The row carries no reference to an employee or employment, so Rok is the only column that
    ''' ties a row to a context.
    ''' </summary>
    Public Property Riadok25 As Decimal
        Get
            Return _riadok25
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok25", _riadok25, value)
        End Set
    End Property

    Private _riadok26 As Decimal
    Public Property Riadok26 As Decimal
        Get
            Return _riadok26
        End Get
        Set(value As Decimal)
            ' Clearing a year through this class means assigning 0 to each line in turn; the class
            ' offers no reset or bulk-clear method.
            SetPropertyValue(Of Decimal)("Riadok26", _riadok26, value)
        End Set
    End Property

    Private _riadok27 As Decimal
    Public Property Riadok27 As Decimal
        Get
            Return _riadok27
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok27", _riadok27, value)
        End Set
    End Property

    Private _riadok28 As Decimal
    ''' <summary>
    ''' Riadok27 follows the same pattern as every other numbered line: a Decimal backing field, a
    ''' getter that returns it and a setter routed through SetPropertyValue.
    ''' </summary>
    Public Property Riadok28 As Decimal
        Get
            Return _riadok28
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok28", _riadok28, value)
        End Set
    End Property

    Private _riadok29 As Decimal
    Public Property Riadok29 As Decimal
        Get
            Return _riadok29
        End Get
        Set(value As Decimal)
            ' The order of the properties in the class does not define column order for readers;
            ' code should address lines by name, not by position.
            SetPropertyValue(Of Decimal)("Riadok29", _riadok29, value)
        End Set
    End Property

    Private _riadok30 As Decimal
    Public Property Riadok30 As Decimal
        Get
            Return _riadok30
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok30", _riadok30, value)
        End Set
    End Property

    Private _riadok31 As Decimal
    ''' <summary>
    ''' Because the value type is Decimal, an unset value read from code is 0 and never Nothing, so
    ''' callers need no null check on any line.
    ''' </summary>
    Public Property Riadok31 As Decimal
        Get
            Return _riadok31
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok31", _riadok31, value)
        End Set
    End Property

    Private _riadok32 As Decimal
    Public Property Riadok32 As Decimal
        Get
            Return _riadok32
        End Get
        Set(value As Decimal)
            ' Copying a whole year to another row means assigning each of the 69 Decimal
            ' properties individually, because the class has no copy method.
            SetPropertyValue(Of Decimal)("Riadok32", _riadok32, value)
        End Set
    End Property

    Private _riadok33 As Decimal
    Public Property Riadok33 As Decimal
        Get
            Return _riadok33
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok33", _riadok33, value)
        End Set
    End Property

    Private _riadok34 As Decimal
    ''' <summary>
    ''' Lines in the thirties and beyond are handled exactly like the earlier ones; no line here has
    ''' special validation or a side effect.
    ''' </summary>
    Public Property Riadok34 As Decimal
        Get
            Return _riadok34
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok34", _riadok34, value)
        End Set
    End Property

    Private _riadok35 As Decimal
    Public Property Riadok35 As Decimal
        Get
            Return _riadok35
        End Get
        Set(value As Decimal)
            ' Assigning a value with a different scale, such as 5.0 after 5, still passes through
            ' SetPropertyValue unchanged because Decimal equality ignores scale.
            SetPropertyValue(Of Decimal)("Riadok35", _riadok35, value)
        End Set
    End Property

    Private _riadok36 As Decimal
    Public Property Riadok36 As Decimal
        Get
            Return _riadok36
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok36", _riadok36, value)
        End Set
    End Property

    Private _riadok37 As Decimal
    ''' <summary>
    ''' Adding a new line such as Riadok69 requires a new backing field, a property and a matching
    ''' setter string, as in this block.
    ''' </summary>
    Public Property Riadok37 As Decimal
        Get
            Return _riadok37
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok37", _riadok37, value)
        End Set
    End Property

    Private _riadok38 As Decimal
    Public Property Riadok38 As Decimal
        Get
            Return _riadok38
        End Get
        Set(value As Decimal)
            ' Callers that fill lines from text must parse it to Decimal first; this property
            ' accepts only numeric values.
            SetPropertyValue(Of Decimal)("Riadok38", _riadok38, value)
        End Set
    End Property

    Private _riadok39 As Decimal
    Public Property Riadok39 As Decimal
        Get
            Return _riadok39
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok39", _riadok39, value)
        End Set
    End Property

    Private _riadok40 As Decimal
    ''' <summary>
    ''' A loop that builds names for numbers 1 to 68 reaches Riadok40 as "Riadok40"; RiadokKS at the
    ''' end falls outside any such loop.
    ''' </summary>
    Public Property Riadok40 As Decimal
        Get
            Return _riadok40
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok40", _riadok40, value)
        End Set
    End Property

    Private _riadok41 As Decimal
    Public Property Riadok41 As Decimal
        Get
            Return _riadok41
        End Get
        Set(value As Decimal)
            ' Each setter names its own property, so copying a block to create a new line without
            ' editing the string would report changes under the old name.
            SetPropertyValue(Of Decimal)("Riadok41", _riadok41, value)
        End Set
    End Property

    Private _riadok42 As Decimal
    Public Property Riadok42 As Decimal
        Get
            Return _riadok42
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok42", _riadok42, value)
        End Set
    End Property

    Private _riadok43 As Decimal
    ''' <summary>
    ''' The line values are independent, so changing Riadok43 does not affect any other line through
    ''' this class.
    ''' </summary>
    Public Property Riadok43 As Decimal
        Get
            Return _riadok43
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok43", _riadok43, value)
        End Set
    End Property

    Private _riadok44 As Decimal
    Public Property Riadok44 As Decimal
        Get
            Return _riadok44
        End Get
        Set(value As Decimal)
            ' A negative amount such as -12.30 is stored as given; any sign rules belong to the
            ' code that fills the row.
            SetPropertyValue(Of Decimal)("Riadok44", _riadok44, value)
        End Set
    End Property

    Private _riadok45 As Decimal
    Public Property Riadok45 As Decimal
        Get
            Return _riadok45
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok45", _riadok45, value)
        End Set
    End Property

    Private _riadok46 As Decimal
    ''' <summary>
    ''' The backing fields are private, so every change from outside must use the property and
    ''' therefore the change tracking in its setter.
    ''' </summary>
    Public Property Riadok46 As Decimal
        Get
            Return _riadok46
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok46", _riadok46, value)
        End Set
    End Property

    Private _riadok47 As Decimal
    Public Property Riadok47 As Decimal
        Get
            Return _riadok47
        End Get
        Set(value As Decimal)
            ' Reading Riadok47 before any assignment yields 0, the Decimal default.
            SetPropertyValue(Of Decimal)("Riadok47", _riadok47, value)
        End Set
    End Property

    Private _riadok48 As Decimal
    Public Property Riadok48 As Decimal
        Get
            Return _riadok48
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok48", _riadok48, value)
        End Set
    End Property

    Private _riadok49 As Decimal
    ''' <summary>
    ''' Assigning 0 to a line that already holds 0 is not a change, so the row stays unmodified if
    ''' nothing else was set.
    ''' </summary>
    Public Property Riadok49 As Decimal
        Get
            Return _riadok49
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok49", _riadok49, value)
        End Set
    End Property

    Private _riadok50 As Decimal
    Public Property Riadok50 As Decimal
        Get
            Return _riadok50
        End Get
        Set(value As Decimal)
            ' Riadok50 sits past the midpoint of the 68 numbered lines; the numbering is
            ' contiguous from 01 to 68, with no gaps.
            SetPropertyValue(Of Decimal)("Riadok50", _riadok50, value)
        End Set
    End Property

    Private _riadok51 As Decimal
    Public Property Riadok51 As Decimal
        Get
            Return _riadok51
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok51", _riadok51, value)
        End Set
    End Property

    Private _riadok52 As Decimal
    ''' <summary>
    ''' Decimal keeps up to 28 or 29 significant digits, so amounts with two decimal places keep
    ''' full precision here.
    ''' </summary>
    Public Property Riadok52 As Decimal
        Get
            Return _riadok52
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok52", _riadok52, value)
        End Set
    End Property

    Private _riadok53 As Decimal
    Public Property Riadok53 As Decimal
        Get
            Return _riadok53
        End Get
        Set(value As Decimal)
            ' The same value may be written to several lines; nothing here prevents duplicated
            ' figures across lines.
            SetPropertyValue(Of Decimal)("Riadok53", _riadok53, value)
        End Set
    End Property

    Private _riadok54 As Decimal
    Public Property Riadok54 As Decimal
        Get
            Return _riadok54
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok54", _riadok54, value)
        End Set
    End Property

    Private _riadok55 As Decimal
    ''' <summary>
    ''' Changing a line from 25.00 to 30.00 raises one change notification for Riadok55 and none for
    ''' its neighbours.
    ''' </summary>
    Public Property Riadok55 As Decimal
        Get
            Return _riadok55
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok55", _riadok55, value)
        End Set
    End Property

    Private _riadok56 As Decimal
    Public Property Riadok56 As Decimal
        Get
            Return _riadok56
        End Get
        Set(value As Decimal)
            ' Code reading this row for output should format the Decimal itself, because the
            ' property returns the raw number, not display text.
            SetPropertyValue(Of Decimal)("Riadok56", _riadok56, value)
        End Set
    End Property

    Private _riadok57 As Decimal
    Public Property Riadok57 As Decimal
        Get
            Return _riadok57
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok57", _riadok57, value)
        End Set
    End Property

    Private _riadok58 As Decimal
    ''' <summary>
    ''' The late lines have no extra behaviour; Riadok58 is stored and tracked like Riadok01.
    ''' </summary>
    Public Property Riadok58 As Decimal
        Get
            Return _riadok58
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok58", _riadok58, value)
        End Set
    End Property

    Private _riadok59 As Decimal
    Public Property Riadok59 As Decimal
        Get
            Return _riadok59
        End Get
        Set(value As Decimal)
            ' Any limits on a line's value must be checked before assignment, because the setter
            ' accepts every Decimal.
            SetPropertyValue(Of Decimal)("Riadok59", _riadok59, value)
        End Set
    End Property

    Private _riadok60 As Decimal
    Public Property Riadok60 As Decimal
        Get
            Return _riadok60
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok60", _riadok60, value)
        End Set
    End Property

    Private _riadok61 As Decimal
    ''' <summary>
    ''' Riadok61 through Riadok68 complete the contiguous numbered set before RiadokKS.
    ''' </summary>
    Public Property Riadok61 As Decimal
        Get
            Return _riadok61
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok61", _riadok61, value)
        End Set
    End Property

    Private _riadok62 As Decimal
    Public Property Riadok62 As Decimal
        Get
            Return _riadok62
        End Get
        Set(value As Decimal)
            ' Setting lines in any order gives the same saved result, because no setter reads or
            ' changes another line.
            SetPropertyValue(Of Decimal)("Riadok62", _riadok62, value)
        End Set
    End Property

    Private _riadok63 As Decimal
    Public Property Riadok63 As Decimal
        Get
            Return _riadok63
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok63", _riadok63, value)
        End Set
    End Property

    Private _riadok64 As Decimal
    ''' <summary>
    ''' Each property pairs a field and a setter string that share the number 64; keeping these in
    ''' step is what makes the change reporting correct.
    ''' </summary>
    Public Property Riadok64 As Decimal
        Get
            Return _riadok64
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok64", _riadok64, value)
        End Set
    End Property

    Private _riadok65 As Decimal
    Public Property Riadok65 As Decimal
        Get
            Return _riadok65
        End Get
        Set(value As Decimal)
            ' A value written here stays only in memory on this object until the session commits.
            SetPropertyValue(Of Decimal)("Riadok65", _riadok65, value)
        End Set
    End Property

    Private _riadok66 As Decimal
    Public Property Riadok66 As Decimal
        Get
            Return _riadok66
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok66", _riadok66, value)
        End Set
    End Property

    Private _riadok67 As Decimal
    ''' <summary>
    ''' Like the other lines, Riadok67 defaults to 0 on a fresh row.
    ''' </summary>
    Public Property Riadok67 As Decimal
        Get
            Return _riadok67
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Riadok67", _riadok67, value)
        End Set
    End Property

    Private _riadok68 As Decimal
    Public Property Riadok68 As Decimal
        Get
            Return _riadok68
        End Get
        Set(value As Decimal)
            ' Riadok68 is the highest numbered line; a loop over the numbered lines ends here.
            SetPropertyValue(Of Decimal)("Riadok68", _riadok68, value)
        End Set
    End Property

    Private _riadokKS As Decimal
    ''' <summary>
    ''' RiadokKS breaks the numeric naming, so code that builds names from numbers must read and
    ''' write it separately, though it is stored and tracked like the other lines.
    ''' </summary>
    Public Property RiadokKS As Decimal
        Get
            Return _riadokKS
        End Get
        Set(value As Decimal)
            ' The change is reported under "RiadokKS", matching the property name.
            SetPropertyValue(Of Decimal)("RiadokKS", _riadokKS, value)
        End Set
    End Property

#Region "LogString"
    ''' <summary>
    ''' These rows supply no text for logging, so log entries for them carry no identifying
    ''' description from this class.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property
#End Region

End Class

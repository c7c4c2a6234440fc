Partial Public Class tDanovePriznanieVykazJU
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' A stand-alone figure ahead of table 2; its caption has nothing after the line number. The
    ''' setter accepts any Decimal, zero and negative included, because nothing runs before
    ''' SetPropertyValue.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r065", "Strana06 065. ")>
    Public Property S06r065() As Decimal
        Get
            Return _s06r065
        End Get
        Set(ByVal Value As Decimal)
            ' The field is passed ByRef so the base assigns it itself and raises the change under
            ' this string. The string must stay equal to the property name, or change tracking
            ' refers to a member that does not exist.
            SetPropertyValue("S06r065", _s06r065, Value)
        End Set
    End Property
    ''' <summary>
    ''' Starts table 2, where every row is two members, income then expense, from r01 to r12. This
    ''' is the income half of row 01.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r01prijmy", "Strana06 Tabuľka2 r01 príjmy")>
    Public Property S06tab2r01prijmy() As Decimal
        Get
            Return _s06tab2r01prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r01prijmy", _s06tab2r01prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Expense half of row 01. Setting it leaves S06tab2r01prijmy unchanged, because nothing here
    ''' keeps the pair or a row balance in step.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r01vydavky", "Strana06 Tabuľka2 r01 vydavky")>
    Public Property S06tab2r01vydavky() As Decimal
        Get
            Return _s06tab2r01vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r01vydavky", _s06tab2r01vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 02 income. Decimal stores base-ten amounts exactly, so 0.10 and 0.20 held in two rows
    ''' add to 0.30 with no binary rounding drift.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r02prijmy", "Strana06 Tabuľka2 r02 príjmy")>
    Public Property S06tab2r02prijmy() As Decimal
        Get
            Return _s06tab2r02prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r02prijmy", _s06tab2r02prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 02 expense. The resource key equals the property name, so renaming the property also
    ''' means renaming the key in EcoSunDataRes; otherwise only the literal caption shows.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r02vydavky", "Strana06 Tabuľka2 r02 vydavky")>
    Public Property S06tab2r02vydavky() As Decimal
        Get
            Return _s06tab2r02vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r02vydavky", _s06tab2r02vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 03 income. The literal caption is a fallback, used only when EcoSunDataRes has no entry
    ''' for the key.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r03prijmy", "Strana06 Tabuľka2 r03 príjmy")>
    Public Property S06tab2r03prijmy() As Decimal
        Get
            Return _s06tab2r03prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r03prijmy", _s06tab2r03prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 03 expense. Like every member in this file, it is a stored value whose getter computes
    ''' nothing.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r03vydavky", "Strana06 Tabuľka2 r03 vydavky")>
    Public Property S06tab2r03vydavky() As Decimal
        Get
            Return _s06tab2r03vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r03vydavky", _s06tab2r03vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 04 income. The getter returns the field directly, so reading it starts no recalculation
    ''' and no call into the persistence layer.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r04prijmy", "Strana06 Tabuľka2 r04 príjmy")>
    Public Property S06tab2r04prijmy() As Decimal
        Get
            Return _s06tab2r04prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r04prijmy", _s06tab2r04prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 04 expense. Each declaration spells the same name three times (property,
    ''' SetPropertyValue string, resource key), and all three must change together.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r04vydavky", "Strana06 Tabuľka2 r04 vydavky")>
    Public Property S06tab2r04vydavky() As Decimal
        Get
            Return _s06tab2r04vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r04vydavky", _s06tab2r04vydavky, Value)
        End Set
    End Property

    ''' <summary>
    ''' Row 05 income. Row numbers are written with two digits, so the names sort in row order, with
    ''' r05 before r10.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r05prijmy", "Strana06 Tabuľka2 r05 príjmy")>
    Public Property S06tab2r05prijmy() As Decimal
        Get
            Return _s06tab2r05prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r05prijmy", _s06tab2r05prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 05 expense. The only limit on the value is the Decimal range, about plus or minus 7.9
    ''' times ten to the 28th.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r05vydavky", "Strana06 Tabuľka2 r05 vydavky")>
    Public Property S06tab2r05vydavky() As Decimal
        Get
            Return _s06tab2r05vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r05vydavky", _s06tab2r05vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 06 income. The parameter is typed Decimal, so whatever a caller supplies is already a
    ''' Decimal by the time SetPropertyValue sees it.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r06prijmy", "Strana06 Tabuľka2 r06 príjmy")>
    Public Property S06tab2r06prijmy() As Decimal
        Get
            Return _s06tab2r06prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r06prijmy", _s06tab2r06prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 06 expense. A negative amount is kept exactly as given, so any sign rule for this row
    ''' must be applied before the assignment.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r06vydavky", "Strana06 Tabuľka2 r06 vydavky")>
    Public Property S06tab2r06vydavky() As Decimal
        Get
            Return _s06tab2r06vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r06vydavky", _s06tab2r06vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 07 income. The caption belongs to the property, not the field, so bound grids and
    ''' reports show it only when they read through the property.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r07prijmy", "Strana06 Tabuľka2 r07 príjmy")>
    Public Property S06tab2r07prijmy() As Decimal
        Get
            Return _s06tab2r07prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r07prijmy", _s06tab2r07prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 07 expense. It is independent of row 07 income, so a row can hold an expense of 300 with
    ''' an income of 0.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r07vydavky", "Strana06 Tabuľka2 r07 vydavky")>
    Public Property S06tab2r07vydavky() As Decimal
        Get
            Return _s06tab2r07vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r07vydavky", _s06tab2r07vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 08 income. Assigning _s06tab2r08prijmy directly instead of through this setter would
    ''' change the value without the SetPropertyValue notification.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r08prijmy", "Strana06 Tabuľka2 r08 príjmy")>
    Public Property S06tab2r08prijmy() As Decimal
        Get
            Return _s06tab2r08prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r08prijmy", _s06tab2r08prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 08 expense. All table 2 captions follow the pattern Strana06 Tabuľka2 rNN, so sorting by
    ''' caption lists rows 01 to 12 in order.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r08vydavky", "Strana06 Tabuľka2 r08 vydavky")>
    Public Property S06tab2r08vydavky() As Decimal
        Get
            Return _s06tab2r08vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r08vydavky", _s06tab2r08vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 09 income. This is the same stored-pair pattern as the rows above, with its own key in
    ''' EcoSunDataRes.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r09prijmy", "Strana06 Tabuľka2 r09 príjmy")>
    Public Property S06tab2r09prijmy() As Decimal
        Get
            Return _s06tab2r09prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r09prijmy", _s06tab2r09prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 09 expense. Its value reaches the persistence layer only through the SetPropertyValue
    ''' call in the setter below.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r09vydavky", "Strana06 Tabuľka2 r09 vydavky")>
    Public Property S06tab2r09vydavky() As Decimal
        Get
            Return _s06tab2r09vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r09vydavky", _s06tab2r09vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 10 income. Nothing here adds up rows 01 to 10, so any running total has to be computed
    ''' outside these properties.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r10prijmy", "Strana06 Tabuľka2 r10 príjmy")>
    Public Property S06tab2r10prijmy() As Decimal
        Get
            Return _s06tab2r10prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r10prijmy", _s06tab2r10prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 10 expense. Its pairing with row 10 income exists only in the names; the two fields are
    ''' never compared.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r10vydavky", "Strana06 Tabuľka2 r10 vydavky")>
    Public Property S06tab2r10vydavky() As Decimal
        Get
            Return _s06tab2r10vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r10vydavky", _s06tab2r10vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 11 income. The caption of S06r066 names this cell (table 2, column 1, row 11), but
    ''' nothing in these properties copies the value there.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r11prijmy", "Strana06 Tabuľka2 r11 príjmy")>
    Public Property S06tab2r11prijmy() As Decimal
        Get
            Return _s06tab2r11prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r11prijmy", _s06tab2r11prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 11 expense. S06r067 is labelled as this cell (column 2, row 11), yet the two properties
    ''' keep separate fields.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r11vydavky", "Strana06 Tabuľka2 r11 vydavky")>
    Public Property S06tab2r11vydavky() As Decimal
        Get
            Return _s06tab2r11vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r11vydavky", _s06tab2r11vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 12 income, the last income row of table 2. Table 3 begins at S07tab3r01prijmy.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r12prijmy", "Strana06 Tabuľka2 r12 príjmy")>
    Public Property S06tab2r12prijmy() As Decimal
        Get
            Return _s06tab2r12prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r12prijmy", _s06tab2r12prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 12 expense, the last member of table 2. It follows the same pattern as rows 01 to 11.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06tab2r12vydavky", "Strana06 Tabuľka2 r12 vydavky")>
    Public Property S06tab2r12vydavky() As Decimal
        Get
            Return _s06tab2r12vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06tab2r12vydavky", _s06tab2r12vydavky, Value)
        End Set
    End Property


    ''' <summary>
    ''' Labelled as table 2 income from row 11, but stored on its own: after S06tab2r11prijmy is set
    ''' to 500, this still returns its own field until 500 is assigned here too.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r066", "Strana06 066.príjmy z tabuľky 2 stĺpec 1 riadok 11 ")>
    Public Property S06r066() As Decimal
        Get
            Return _s06r066
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06r066", _s06r066, Value)
        End Set
    End Property
    ''' <summary>
    ''' Labelled as table 2 expense from row 11. If S06tab2r11vydavky is 200 and this property was
    ''' never set, the two do not match, because the setter stores only what it receives.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r067", "Strana06 067.výdavky z tabuľky 2 stĺpec 2 riadok 11 ")>
    Public Property S06r067() As Decimal
        Get
            Return _s06r067
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06r067", _s06r067, Value)
        End Set
    End Property
    ''' <summary>
    ''' Closes the Strana06 figures. Like S06r065, its caption has nothing after the line number.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S06r068", "Strana06 068. ")>
    Public Property S06r068() As Decimal
        Get
            Return _s06r068
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S06r068", _s06r068, Value)
        End Set
    End Property

    ''' <summary>
    ''' Table 3 under Strana07 repeats the income and expense pairing of table 2 but runs to
    ''' nineteen rows, r01 to r19. This is row 01 income.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r01prijmy", "Strana07 Tabuľka3 r01 príjmy")>
    Public Property S07tab3r01prijmy() As Decimal
        Get
            Return _s07tab3r01prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r01prijmy", _s07tab3r01prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 01 expense of table 3. It stays independent of its income partner, just as in table 2.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r01vydavky", "Strana07 Tabuľka3 r01 vydavky")>
    Public Property S07tab3r01vydavky() As Decimal
        Get
            Return _s07tab3r01vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r01vydavky", _s07tab3r01vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 02 income of table 3. The names differ from table 2 only in the S07tab3 prefix, so a
    ''' name typed with the wrong prefix silently binds the other table.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r02prijmy", "Strana07 Tabuľka3 r02 príjmy")>
    Public Property S07tab3r02prijmy() As Decimal
        Get
            Return _s07tab3r02prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r02prijmy", _s07tab3r02prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 02 expense of table 3. The caption key matches the property name exactly.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r02vydavky", "Strana07 Tabuľka3 r02 vydavky")>
    Public Property S07tab3r02vydavky() As Decimal
        Get
            Return _s07tab3r02vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r02vydavky", _s07tab3r02vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 03 income of table 3. Any Decimal is accepted, including fractional cents such as
    ''' 12.345.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r03prijmy", "Strana07 Tabuľka3 r03 príjmy")>
    Public Property S07tab3r03prijmy() As Decimal
        Get
            Return _s07tab3r03prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r03prijmy", _s07tab3r03prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 03 expense of table 3. The getter has no side effects, so repeated reads return the same
    ''' field value.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r03vydavky", "Strana07 Tabuľka3 r03 vydavky")>
    Public Property S07tab3r03vydavky() As Decimal
        Get
            Return _s07tab3r03vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r03vydavky", _s07tab3r03vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 04 income of table 3. It is stored apart from every table 2 row.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r04prijmy", "Strana07 Tabuľka3 r04 príjmy")>
    Public Property S07tab3r04prijmy() As Decimal
        Get
            Return _s07tab3r04prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r04prijmy", _s07tab3r04prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 04 expense of table 3. The setter raises the change under this exact string.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r04vydavky", "Strana07 Tabuľka3 r04 vydavky")>
    Public Property S07tab3r04vydavky() As Decimal
        Get
            Return _s07tab3r04vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r04vydavky", _s07tab3r04vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 05 income of table 3. Nothing limits or rounds the stored scale.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r05prijmy", "Strana07 Tabuľka3 r05 príjmy")>
    Public Property S07tab3r05prijmy() As Decimal
        Get
            Return _s07tab3r05prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r05prijmy", _s07tab3r05prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 05 expense of table 3. It is independent of row 05 income.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r05vydavky", "Strana07 Tabuľka3 r05 vydavky")>
    Public Property S07tab3r05vydavky() As Decimal
        Get
            Return _s07tab3r05vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r05vydavky", _s07tab3r05vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 06 income of table 3. Its caption key is S07tab3r06prijmy.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r06prijmy", "Strana07 Tabuľka3 r06 príjmy")>
    Public Property S07tab3r06prijmy() As Decimal
        Get
            Return _s07tab3r06prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r06prijmy", _s07tab3r06prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 06 expense of table 3. A zero assignment is stored like any other value.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r06vydavky", "Strana07 Tabuľka3 r06 vydavky")>
    Public Property S07tab3r06vydavky() As Decimal
        Get
            Return _s07tab3r06vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r06vydavky", _s07tab3r06vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 07 income of table 3. Reads go straight to the backing field.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r07prijmy", "Strana07 Tabuľka3 r07 príjmy")>
    Public Property S07tab3r07prijmy() As Decimal
        Get
            Return _s07tab3r07prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r07prijmy", _s07tab3r07prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 07 expense of table 3. A rename must update the property, the string and the resource
    ''' key together.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r07vydavky", "Strana07 Tabuľka3 r07 vydavky")>
    Public Property S07tab3r07vydavky() As Decimal
        Get
            Return _s07tab3r07vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r07vydavky", _s07tab3r07vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 08 income of table 3. The same two-member row pattern applies.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r08prijmy", "Strana07 Tabuľka3 r08 príjmy")>
    Public Property S07tab3r08prijmy() As Decimal
        Get
            Return _s07tab3r08prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r08prijmy", _s07tab3r08prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 08 expense of table 3. Negative values are accepted unchanged.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r08vydavky", "Strana07 Tabuľka3 r08 vydavky")>
    Public Property S07tab3r08vydavky() As Decimal
        Get
            Return _s07tab3r08vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r08vydavky", _s07tab3r08vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 09 income of table 3. No other member reads this value.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r09prijmy", "Strana07 Tabuľka3 r09 príjmy")>
    Public Property S07tab3r09prijmy() As Decimal
        Get
            Return _s07tab3r09prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r09prijmy", _s07tab3r09prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 09 expense of table 3. It is written only through SetPropertyValue.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r09vydavky", "Strana07 Tabuľka3 r09 vydavky")>
    Public Property S07tab3r09vydavky() As Decimal
        Get
            Return _s07tab3r09vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r09vydavky", _s07tab3r09vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 10 income of table 3. Its two-digit row number keeps the sort order correct.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r10prijmy", "Strana07 Tabuľka3 r10 príjmy")>
    Public Property S07tab3r10prijmy() As Decimal
        Get
            Return _s07tab3r10prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r10prijmy", _s07tab3r10prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 10 expense of table 3. It is stored independently of every other row.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r10vydavky", "Strana07 Tabuľka3 r10 vydavky")>
    Public Property S07tab3r10vydavky() As Decimal
        Get
            Return _s07tab3r10vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r10vydavky", _s07tab3r10vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 11 income of table 3. Unlike table 2 row 11, no line caption here refers to this cell.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r11prijmy", "Strana07 Tabuľka3 r11 príjmy")>
    Public Property S07tab3r11prijmy() As Decimal
        Get
            Return _s07tab3r11prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r11prijmy", _s07tab3r11prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 11 expense of table 3. It pairs by name only with row 11 income.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r11vydavky", "Strana07 Tabuľka3 r11 vydavky")>
    Public Property S07tab3r11vydavky() As Decimal
        Get
            Return _s07tab3r11vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r11vydavky", _s07tab3r11vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 12 income of table 3. This is the last row whose name starts with capital S.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r12prijmy", "Strana07 Tabuľka3 r12 príjmy")>
    Public Property S07tab3r12prijmy() As Decimal
        Get
            Return _s07tab3r12prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r12prijmy", _s07tab3r12prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 12 expense of table 3. The rows after it change the leading letter to lowercase.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "S07tab3r12vydavky", "Strana07 Tabuľka3 r12 vydavky")>
    Public Property S07tab3r12vydavky() As Decimal
        Get
            Return _s07tab3r12vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("S07tab3r12vydavky", _s07tab3r12vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' From row 13 on, names start with lowercase s. VB binds S07tab3r13prijmy and s07tab3r13prijmy
    ''' to the same property, but the string and the resource key are passed lowercase, exactly as
    ''' written.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r13prijmy", "Strana07 Tabuľka3 r13 príjmy")>
    Public Property s07tab3r13prijmy() As Decimal
        Get
            Return _s07tab3r13prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r13prijmy", _s07tab3r13prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 13 expense of table 3. Its SetPropertyValue string keeps the lowercase spelling of the
    ''' property name.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r13vydavky", "Strana07 Tabuľka3 r13 vydavky")>
    Public Property s07tab3r13vydavky() As Decimal
        Get
            Return _s07tab3r13vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r13vydavky", _s07tab3r13vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 14 income of table 3. The resource key is lowercase and must match EcoSunDataRes exactly
    ''' as written.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r14prijmy", "Strana07 Tabuľka3 r14 príjmy")>
    Public Property s07tab3r14prijmy() As Decimal
        Get
            Return _s07tab3r14prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r14prijmy", _s07tab3r14prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 14 expense of table 3. It is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r14vydavky", "Strana07 Tabuľka3 r14 vydavky")>
    Public Property s07tab3r14vydavky() As Decimal
        Get
            Return _s07tab3r14vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r14vydavky", _s07tab3r14vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 15 income of table 3. It follows the same pattern, with a lowercase prefix.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r15prijmy", "Strana07 Tabuľka3 r15 príjmy")>
    Public Property s07tab3r15prijmy() As Decimal
        Get
            Return _s07tab3r15prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r15prijmy", _s07tab3r15prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 15 expense of table 3. It is independent of its income partner.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r15vydavky", "Strana07 Tabuľka3 r15 vydavky")>
    Public Property s07tab3r15vydavky() As Decimal
        Get
            Return _s07tab3r15vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r15vydavky", _s07tab3r15vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 16 income of table 3. Its key is s07tab3r16prijmy.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r16prijmy", "Strana07 Tabuľka3 r16 príjmy")>
    Public Property s07tab3r16prijmy() As Decimal
        Get
            Return _s07tab3r16prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r16prijmy", _s07tab3r16prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 16 expense of table 3. Nothing derives it from other rows.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r16vydavky", "Strana07 Tabuľka3 r16 vydavky")>
    Public Property s07tab3r16vydavky() As Decimal
        Get
            Return _s07tab3r16vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r16vydavky", _s07tab3r16vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 17 income of table 3. The getter returns the backing field.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r17prijmy", "Strana07 Tabuľka3 r17 príjmy")>
    Public Property s07tab3r17prijmy() As Decimal
        Get
            Return _s07tab3r17prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r17prijmy", _s07tab3r17prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 17 expense of table 3. It is written only through the setter.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r17vydavky", "Strana07 Tabuľka3 r17 vydavky")>
    Public Property s07tab3r17vydavky() As Decimal
        Get
            Return _s07tab3r17vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r17vydavky", _s07tab3r17vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 18 income of table 3. It is paired with the next member.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r18prijmy", "Strana07 Tabuľka3 r18 príjmy")>
    Public Property s07tab3r18prijmy() As Decimal
        Get
            Return _s07tab3r18prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r18prijmy", _s07tab3r18prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 18 expense of table 3. Its literal caption spells výdavky with the accent, and that text
    ''' is shown only when the resource lookup fails.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r18vydavky", "Strana07 Tabuľka3 r18 výdavky")>
    Public Property s07tab3r18vydavky() As Decimal
        Get
            Return _s07tab3r18vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r18vydavky", _s07tab3r18vydavky, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 19 income of table 3, the last income row.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r19prijmy", "Strana07 Tabuľka3 r19 príjmy")>
    Public Property s07tab3r19prijmy() As Decimal
        Get
            Return _s07tab3r19prijmy
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r19prijmy", _s07tab3r19prijmy, Value)
        End Set
    End Property
    ''' <summary>
    ''' Row 19 expense, the last member of table 3.
    ''' </summary>
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s07tab3r19vydavky", "Strana07 Tabuľka3 r19 vydavky")>
    Public Property s07tab3r19vydavky() As Decimal
        Get
            Return _s07tab3r19vydavky
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s07tab3r19vydavky", _s07tab3r19vydavky, Value)
        End Set
    End Property


    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r069", "Strana08 069.")>
    Public Property s08r069() As Decimal
        Get
            Return _s08r069
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s08r069", _s08r069, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r070", "Strana08 070.")>
    Public Property s08r070() As Decimal
        Get
            Return _s08r070
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s08r070", _s08r070, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r071", "Strana08 071.")>
    Public Property s08r071() As Decimal
        Get
            Return _s08r071
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s08r071", _s08r071, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r072", "Strana08 072.")>
    Public Property s08r072() As Decimal
        Get
            Return _s08r072
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s08r072", _s08r072, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tDanovePriznanieVykazJU), "EcoSunDataRes", "s08r073", "Strana08 073.")>
    Public Property s08r073() As Decimal
        Get
            Return _s08r073
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("s08r073", _s08r073, Value)
        End Set
    End Property

End Class

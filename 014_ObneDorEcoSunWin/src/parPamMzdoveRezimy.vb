' Declares a partial form class derived from _parEcoSun that holds framework layout items,
' empty-space items, five labels and one check-box editor as WithEvents fields, so that handler
' methods can bind to them with Handles clauses. Construction hands the ParamParEcoSun argument to
' the base class before InitializeComponent runs. Validator is overridden to accept the form's
' state unconditionally, so no control here can block a caller that gates on that result.
Partial Public Class parPamMzdoveRezimy
    Inherits _parEcoSun

    ''' <summary>
    ''' These bLayoutControlItem fields are declared WithEvents, so assigning a new instance to one
    ''' detaches any Handles-bound handlers from the old object and attaches them to the new one.
    ''' Renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents LayoutControlItem203 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem205 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem206 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem207 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem208 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem209 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem211 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem212 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem213 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem214 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem215 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem217 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem218 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem219 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem220 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem221 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' BCheckEditZvysitPriemZarobok is the only bCheckEdit among these fields. Because it is
    ''' WithEvents, any event handler bound to it with Handles stays attached even if the field is
    ''' reassigned.
    ''' </summary>
    Friend WithEvents BCheckEditZvysitPriemZarobok As ObneDor.Fw.Win.bCheckEdit
    ''' <summary>
    ''' This second block numbers its layout items in steps of six from 48 to 222. Items 204, 210,
    ''' 216 and 222 belong here rather than in the first block, which skips those numbers.
    ''' </summary>
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem48 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem54 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem60 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem66 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem72 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem78 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem84 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem90 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem96 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem102 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem108 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem114 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem120 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem126 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem132 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem138 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem144 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem150 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem156 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem162 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem168 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem174 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem180 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem186 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem192 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem198 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem204 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem210 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem216 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem222 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' These bEmptySpaceItem fields are declared like the other layout items, with WithEvents.
    ''' </summary>
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem223 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' These five bLabel fields are declared from BLabel5 down to BLabel1. The five
    ''' LayoutControlItemLabel fields at 67 use the same digits, but that shared numbering is all
    ''' the declarations show about how they relate.
    ''' </summary>
    Friend WithEvents BLabel5 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel4 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItemLabel1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemLabel5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemLabel4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemLabel2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemLabel3 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Visual Basic requires MyBase.New to be the first statement in a constructor. As a result,
    ''' the _parEcoSun constructor finishes with lParamParEcoSun before InitializeComponent starts,
    ''' and that call cannot be moved above it.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This override ignores every control value and always returns True. Any validation for this
    ''' form's fields must be added here, because the caller receives only this Boolean.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

End Class

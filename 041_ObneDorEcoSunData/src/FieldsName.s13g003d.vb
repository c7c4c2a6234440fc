' FieldsName: the property names EditZrazky (003, the deduction card) binds by, as constants (Parametre_X: member X
' of the Parametre object). No version of these classes holds them.

Partial Public Class tPamZrazky
    ''' <summary>
    ''' Each constant's value is the property name itself, so code that binds or looks up a member
    ''' by a string can use these instead of literals. The compiler does not compare the value with
    ''' the real property, so renaming a tPamZrazky property without changing its constant here
    ''' breaks that lookup without any build error.
    ''' </summary>
    Public NotInheritable Class FieldsName
        Public Const DatumDorucenia As String = "DatumDorucenia"
        Public Const DlznaSuma As String = "DlznaSuma"
        Public Const KonstantnySymbol As String = "KonstantnySymbol"
        Public Const MesacnaZrazka As String = "MesacnaZrazka"
        Public Const Mesacne As String = "Mesacne"
        Public Const Organizacia As String = "Organizacia"
        Public Const Parametre As String = "Parametre"
        ''' <summary>
        ''' The Parametre_ constants hold only the member's own name, not a dotted path. To reach it
        ''' through the Parametre object, the two are joined, for example Parametre &amp; "." &amp;
        ''' Parametre_DocasnePozastavene gives "Parametre.DocasnePozastavene".
        ''' </summary>
        Public Const Parametre_DocasnePozastavene As String = "DocasnePozastavene"
        Public Const Parametre_ZrazkaAktualnyMesiac As String = "ZrazkaAktualnyMesiac"
        Public Const Popis As String = "Popis"
        Public Const Poradie As String = "Poradie"
        Public Const PoradieRiadku As String = "PoradieRiadku"
        Public Const SpecifickySymbol As String = "SpecifickySymbol"
        Public Const SpravaPrePrijimatela As String = "SpravaPrePrijimatela"
        Public Const SumaDBpovysCistyPrijem As String = "SumaDBpovysCistyPrijem"
        Public Const SumaPovysCistyPrijem As String = "SumaPovysCistyPrijem"
        Public Const TypZrazky As String = "TypZrazky"
        Public Const UcetZrazky As String = "UcetZrazky"
        Public Const VariabilnySymbol As String = "VariabilnySymbol"
        Public Const Veritel As String = "Veritel"
        Public Const Zostatok As String = "Zostatok"
        Public Const ZrazatDo As String = "ZrazatDo"
        Public Const Zrazene As String = "Zrazene"
        Public Const Zrazka As String = "Zrazka"
    End Class
End Class

Partial Public Class tOrganizacia
    Public NotInheritable Class FieldsName
        Public Const ICO As String = "ICO"
        Public Const Nazov As String = "Nazov"
        Public Const Veritel As String = "Veritel!"  ' the data member: the deduction's creditor itself (SpolFun "X!")
    End Class
End Class

Partial Public Class tBankovyUcet
    ''' <summary>
    ''' Each nested FieldsName holds only constants and cannot be inherited, so it is reached only
    ''' by its qualified name, such as tBankovyUcet.FieldsName.IBANformat.
    ''' </summary>
    Public NotInheritable Class FieldsName
        Public Const BankUstav As String = "BankUstav"
        Public Const IBANformat As String = "IBANformat"
    End Class
End Class

Partial Public Class tBankovyUstav
    ''' <summary>
    ''' Nazov here has the same value as tOrganizacia.FieldsName.Nazov, but the two constants belong
    ''' to different classes and are kept apart by their qualifying class.
    ''' </summary>
    Public NotInheritable Class FieldsName
        Public Const Nazov As String = "Nazov"
    End Class
End Class

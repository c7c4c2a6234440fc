' Enum helpers for receipts. One checks whether a receipt type is an invoice payment or its
' reversal. One maps tax rate types to one-letter codes. One reads the Display name of any enum
' value and falls back to its plain text.
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.FiscalModul.Emulator.Data

Namespace Extensions
Friend Module EnumExtensions

    <System.Runtime.CompilerServices.Extension()>
    Public Function JeToFaktura(aTypDokladu As TypDokladu) As Boolean

        Return aTypDokladu = TypDokladu.UhradaFaktury Or aTypDokladu = TypDokladu.StornoUhradyFaktury
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function DajTypSadzbaDaneId(aTypSadzbaDane As TypSadzbaDane) As String

        Select Case aTypSadzbaDane
            Case TypSadzbaDane.Sadzba0
                Return "0"
            Case TypSadzbaDane.SadzbaA
                Return "A"
            Case TypSadzbaDane.SadzbaB
                Return "B"
        End Select

        ' Every value not matched above, including undefined ones, maps to "C".
        Return "C"
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function DajNazov(hodnota As [Enum]) As String

        Dim retazec As String = hodnota.ToString()
        ' This expects a single defined member name; for a combined or undefined value, GetMember
        ' finds nothing and First throws.
        Dim member As System.Reflection.MemberInfo = hodnota.GetType().GetMember(retazec).First()

        Dim attribut As DisplayAttribute = System.Reflection.CustomAttributeExtensions.GetCustomAttribute(Of DisplayAttribute)(member)

        ' If the member has no DisplayAttribute, or its Name is Nothing, the enum's own text is
        ' returned.
        Return If(attribut?.Name, retazec)
    End Function
End Module
End Namespace

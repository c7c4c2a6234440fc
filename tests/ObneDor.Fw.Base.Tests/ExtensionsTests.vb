' Pins the conversion rules of the string, date, decimal, Guid and enum extension helpers;
' unparsable input gives a zero or empty value, and only the dashed Guid format throws.
Imports System.ComponentModel

Public Class ExtensionsTests

    Private Enum eTest
        <Description("Prvý")> Prvy
        Druhy
    End Enum

    <Fact>
    Public Sub RetazecNaCislo_CiarkaAjBodka_ZlyVstupDaNulu()
        Assert.Equal(1.5D, "1,5".ToDecimal())
        Assert.Equal(1.5D, " 1.5 ".ToDecimal())
        ' A thousands dot together with a decimal comma is not parsed, so the result falls back to
        ' 0 instead of 1234.5.
        Assert.Equal(0D, "1.234,5".ToDecimal())
        ' ToInteger does not round a fractional string; it gives 0.
        Assert.Equal(0, "1.5".ToInteger())
        Assert.True("   ".IsEmpty())
        Assert.Equal(Guid.Empty, "x".ToGuid())
    End Sub

    <Fact>
    Public Sub DatumDecimalGuidEnum_Pravidla()
        Assert.True(Date.MinValue.IsEmpty())
        Assert.False(Date.MinValue.AddSeconds(1).IsEmpty())
        Assert.Equal(29, DajPoslednyDenVMesiaci(2024, 2))
        Assert.Equal(New Date(2024, 2, 29), New Date(2024, 2, 3, 10, 0, 0).DajDatumKdeDenJePoslednyDenVMesiaci())
        ' The week starts on Monday: a Wednesday returns the Monday two days earlier.
        Assert.Equal(New Date(2026, 12, 14), New Date(2026, 12, 16).DajPrvyDenTyzdna())
        Assert.Equal("2.35", 2.345D.ToStringInvariant(2))
        ' With the arguments -1 and 2 a whole number is written with two decimals, so 14 becomes
        ' "14.00".
        Assert.Equal("14.00", 14D.ToStringInvariant(-1, 2))
        Dim g = Guid.NewGuid()
        Assert.Equal(g.ToString("N"), g.DajFormatBezPomlciek())
        Assert.Equal(Guid.Empty, CType(Nothing, Guid?).ToGuid())
        Assert.Throws(Of FormatException)(Function() "x".DajFormatVratanePomlciek())
        Assert.Equal("Prvý", eTest.Prvy.GetDescription())
        Assert.Equal("Druhy", eTest.Druhy.GetDescription())
        ' Passing True gives an empty string for a member without a Description attribute instead
        ' of its name.
        Assert.Equal("", eTest.Druhy.GetDescription(True))
    End Sub

End Class

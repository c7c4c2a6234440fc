' Shared numeric helpers: a table-driven CRC32 over a string's bytes in the default encoding,
' conversion between base 2 to 36 strings and Long, short base-36 hashes built on CRC32, and
' several rounding modes. XXX2DEC and DEC2XXX carry out every base conversion, and Hash and HashX
' chain CRC32 into DEC2B36. RoundX is the base for Round2 and RoundNaPatCentov, while the Decimal
' RoundUp and RoundDown go through Double and the private Round.
Imports System.IO

Public Class Matematicke

    Public Shared Function CRC32(Text As String) As Long
        Dim VstupniStream As New MemoryStream(System.Text.Encoding.Default.GetBytes(Text))
        Dim Hash As Long = CRC32Stream(DirectCast(VstupniStream, Stream))

        'CRC32Stream moze vratit zapornu hodnotu, prevedieme ju do rozsahu 0 az 4,294,967,295
        Const TestCislo As Long = Integer.MaxValue
        If Hash < 0 Then
            ' TestCislo * 2 + 2 equals 4,294,967,296 (2^32), so adding it lifts a negative 32-bit
            ' value into the unsigned range.
            Hash = Hash + TestCislo * 2 + 2
        End If
        Return Hash
    End Function

    Private Shared Function CRC32Stream(ByRef stream As Stream) As Long
        Dim Idx, I2 As Long
        Dim sum As Long = &HFFFFFFFF
        Dim BufferPure(1024) As Byte
        Dim BufferSize As Long = 1024
        Dim ReadSize As Long = stream.Read(BufferPure, 0, CInt(BufferSize))
        Dim Cursor As Long = Nothing
        '----------------------------
        Const poly As Long = &HEDB88320
        ' Lookup table for the reflected polynomial: each byte value 0 to 255 is shifted right
        ' eight times, and the polynomial is XORed in whenever the dropped bit was 1.
        Dim table(256) As Long
        Dim i, j As Long, word As Long
        i = 0
        Do
            word = i
            j = 8
            Do
                If (word And 1) <> 0 Then
                    word = ((word And &HFFFFFFFE) \ 2) And &H7FFFFFFFL
                    word = word Xor poly
                Else
                    word = ((word And &HFFFFFFFE) \ 2) And &H7FFFFFFFL
                End If
                j -= 1
            Loop While (j >= 1)
            table(i) = word
            i += 1
        Loop While i <= 255
        '----------------------------
        Do While ReadSize > 0
            For Idx = 0 To ReadSize - 1
                ' In VB, And binds tighter than Xor, so this is (sum And 255) Xor byte, which
                ' always gives a table index from 0 to 255.
                Dim data_byte As Long = sum And 255 Xor BufferPure(Idx)
                ' Shifts sum right by one byte and masks the result to 24 bits before the table
                ' entry is XORed in.
                sum = ((sum And &HFFFFFF00) \ 256) And &HFFFFFFL
                sum = sum Xor table(data_byte)
            Next
            ReadSize = stream.Read(BufferPure, 0, CInt(BufferSize))
        Loop
        Return Not sum
    End Function

    ''' <summary>
    ''' Parses a string in the given base, case-insensitively and with surrounding spaces trimmed.
    ''' For example "1F" in base 16 gives 1*16+15 = 31. Any character outside the base returns -1,
    ''' an empty string returns 0, and a base outside 2 to 36 falls back to 10.
    ''' </summary>
    Shared Function XXX2DEC(ByVal Cislo As String, ByVal Sustava As Byte) As Long
        Dim J, K As Integer
        Dim Pozicia As Integer
        Dim Chars As String
        Dim E As Byte

        Cislo = Cislo.Trim.ToUpper
        E = CByte(IIf((Sustava >= 2 And Sustava <= 36), Sustava, 10))
        Chars = Left("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", E)
        XXX2DEC = 0
        J = Cislo.Length
        For K = 1 To J
            Pozicia = Chars.IndexOf(Cislo.Substring(K - 1, 1))
            If Pozicia >= 0 Then
                XXX2DEC = XXX2DEC * E + Pozicia
            Else
                XXX2DEC = -1
                Exit For
            End If
        Next
    End Function

    Shared Function DEC2XXX(Cislo As Long, ByVal Sustava As Byte) As String
        Dim X, Y As Long
        Dim E As Byte

        ' Zero or a negative number yields "0", because the loop below only runs for positive
        ' values.
        DEC2XXX = IIf(Cislo > 0, String.Empty, "0").ToString
        E = CByte(IIf((Sustava >= 2 And Sustava <= 36), Sustava, 10))
        X = Cislo
        Do While X > 0
            Y = X Mod E
            X = X \ E
            ' Digits 10 to 35 become Chr(65) to Chr(90), that is A to Z. For example 31 in base 16
            ' gives Y=15, so "F", then X=1 gives "1", which builds "1F".
            DEC2XXX = IIf((Y >= 0 And Y <= 9), Y.ToString, Chr(55 + Y)).ToString + DEC2XXX
        Loop
    End Function

    '--Konverzne fukcie
    Public Shared Function B362BIN(ByVal Cislo As String) As String
        Return Matematicke.DEC2XXX(Matematicke.XXX2DEC(Cislo, 36), 2)
    End Function

    Public Shared Function B362DEC(ByVal Cislo As String) As Long
        Return Matematicke.XXX2DEC(Cislo, 36)
    End Function

    Public Shared Function BIN2B36(ByVal Cislo As String) As String
        Return Matematicke.DEC2XXX(Matematicke.XXX2DEC(Cislo, 2), 36)
    End Function

    Public Shared Function BIN2DEC(ByVal Cislo As String) As Long
        Return Matematicke.XXX2DEC(Cislo, 2)
    End Function

    Public Shared Function DEC2B36(ByVal Cislo As Long) As String
        Return Matematicke.DEC2XXX(Cislo, 36)
    End Function

    Public Shared Function DEC2BIN(ByVal Cislo As Long) As String
        Return Matematicke.DEC2XXX(Cislo, 2)
    End Function

    Public Shared Function DEC2HEX(ByVal Cislo As Long) As String
        Return Matematicke.DEC2XXX(Cislo, 16)
    End Function

    Public Shared Function HEX2DEC(ByVal Cislo As String) As Long
        Return Matematicke.XXX2DEC(Cislo, 16)
    End Function

    Public Shared Function Hash(ByVal Text As String) As String
        ' First three base-36 characters of the CRC, left-padded with '0' when the CRC converts to
        ' fewer characters.
        Return Left(Matematicke.DEC2B36(Matematicke.CRC32(Text)), 3).PadLeft(3, "0"c)
    End Function

    Public Shared Function HashX(ByVal Text As String) As String
        ' Base-36 CRC of the text, followed by the CRC of Retazce.OtocenyText(Text), and then the
        ' CRC of that combined string is appended.
        Dim ZData As String = DEC2B36(CRC32(Text)) & DEC2B36(CRC32(Retazce.OtocenyText(Text)))
        ZData += DEC2B36(CRC32(ZData))
        Return ZData
    End Function

    'zaokruhluje hodnotu na nasobok zadaneho cisla
    'napr. 
    'pCislo = 123,456 
    'pZaokruhlitNaCislo = 10,0000 
    'vracia = 120,000
    '
    Public Shared Function RoundX(ByVal pCislo As Decimal, ByVal pZaokruhlitNaCislo As Decimal) As Decimal
        If pZaokruhlitNaCislo <> 0 Then
            ' Midpoints round away from zero, so 125 with step 10 becomes 12.5, then 13, then 130.
            ' A step of 0 means rounding to a whole number.
            Return Math.Round((pCislo / pZaokruhlitNaCislo), 0, MidpointRounding.AwayFromZero) * pZaokruhlitNaCislo
        Else
            Return Math.Round(pCislo, 0, MidpointRounding.AwayFromZero)
        End If
    End Function

    ''' <summary>
    ''' Code 999 leaves the value unchanged, 705 rounds to multiples of 5, and other codes of 0 or
    ''' more give that many decimal places.
    ''' </summary>
    Public Shared Function Round2(ByVal lHodnota As Decimal, ByVal lZaokruhlenie As Integer) As Decimal
        Round2 = lHodnota
        Dim lMnozstvoNula As Integer = 0
        If lZaokruhlenie >= 0 Then
            If lZaokruhlenie = 999 Then
                Round2 = lHodnota
            ElseIf lZaokruhlenie = 705 Then
                Round2 = RoundX(lHodnota, 5)
            Else
                Round2 = Math.Round(lHodnota, lZaokruhlenie, MidpointRounding.AwayFromZero)
            End If
        Else
            ' Negative codes round to powers of ten. For -1, the divisor is 10^2 = 100, so 1234
            ' becomes 12.34, then 12.3, then 1230 (nearest ten). For -2, 1234 gives 1200.
            lMnozstvoNula = Convert.ToInt32(Math.Pow(10, Math.Abs(lZaokruhlenie) + 1))
            Round2 = lHodnota / lMnozstvoNula
            Round2 = Math.Round(Round2, 1, MidpointRounding.AwayFromZero)
            Round2 *= lMnozstvoNula
        End If
    End Function

#Region "Zaokruhlovanie nahor a nadol"
    Private Enum RoundingDirection
        Up
        Down
    End Enum
    Private Delegate Function RoundingFunction(value As Double) As Double
    Public Shared Function RoundUp(value As Decimal, precision As Integer) As Decimal
        Dim valueDecimalConverted As Decimal
        Dim valueRounded As Double
        ' The Decimal value passes through Double, so the result can carry Double's binary
        ' precision.
        valueRounded = Round(Convert.ToDouble(value), precision, RoundingDirection.Up)
        valueDecimalConverted = CType(valueRounded, Decimal)
        Return valueDecimalConverted
    End Function

    Public Shared Function RoundDown(value As Decimal, precision As Integer) As Decimal
        Dim valueDecimalConverted As Decimal
        Dim valueRounded As Double
        valueRounded = Round(Convert.ToDouble(value), precision, RoundingDirection.Down)
        valueDecimalConverted = CType(valueRounded, Decimal)
        Return valueDecimalConverted
    End Function

    Public Shared Function RoundUp(value As Double, precision As Integer) As Double
        Return Round(value, precision, RoundingDirection.Up)
    End Function

    Public Shared Function RoundDown(value As Double, precision As Integer) As Double
        Return Round(value, precision, RoundingDirection.Down)
    End Function

    Public Shared Function RoundNaPatCentov(ByVal pCislo As Decimal) As Decimal
        Dim zZaporne As Boolean = pCislo < 0
        pCislo = Math.Abs(pCislo)
        ' Without this branch RoundX would give 0 for 0.02 (0.4 rounds to 0). Any non-zero amount
        ' up to 0.02 becomes 0.05 with its sign kept.
        If pCislo > 0 AndAlso pCislo <= 0.02D Then
            Return If(zZaporne, -0.05D, 0.05D)
        Else
            ' Rounds the absolute value to a multiple of 0.05 and then restores the sign. For
            ' example -0.12 gives 2.4, then 2, then -0.10.
            Return RoundX(pCislo, 0.05D) * If(zZaporne, -1D, 1D)
        End If
    End Function

    Private Shared Function Round(value As Double, precision As Integer, direction As RoundingDirection) As Double
        Dim roundingFn As RoundingFunction
        If direction = RoundingDirection.Up Then
            roundingFn = AddressOf Math.Ceiling
        Else
            roundingFn = AddressOf Math.Floor
        End If
        ' Scale, apply Ceiling or Floor, then scale back. For example RoundUp(1.231, 2) gives
        ' 123.1, then 124, then 1.24. A negative precision works on tens, hundreds and so on.
        value *= Math.Pow(10, precision)
        value = roundingFn(value)
        Return value * Math.Pow(10, -1 * precision)
    End Function
#End Region

    Public Shared Function ConvertShortToIntegerWithOverflow(Cislo As Integer) As Short
        ' Keeps the first two bytes of the Integer, which are its low 16 bits on little-endian
        ' platforms. For example 70000 gives 4464 and 40000 gives -25536.
        Dim pom As Short = BitConverter.ToInt16(BitConverter.GetBytes(Cislo), 0)
        Return pom
    End Function

    Public Shared Function PocetDesatinnychMiest(cislo As Decimal) As Integer
        Dim de = Decimal.GetBits(cislo)
        ' Element 3 of Decimal.GetBits holds the scale in bits 16 to 23, which here is byte 2.
        ' Trailing zeros count, so 1.50D gives 2.
        Dim b() As Byte = BitConverter.GetBytes(de(3))
        Return b(2)
    End Function

    Public Shared Function FloorX(ByVal pCislo As Decimal, ByVal pDno As Integer) As Decimal
        If pDno = 0 Then
            Return New Decimal(0)
        End If
        ' Truncates toward zero rather than flooring. For example 123.7 with 10 gives 120, while
        ' -17 with 5 gives -3.4, then -3, then -15.
        Return Math.Truncate(pCislo / pDno) * pDno
    End Function
End Class

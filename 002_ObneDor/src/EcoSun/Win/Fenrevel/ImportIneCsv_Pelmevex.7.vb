' Holds the form's shared unit-of-measure helper and two standalone CSV routines. The helper gives
' a catalog item and its line a unit, looking one up through the unit of work when the catalog has
' none usable. The first CSV routine counts semicolon-separated columns per line and reports lines
' whose count differs from the first line. The second rewrites chosen numeric columns so that
' negative prices or quantities become a negative factor with positive prices, then writes a copy
' beside the input.
Option Compare Text

Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel.DataAnnotations
Imports System.IO
Imports System.Text
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneCsv_Pelmevex
    Inherits bXtraForm

#Region "MJ"
    Public Shared Sub NastavMJ(ByVal uow As UnitOfWorkEcoSun, ByRef kat As tKatalog, ByRef pol As tPol, ByVal mjZExcelu As String)
        'znama mj z katalogu
        Dim poMJ = kat.MJ
        ' The line takes the catalog unit first, so when that unit is usable nothing else changes.
        pol.MJ = poMJ

        'ak je mj z katalogu NULL alebo prazdne kod a nazov
        'upravit mj dla toho co je v exceli, inak nastavit na ks
        If poMJ Is Nothing OrElse (poMJ.Kod.IsEmpty AndAlso poMJ.Nazov.IsEmpty) Then
            'upravit mj z excelu
            If mjZExcelu.IsNotEmpty Then
                ' Only a code read from the spreadsheet is tried; an empty one falls straight
                ' through to the fallback below.
                poMJ = (From j In New XPQuery(Of tMJ)(uow) Where j.Kod = mjZExcelu).FirstOrDefault
            End If
            'ked sa nenasla a tam nic dobre nebolo napisane, tak nastavit na ks
            If poMJ Is Nothing Then
                ' Fallback is the unit coded ks; if that is missing too, both the catalog item and
                ' the line end up with Nothing.
                poMJ = (From j In New XPQuery(Of tMJ)(uow) Where j.Kod = "ks").FirstOrDefault
            End If

            'poslednu zmenu zapisat
            kat.MJ = poMJ
            pol.MJ = poMJ
        End If
    End Sub
#End Region

    'nepouzivane samostante uloha na nstavenie fixnutie cista
#Region "fix spravnosti stlpcov"
    Private Sub pelmevex2()
        Dim nazov As String = "DL_FA_2024" '"INE_VV_2023"
        Dim inputFile As String = $"C:\Users\user\Desktop\fix\{nazov}.csv"

        Dim riadokyAPocetStlpcov As New List(Of Tuple(Of Integer, Integer))

        Dim riadky() = File.ReadAllLines(inputFile)
        Dim i As Integer = 0
        For Each r In riadky
            i += 1
            ' Splits on every semicolon without regard to quoting, so a quoted field holding a
            ' semicolon counts as extra columns.
            Dim c = r.Split(";")
            riadokyAPocetStlpcov.Add(Tuple.Create(i, c.Count))
        Next

        ' The first line sets the expected count; for example, a first line of 17 fields flags any
        ' line with 16 or 18.
        Dim spravnePC As Integer = riadokyAPocetStlpcov(0).Item2
        Console.WriteLine($"spravny # stlpcov: {spravnePC} (riadok {riadokyAPocetStlpcov(0).Item1})")
        Dim zleCisloPC = riadokyAPocetStlpcov.Where(Function(it) it.Item2 <> spravnePC)

        If zleCisloPC.Count = 0 Then
            Console.WriteLine("vsetko ok")
        Else
            For Each j In zleCisloPC
                Console.WriteLine($"zle: riadok: {j.Item1}, cols: {j.Item2}")
            Next
        End If
        Console.WriteLine()
        Console.WriteLine()
        MsgBox("wait")
    End Sub
#End Region

#Region "opravenie cisel"
    Private Sub pelmevex()
        Dim nazov As String = "DL_FA_2024" '"INE_VV_2023"

        Dim inputFile As String = $"C:\Users\user\Desktop\fix\{nazov}.csv"
        Dim outputFile As String = $"C:\Users\user\Desktop\fix\{nazov}_fixed.csv"

        ' Zero-based column indexes; a column set to 0 is neither adjusted nor written back.
        Dim hodnotaPC As Integer = 12
        Dim mnozstvoPC As Integer = 0
        Dim cena1lPC As Integer = 14
        Dim cena1MnozstvoPC As Integer = 0
        Dim cena2PC As Integer = 16

        Dim hodnota As Decimal
        Dim mnozstvo As Decimal
        Dim cena1l As Decimal
        Dim cena1Mnozstvo As Decimal
        Dim cena2 As Decimal

        ' The file is read and later written with the same Windows-1250 code page, so its
        ' characters keep their encoding.
        Dim sr = New StreamReader(inputFile, System.Text.Encoding.GetEncoding("windows-1250"))

        Dim noverecky As New List(Of String)
        Dim prvy As Boolean = True
        While sr.EndOfStream = False
            Dim r = sr.ReadLine
            Dim cols = r.Split(";")

            ' A failed TryParse leaves the variable at 0, so a blank or non-numeric cell counts as
            ' zero.
            Decimal.TryParse(cols(hodnotaPC), hodnota)
            Decimal.TryParse(cols(mnozstvoPC), mnozstvo)
            Decimal.TryParse(cols(cena1lPC), cena1l)
            Decimal.TryParse(cols(cena1MnozstvoPC), cena1Mnozstvo)
            Decimal.TryParse(cols(cena2PC), cena2)

            ' The first line is copied unchanged; its parsed values are thrown away.
            If prvy = True Then
                noverecky.Add(r)
                prvy = False
                Continue While
            End If

            ' A unit price with no factor gets factor 1.
            If cena1l <> 0 AndAlso hodnota = 0 Then hodnota = 1

            ' Example: factor 1, unit price -5, total price 0 become factor -1, unit price 5,
            ' total 5 × -1 = -5.
            If (cena1lPC <> 0 AndAlso cena1l < 0) OrElse (mnozstvoPC <> 0 AndAlso mnozstvo < 0) Then
                If hodnota > 0 Then hodnota *= -1
                If cena1lPC <> 0 AndAlso cena1l < 0 Then cena1l *= -1
                If mnozstvoPC <> 0 AndAlso mnozstvo < 0 Then mnozstvo *= -1
                If cena1MnozstvoPC <> 0 AndAlso cena1Mnozstvo > 0 Then cena1Mnozstvo *= -1
                If cena1MnozstvoPC <> 0 AndAlso cena1Mnozstvo = 0 Then cena1Mnozstvo = mnozstvo * hodnota
                If cena2PC <> 0 AndAlso cena2 > 0 Then cena2 *= -1
                If cena2PC <> 0 AndAlso cena2 = 0 Then cena2 = cena1l * hodnota
            End If

            ' The decimal is turned back into text with the current culture, so the decimal
            ' separator follows the machine settings.
            If hodnotaPC <> 0 Then cols(hodnotaPC) = hodnota
            If mnozstvoPC <> 0 Then cols(mnozstvoPC) = mnozstvo
            If cena1lPC <> 0 Then cols(cena1lPC) = cena1l
            If cena1MnozstvoPC <> 0 Then cols(cena1MnozstvoPC) = cena1Mnozstvo
            If cena2PC <> 0 Then cols(cena2PC) = cena2
            r = String.Join(";", cols)
            noverecky.Add(r)
        End While

        sr.Close()
        ' Output goes to a separate _fixed file, so the input stays as it was.
        File.WriteAllLines(outputFile, noverecky, System.Text.Encoding.GetEncoding("windows-1250"))

        ' Closes the form once the file is written.
        Close()
    End Sub
#End Region

End Class
End Namespace

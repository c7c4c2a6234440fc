' Text and printing helpers built around a 42-character receipt line. They cover centering text,
' opening or printing a file through the shell's default action for a verb, and sending text to a
' named printer. The printer object is created by type name at runtime. VytlacSubor reads the
' whole file and passes it to Vytlac, while OtvorSubor starts the default action without waiting.
Imports System.IO

Namespace Extensions
Public Module Printer

    Public Const PocetZnakovNaRiadok = 42

    Public LineSeparator As String = New String("-"c, PocetZnakovNaRiadok)


    Public Function ZarovnajNaStred(text As String) As String

        Dim aLen As Integer = PocetZnakovNaRiadok

        ' Text of 42 characters or more comes back unchanged, not cut.
        If text.Length >= aLen Then Return text

        Dim len1 As Integer = aLen - text.Length
        ' An odd remainder puts the extra space on the right: 11 characters leave 31, which splits
        ' into 15 on the left and 16 on the right.
        Dim left As Integer = len1 \ 2
        Dim right As Integer = len1 - left

        Return text.PadLeft(text.Length + left).PadRight(text.Length + left + right)
    End Function

    ''' <summary>
    ''' Vykoná akciu pre súbor. Pre spustenie systémového nástroja na tlač použiť Verb="Print". Pre otvorenie súboru Verb="OPEN".
    ''' </summary>
    ''' <param name="filePathName">Súbor (spolu s cestou), s ktorým sa pracuje</param>
    ''' <param name="verb">"Print" alebo "OPEN"</param>
    Public Function StartDefaultAction(filePathName As String, verb As String, Optional waitForExit As Boolean = True) As Boolean
        Dim retVal As Boolean

        If File.Exists(filePathName) Then

            Dim psi As New ProcessStartInfo(filePathName)
            psi.Verb = verb

            Dim proc As Process = Process.Start(psi)
            ' With waitForExit set, the call blocks until the started process ends.
            If waitForExit Then proc.WaitForExit()

            retVal = True

        Else

            retVal = False
        End If

        Return retVal
    End Function

    Public Function OtvorSubor(subor As String) As Boolean

        Return StartDefaultAction(subor, "OPEN", False)
    End Function

    Public Function VytlacSubor(pSubor As String, pTlaciaren As String) As Boolean

        If File.Exists(pSubor) Then

            Dim strbuf As String = File.ReadAllText(pSubor)

            Vytlac(strbuf, pTlaciaren)

            Return True

        Else

            Debug.WriteLine($"Súbor ""{pSubor}"" neexistuje!")

            Return False
        End If
    End Function

    Public Function Vytlac(pText As String, pTlaciaren As String) As Boolean

        ' The printing type is resolved by assembly-qualified name with throwOnError set to True,
        ' so a missing type throws here. Calls on it are late-bound through Object.
        Dim tlac As Object = Activator.CreateInstance(Type.GetType("ObneDor.EcoSun.Data.BlockovaTlacText, ObneDor.EcoSun.Data", True))

        ' If the printer can't be selected, nothing is printed and False is returned.
        If Not tlac.NastavTlaciaren(pTlaciaren) Then

            Debug.WriteLine($"Aktívnu tlačiareň sa nepodarilo zmeniť na: ""{pTlaciaren}""!")

            Return False
        End If

        tlac.Tlac(pText)

        Return True
    End Function
End Module
End Namespace

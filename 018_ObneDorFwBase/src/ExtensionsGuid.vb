Public Module ExtensionsGuid

    <System.Runtime.CompilerServices.Extension()> Public Function IsEmpty(pGuid As Guid) As Boolean
        Return pGuid.Equals(Guid.Empty)
    End Function

    ''' <summary>
    ''' NOT IsEmpty
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Function IsNotEmpty(pGuid As Guid) As Boolean
        Return IsEmpty(pGuid) = False
    End Function

    ''' <summary>
    ''' Overenie nullable pre prípad, že z DB príde null.
    ''' Guid je value type a nemôže byť NULL, keby priešiel v DB NULL tak sa skonvertuje na Guid.Empty
    ''' </summary>
    ''' <param name="pGuid"></param>
    ''' <returns></returns>
    <System.Runtime.CompilerServices.Extension()> Public Function IsEmpty(pGuid As System.Guid?) As Boolean

        ' Nothing counts as empty, the same as Guid.Empty.
        If pGuid.HasValue = False Then
            Return True
        End If

        Return pGuid.Equals(Guid.Empty)

    End Function

    ''' <summary>
    ''' NOT IsEmpty
    ''' </summary>
    ''' <param name="pGuid"></param>
    ''' <returns></returns>
    <System.Runtime.CompilerServices.Extension()> Public Function IsNotEmpty(pGuid As System.Guid?) As Boolean
        Return IsEmpty(pGuid) = False
    End Function

    ''' <summary>
    ''' Vráti guid bez pomlčiek a v lowercase
    ''' Guid je value type a vždy dostane viem pri volaní zaručiť že tu je (network zoznam volá validáciu že je guid nie je empty)
    ''' </summary>
    ''' <param name="pGuid"></param>
    ''' <returns></returns>
    <System.Runtime.CompilerServices.Extension()> Public Function DajFormatBezPomlciek(pGuid As System.Guid) As String
        ' "N" gives 32 lowercase hex digits with no hyphens or braces.
        Return pGuid.ToString("N")
    End Function

    ''' <summary>
    ''' Prevedie zo stringu pGuid na Guid ktorý vráti
    ''' Ak sa nepodarí prevod tak vráti prázdny guid
    ''' </summary>
    ''' <param name="pGuid"></param>
    ''' <returns></returns>
    <System.Runtime.CompilerServices.Extension()> Public Function DajFormatVratanePomlciek(pGuid As String) As Guid

        ' Blank or whitespace-only text gives Guid.Empty. Any other text that is not a Guid
        ' makes Guid.Parse throw FormatException, unlike the string ToGuid, which returns
        ' Guid.Empty.
        If ExtensionsString.IsEmpty(pGuid) Then
            Return Guid.Empty
        End If

        Return Guid.Parse(pGuid)

    End Function

    ''' <summary>
    ''' Guid je value type, netreba overovať na nothing ale mývame object alebo dáta z DB ktoré môžu byť null
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Function Parse(pGuid As System.Guid?) As Guid

        ' Nothing becomes Guid.Empty, so a missing value never throws here.
        If pGuid.HasValue = False Then
            pGuid = Guid.Empty
        End If

        Return Guid.Parse(pGuid.ToString) 'toto je tu na úplný konverzný edge case na stringu aby to išlo do Guid tak nech

    End Function

    <Runtime.CompilerServices.Extension>
    Public Function ToGuid(pGuid As System.Guid?) As Guid

        ' Same as Parse: Nothing gives Guid.Empty.
        Return Parse(pGuid)

    End Function

End Module

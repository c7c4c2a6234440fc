' Written for the build: the constants of the EFoxComm command protocol that the ElcomComm driver
' imports (Imports ObneDor.FiscalModul.ElcomComm.Efox.EFox_v2_1) and names: the field separator of
' command parameters and answers, the "no error" result, and the printer's service requests.
Namespace ElcomComm.Efox

Public Module EFox_v2_1

    ''' <summary> Separates the fields of a command's parameters and of its answer (TAB). </summary>
    Public Const ASCII_9 As Char = ChrW(9)

    ''' <summary> Result of a command the printer carried out. </summary>
    Public Const CmdErr_OK As Integer = 0

    ''' <summary> Ids of the service requests (getInspectionRequest); 0 means none is pending. </summary>
    Public Enum eServisneZasahyTlaciarne As Integer
        eServisnyZasahPlanova = 1
        eVymenaBaterie = 2
        eZaplnenaFiskalnaPamat = 3
    End Enum

End Module

End Namespace

Namespace ElcomComm

''' <summary> Journal numbers of the EFoxComm journal commands (exportJournal 1 = text, 2 = binary). </summary>
Friend Class mcLogger
    Friend Enum eJournalType As Integer
        Text = 1
        Binary = 2
    End Enum
End Class

End Namespace

''' <summary>
''' Where attachments are kept (tNastaveniaGlobal.PrilohyUloziskoTyp): in the database, or as files
''' in the folder PrilohyUloziskoAdresar.
''' </summary>
Public Enum eUloziskoTyp
    DB = 0
    Adresar = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    <Global.System.ComponentModel.Browsable(False)> PrilohyAdresar = 1000
End Enum

''' <summary>
''' Where attachments are kept (tNastaveniaGlobal.PrilohyUloziskoTyp): in the database, or as files
''' in the folder PrilohyUloziskoAdresar.
''' </summary>
Public Enum eUloziskoTyp
    DB = 0
    Adresar = 1
End Enum

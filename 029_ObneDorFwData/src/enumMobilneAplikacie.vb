''' <summary>
''' Mobile app identities (1 to 3, and 10) and, below, their platforms (1 to 3).
''' </summary>
Public Enum EnumMobilneAplikacie
    mPRO = 1
    mOASIS = 2
    Vyjazdy = 3

    mDroid = 10
End Enum

Public Enum EnumDruhMobilneAplikacie
    Android = 1
    iOS = 2
    WindowsPhone = 3
End Enum

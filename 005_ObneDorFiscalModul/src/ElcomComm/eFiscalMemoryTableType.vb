' Two enums that name fiscal memory table kinds and document kinds.
Namespace ElcomComm
Friend Enum eFiscalMemoryTabulkaTyp As Integer
   DenneUzavierky
   Hlavicky
End Enum

Friend Enum eDokladTyp As Integer
   Paragon
   DennaUzavierka
End Enum
End Namespace

' Two journal formats, text and binary, with the values zero and one.
Namespace ElcomComm
Friend Enum eZurnalTyp As Integer
   Text
   Binary
End Enum
End Namespace

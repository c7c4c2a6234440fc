' Declares an empty class that defines no rules or members.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class KonverziaV3328

End Class

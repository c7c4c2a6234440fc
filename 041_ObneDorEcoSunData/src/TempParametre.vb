Imports ObneDor.Fw.Data
Partial Public Class TempParametre
    Inherits ObneDor.Fw.Data.FwObject

End Class

' Adds no rules of its own: Init only runs the ValidatorOdDo setup, so every check comes from that
' base.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tDphPlnenieObdobieValidator
    Inherits ValidatorOdDo
    Public Overrides Sub Init()
        MyBase.Init()
    End Sub


End Class

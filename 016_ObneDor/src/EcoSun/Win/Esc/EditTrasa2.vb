' Adds a plain integer setting to a detail edit form, plus a typed read-only view of its edited
' object.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
Partial Public Class EditTrasa2
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Property SposobZapisuTrasy As Integer
    Public ReadOnly Property EditObjectTrasa As tSluzobnaCesta
        Get
            ' Converts the inherited EditObject on every read, so it always reflects the object
            ' the base form currently holds.
            Return Me.EditObject
        End Get
    End Property
End Class
End Namespace

' Adds no rules or overrides to ValidatorBase. Both constructors pass through to the base, and the
' second also keeps the application data in oAplikaciaData.
Imports ObneDor.Fw.Data

Public Class tDelenieValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

End Class

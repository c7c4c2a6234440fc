' Adds only ValidaciaDatumZaradenia on top of the rules registered by tZariadenieValidator.Init,
' which runs first. The constructor passes on and stores the application data, and NovyZaznam
' returns the base result unchanged.
Imports System
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering

Public Class tVtzZariadenieNezaradeneValidator
    Inherits tZariadenieValidator
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatumZaradenia, Me)
    End Sub

    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function


End Class

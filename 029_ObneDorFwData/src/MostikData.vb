' Provides hooks for a derived class: MostikData declares overridable initialisation and dispatch
' methods that do nothing here, and MostikDataParams carries the values passed to VolajVolbu.
Imports System.IO
Imports ObneDor.Fw.Base

Public Class MostikData
    Inherits MostikBase

    Public Overridable Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)

    End Sub
    Public Overridable Sub InitData(lAplikaciaData As AplikaciaData, lKonverzieEcosun As Konverzie, lenRocne As eRocneKonverzie)

    End Sub
    Public Overridable Sub InicializujRocneTabulky(lAplikaciaData As AplikaciaData)

    End Sub

    ''' <summary>
    ''' In this base class the call does nothing and ignores co and param.
    ''' </summary>
    Public Overridable Sub VolajVolbu(lAplikaciaData As AplikaciaData, co As Integer, param As MostikDataParams)
    End Sub

End Class
''' <summary>
''' Because this is a class, field changes an override makes are seen by the caller.
''' </summary>
Public Class MostikDataParams

    Public ParentObject As XPObjectObneDor
    Public VolaciObjekt As Object
    Public Odpoved As Boolean
    Public GetObjectTab As Type
    Public XPKolekcia As XPCollectionSun
    Public UnitOfWorkSun As UnitOfWorkSun
    Public Subor As FileInfo
    Public OidZamestnanec As Guid

End Class

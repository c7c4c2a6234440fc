' Builds units of work from a clone of the given application data, either of the unit-of-work type
' set in the shared data or one made for a chosen year.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class UnitOfWorkSunFactory
    Private ReadOnly aplikaciaData As AplikaciaData

    Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New()
        Me.aplikaciaData = lAplikaciaData.Clone()
    End Sub

    Public ReadOnly Property Roky As IEnumerable(Of AppRok)
        Get
            Return aplikaciaData.ROTDict.HlavneRoky.Values.ToList()
        End Get
    End Property

    Public Function DajUnitOfWorkSun() As UnitOfWorkSun
        ' The configured type must be a UnitOfWorkSun with a public constructor that takes the
        ' application data, or this call throws.
        Dim uow As UnitOfWorkSun = DirectCast(Activator.CreateInstance(aplikaciaData.SpolocneAppData.TypUow, aplikaciaData), UnitOfWorkSun)
        Return uow
    End Function

    Public Function DajUnitOfWorkSun(lAppRok As AppRok) As UnitOfWorkSun
        Return DatoveFunkcieEcosun.VytvorUOWPodlaRoka(aplikaciaData, lAppRok.Rok, eAplikaciaTyp.SquerySun, "1")
    End Function

End Class

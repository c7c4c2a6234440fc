' Checks that DajPoslednuJazdu returns a vehicle's trip before a given one. Three trips of one
' vehicle on 3, 10 and 17 March and one of another vehicle on 16 March are committed. For the 17
' March trip the result must be the 10 March one, and for a new undated trip of the same vehicle
' it must be the 17 March one.
Imports ObneDor.EcoSun.Data.Esc

''' <summary>
''' 016's log book (EditKnihaJazd) asks 008 DatoveFunkcieEsc.DajPoslednuJazdu for the vehicle's previous trip.
''' </summary>
<Collection("Moduly")>
Public Class EscTesty
    Private ReadOnly m As ModulyProstredie

    Public Sub New(m As ModulyProstredie)
        Me.m = m
    End Sub

    <Fact>
    Public Sub DajPoslednuJazduVratiPredchadzajucuCestuVozidla()
        ' Only the Oids cross into the second unit of work, where the trips are reloaded.
        Dim druhaOid, tretiaOid As Guid
        Using uow As New UnitOfWorkEcoSun(m.App)
            Dim auto As New tMotoroveVozidlo(uow) With {.VozidloSpz = "ZV123AB", .VozidloNazov = "Octavia"}
            Dim ine As New tMotoroveVozidlo(uow) With {.VozidloSpz = "BB999XY", .VozidloNazov = "Fabia"}
            Dim prva As New tSluzobnaCesta(uow) With {.SCVozidlo = auto, .SCOdchod = New Date(2025, 3, 3, 7, 0, 0), .SCPrichod = New Date(2025, 3, 3, 18, 0, 0)}
            Dim druha As New tSluzobnaCesta(uow) With {.SCVozidlo = auto, .SCOdchod = New Date(2025, 3, 10, 7, 0, 0), .SCPrichod = New Date(2025, 3, 10, 16, 0, 0)}
            Dim tretia As New tSluzobnaCesta(uow) With {.SCVozidlo = auto, .SCOdchod = New Date(2025, 3, 17, 7, 0, 0), .SCPrichod = New Date(2025, 3, 17, 15, 0, 0)}
            ' Falls between the second and third trips, so a lookup that ignored the vehicle would
            ' return this trip instead of the second.
            Dim cudzia As New tSluzobnaCesta(uow) With {.SCVozidlo = ine, .SCOdchod = New Date(2025, 3, 16, 7, 0, 0), .SCPrichod = New Date(2025, 3, 16, 20, 0, 0)}
            uow.CommitChanges()
            druhaOid = druha.Oid : tretiaOid = tretia.Oid
        End Using
        Using uow As New UnitOfWorkEcoSun(m.App)
            ' Reloaded in a fresh unit of work, so the lookup runs against the committed rows.
            Dim tretia = uow.GetObjectByKey(Of tSluzobnaCesta)(tretiaOid)
            Assert.Equal(druhaOid, DatoveFunkcieEsc.DajPoslednuJazdu(uow, tretia).Oid)
            ' A new trip of the vehicle continues from its latest one.
            Dim nova As New tSluzobnaCesta(uow) With {.SCVozidlo = tretia.SCVozidlo}
            Assert.Equal(tretiaOid, DatoveFunkcieEsc.DajPoslednuJazdu(uow, nova).Oid)
        End Using
    End Sub
End Class

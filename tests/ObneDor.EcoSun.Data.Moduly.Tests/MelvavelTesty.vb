' Enters a parish member and a baptism, validates them with eUowValidacia.Všetko and commits them.
' A new unit of work then reloads them to check the stored surname and date, and that EVidCislo
' was filled. A second baptism dated 1 January 2024, before the 4 May 2024 birth, must fail
' validation with the matching message; it is never committed.
Imports ObneDor.EcoSun.Data.Melvavel

''' <summary>
''' Parish records as 020's edit forms save them: the unit of work runs the records' validators, then commits.
''' </summary>
<Collection("Moduly")>
Public Class MelvavelTesty
    Private ReadOnly m As ModulyProstredie

    Public Sub New(m As ModulyProstredie)
        Me.m = m
    End Sub

    <Fact>
    Public Sub ClenAKrstSaUloziaKrstPredNarodenimJeOdmietnuty()
        Dim krstOid As Guid
        Using uow As New UnitOfWorkEcoSun(m.App)
            Dim zbor As New tCirkevnyZbor(uow) With {.Nazov = "Zvolen"}
            Dim osoba As New tMelvavelOsoba(uow) With {.Meno = "Ján", .Priezvisko = "Hronec", .Pohlavie = enumPohlavie.Muž,
                .DatumNarodenia = New Date(2024, 5, 4), .CirkZbor = zbor}
            Dim krst As New tMelvavelKrst(uow) With {.Osoba = osoba, .CirkZbor = zbor, .DatumKrstu = New Date(2024, 6, 9)}
            ' The assert message joins the validation messages, so a failure shows which validator
            ' refused.
            Assert.True(uow.Validacia(eUowValidacia.Všetko), String.Join(vbLf, uow.ZoznamValidacnychSprav))
            uow.CommitChanges()
            krstOid = krst.Oid
        End Using
        Using uow As New UnitOfWorkEcoSun(m.App)
            Dim krst = uow.GetObjectByKey(Of tMelvavelKrst)(krstOid)
            Assert.Equal("Hronec", krst.Osoba.Priezvisko)
            Assert.Equal(New Date(2024, 6, 9), krst.DatumKrstu)
            ' The test never sets EVidCislo, so any value here was assigned while saving.
            Assert.False(String.IsNullOrEmpty(krst.Osoba.EVidCislo))

            ' A baptism dated before the birth is refused.
            Dim zly As New tMelvavelKrst(uow) With {.Osoba = krst.Osoba, .CirkZbor = krst.CirkZbor, .DatumKrstu = New Date(2024, 1, 1)}
            Assert.False(uow.Validacia(eUowValidacia.Všetko))
            ' Only the end of the message is compared, so any text before it does not matter.
            Assert.Contains(uow.ZoznamValidacnychSprav, Function(s) s.EndsWith("Dátum krstu musí byť po dátume narodenia!"))
        End Using
    End Sub
End Class

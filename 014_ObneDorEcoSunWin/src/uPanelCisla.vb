' Wires three lookup editors for phone, mobile and mail entries to the matching collections of the
' object edited on a detail form. InitProperties must run first: it stores the form's unit of work
' and edit object, binds each lookup, then passes it that unit of work and its contact type.
' NastavKomunikacneZoznamy later re-points the lookups at the current object's collections.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils.Text
Imports ObneDor.EcoSun.Data

Public Class uPanelCisla
    Dim EditUnitOfWork As UnitOfWorkSun
    Dim EditForm As _frmEditDetail
    Dim Member As String
    ''' <summary>
    ''' Typed Object, so Telefony, Mobily and Maily are resolved by late binding at run time.
    ''' </summary>
    Dim Objekt As Object


    Public Sub InitProperties(lEditForm As _frmEditDetail)

        EditForm = lEditForm
        EditUnitOfWork = EditForm.EditUnitOfWork
        Objekt = EditForm.EditObject


        BindXpoLookup(Me.lkpTelefon, "Cislo", Objekt.Telefony, "Telefon!", {"Cislo", "Popis", "OsobaMeno"}, Objekt, 0)
        lkpTelefon.InitProperties(EditUnitOfWork, ObneDor.EcoSun.Data.eTypCisla.Telefón)

        BindXpoLookup(Me.lkpMobil, "Cislo", Objekt.Mobily, "Mobil!", {"Cislo", "Popis", "OsobaMeno"}, Objekt, 0)
        lkpMobil.InitProperties(EditUnitOfWork, ObneDor.EcoSun.Data.eTypCisla.Mobil)

        BindXpoLookup(Me.lkpMail, "Cislo", Objekt.Maily, "Mail!", {"Cislo", "Popis", "OsobaMeno"}, Objekt, 0)
        Me.lkpMail.InitProperties(EditUnitOfWork, ObneDor.EcoSun.Data.eTypCisla.Mail)

    End Sub

    Public Sub NastavKomunikacneZoznamy()
        ' With no edit object, the null-conditional yields Nothing, which clears each lookup's
        ' list instead of throwing.
        Me.lkpMobil.Properties.DataSource = Objekt?.Mobily
        Me.lkpTelefon.Properties.DataSource = Objekt?.Telefony
        Me.lkpMail.Properties.DataSource = Objekt?.Maily
    End Sub
End Class

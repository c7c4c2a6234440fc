' Fills the filter controls of a report setup form when its group is shown. It opens a fresh unit
' of work with logging off and reads warehouses and document types through it. Distinct warehouse
' numbers go into two checked lists, and document-type codes with movement type VI or PI go into
' their own lists. It then binds three image combos to enums and replaces empty dates with the
' current time. Last, it loads all the values.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakFifoWelbenex : Inherits TlacakSelneRix

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        ' Every query below reads through this new unit of work, so it must be created before
        ' them. It is stored in Uow, replacing any earlier one.
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Uow.WriteLog = False

        ' Two separate queries over the same table feed the two independent warehouse lists.
        Dim qSklad = New XPQuery(Of ObneDor.EcoSun.Data.tSklad)(Uow)
        Dim qSkl = New XPQuery(Of ObneDor.EcoSun.Data.tSklad)(Uow)

        Dim q As XPQuery(Of ObneDor.EcoSun.Data.tDokladTyp)
        Dim qD As XPQuery(Of ObneDor.EcoSun.Data.tDokladTyp)

        qD = New XPQuery(Of ObneDor.EcoSun.Data.tDokladTyp)(Uow)
        q = New XPQuery(Of ObneDor.EcoSun.Data.tDokladTyp)(Uow)

        '--------- Checkedboxy pre vyber skladov 
        Dim QSkladyZostavaZas = (From Sklad In qSklad
                                 Where Sklad.Nazov IsNot Nothing AndAlso Sklad.Cislo IsNot Nothing
                                 Group By Nazov = Sklad.Nazov, Cislo = Sklad.Cislo Into rpg = Group
                                 Select Cislo, Nazov).ToList()
        ' The description gains a prefix and then each number with a trailing comma. For
        ' warehouses 1 and 2 it ends in "Sklady:1,2,".
        oTlacakTree.popis = oTlacakTree.popis & "Sklady:"
        ' Rows are grouped by name and number together, so one number stored under two names is
        ' added twice. Sorting happens in memory after ToList.
        For Each MSkladFifo In QSkladyZostavaZas.OrderBy(Function(x) x.Cislo)
            Me.BCheckedComboBoxVyberSkladovFifo.Properties.Items.Add(MSkladFifo.Cislo)
            oTlacakTree.popis = oTlacakTree.popis & MSkladFifo.Cislo & ","
        Next
        Dim QSkladyZostavaPriem = (From Sklad In qSkl
                                   Where Sklad.Nazov IsNot Nothing AndAlso Sklad.Cislo IsNot Nothing
                                   Group By Nazov = Sklad.Nazov, Cislo = Sklad.Cislo Into rpg = Group
                                   Select Cislo, Nazov).ToList()
        For Each MSkladFifo In QSkladyZostavaPriem.OrderBy(Function(x) x.Cislo)
            Me.BCheckedComboBoxVyberSkladovPriemer.Properties.Items.Add(MSkladFifo.Cislo)
        Next
        '------------------------------------------
        '--------- Checkedboxy pre vyber dokladov VI 
        Dim QDokladyVI = (From DokladyVI In qD
                          Where DokladyVI.Nazov IsNot Nothing AndAlso DokladyVI.TypPohybu IsNot Nothing AndAlso DokladyVI.TypPohybu.Tpoh = eTpoh.VI
                          Group By Nazov = DokladyVI.Nazov, Kod = DokladyVI.Kod Into rpg = Group
                          Select Kod, Nazov).ToList()
        ' Only types whose TypPohybu.Tpoh is VI are listed. Rows with a null name or TypPohybu are
        ' filtered out before Tpoh is read.
        For Each MdokladyVI In QDokladyVI.OrderBy(Function(x) x.Kod)
            Me.BCheckedComboBoxDokladyVI.Properties.Items.Add(MdokladyVI.Kod)
        Next
        '------------------------------------------
        '--------- Checkedboxy pre vyber dokladov PI 
        Dim QDokladyPI = (From DokladyPI In q
                          Where DokladyPI.Nazov IsNot Nothing AndAlso DokladyPI.TypPohybu IsNot Nothing AndAlso DokladyPI.TypPohybu.Tpoh = eTpoh.PI
                          Group By Nazov = DokladyPI.Nazov, Kod = DokladyPI.Kod Into rpg = Group
                          Select Kod, Nazov).ToList()
        ' Same as the VI list, but only types with movement type PI are kept.
        For Each MdokladyPI In QDokladyPI.OrderBy(Function(x) x.Kod)
            Me.BCheckedComboBoxDokladyPI.Properties.Items.Add(MdokladyPI.Kod)
        Next
        '------------------------------------------

        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTriedenie, GetType(eFifoTriedenie), "Triedenie", VlastnyEditObject, False)
        ' Each combo is bound to one enum and to the named property of VlastnyEditObject.
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTlacitJKPOV, GetType(eFifoJkpov), "TlacitJKPOV", VlastnyEditObject, False)
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTypZostavy, GetType(eFifoZostava), "TypZostavy", VlastnyEditObject, False)

        ' Comparing to Nothing tests for the default Date value. Only a date that MaHodnotu
        ' accepts and that equals that default is replaced by Now; other dates stay as they are.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.BDateEditPrepocetKdatumu.EditValue) Then
            If CDate(Me.BDateEditPrepocetKdatumu.EditValue) = Nothing Then
                Me.BDateEditPrepocetKdatumu.EditValue = Now
            End If
        End If

        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.BDateEditOdDatumu.EditValue) Then
            If CDate(Me.BDateEditOdDatumu.EditValue) = Nothing Then
                Me.BDateEditOdDatumu.EditValue = Now
            End If
        End If

        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.BDateEditPoDatum.EditValue) Then
            If CDate(Me.BDateEditPoDatum.EditValue) = Nothing Then
                Me.BDateEditPoDatum.EditValue = Now
            End If
        End If

        ' This runs last, after every list and binding above is in place.
        HodnotyNacitajVsetky()

    End Sub

End Class
End Namespace

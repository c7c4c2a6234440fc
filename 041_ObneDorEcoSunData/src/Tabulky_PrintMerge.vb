' Builds in-memory data for printing the delivery run of a set of orders. tTlacakRozvozObjednavok
' is non-persistent: the caller sets Objednavky, and its read-only properties rebuild their
' groupings from those orders on every read. OdberateliaPreTlac yields one block per customer and
' delivery address, with per-catalog-item totals held in tTlacakRozvozObjednavokSumar objects.
' ZoznamKarietPreSumar gives the same totals across all orders, and Doprava joins the transport
' names. The summary objects are created in the same unit of work with Guid.Empty as Oid.
' Objednavky must be set before any grouping property is read.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.QueryCo

<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.IneCiselniky)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pomocná tabuľka pre tlač Rozvozu objednávok", "Pomocná tabuľka pre tlač Rozvozu objednávok")>
<NonPersistent>
Public Class tTlacakRozvozObjednavok
    Inherits XPObjectObneDor

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Source orders for the printout; every computed property except ObalyPreTlac walks this
    ''' collection.
    ''' </summary>
    Private _objednavky As XPCollection(Of tDokladOPF)
    Public Property Objednavky As XPCollection(Of tDokladOPF)
        Get
            Return _objednavky
        End Get
        Set(value As XPCollection(Of tDokladOPF))
            SetPropertyValue("Objednavky", _objednavky, value)
        End Set
    End Property

    ''' <summary>
    ''' Builds a fresh list on each read, so edits to the returned blocks are not kept between
    ''' reads.
    ''' </summary>
    Public ReadOnly Property OdberateliaPreTlac As IList(Of tTlacakRozvozObejdnavokOrganizacia)
        Get
            Dim list As IList(Of tTlacakRozvozObejdnavokOrganizacia) = New List(Of tTlacakRozvozObejdnavokOrganizacia)
            Dim novaZostava As tTlacakRozvozObejdnavokOrganizacia

            Dim skupina = Objednavky.GroupBy(Function(x) x.Organizacia)
            ' The key is a value tuple, so orders of one organization with two different delivery
            ' addresses land in two separate blocks.
            Dim skupinaSZakazkouDPL = Objednavky.GroupBy(Function(x) (x.Organizacia, x.AdresaDorucenia))


            For Each grupa In skupinaSZakazkouDPL
                novaZostava = New tTlacakRozvozObejdnavokOrganizacia(Me.Uow)
                ' Report-only object: the empty Oid marks it as never meant to be saved.
                novaZostava.Oid = Guid.Empty

                novaZostava.Polozky = New List(Of tTlacakRozvozObjednavokSumar)

                Dim objZoznamPoloziek As List(Of tPolOPF) = New List(Of tPolOPF)
                ' Flattens the lines of every order in the block so that lines for the same
                ' catalog item across orders can be summed together.
                For Each objednavka In grupa
                    For Each pol In objednavka.Polozky
                        objZoznamPoloziek.Add(pol)
                        ' Overwritten for each line, so it ends holding the organization of the
                        ' last line's document; a block whose orders have no lines leaves it
                        ' unset.
                        novaZostava.Odberatel = pol.DokladFenrevel.Organizacia
                    Next
                Next
                ' Grouping by the catalog object gives one summary row per item within this
                ' customer and address block.
                Dim skupinaPoloziek = objZoznamPoloziek.GroupBy(Function(x) x.Katalog)
                For Each polKatalog In skupinaPoloziek
                    Dim polozkaSumar As New tTlacakRozvozObjednavokSumar(Uow)
                    polozkaSumar.Oid = Guid.Empty
                    polozkaSumar.Tovar = polKatalog.Key
                    For Each katalogPoz In polKatalog
                        ' Quantities add up: an item issued 3 on one order and 2 on another totals
                        ' 5.
                        polozkaSumar.CelkoveMnozstvoTovaru += katalogPoz.Vydaj
                        ' Note and address are not combined; the last line of the group wins, and
                        ' the null-conditional chain yields Nothing when the document or address
                        ' is missing.
                        polozkaSumar.PoznamkaNaPolozke = katalogPoz.PoznamkaText
                        polozkaSumar.Prevadzka = katalogPoz.DokladFenrevel?.AdresaDorucenia?.CelaAdresa
                    Next
                    novaZostava.Polozky.Add(polozkaSumar)
                Next
                list.Add(novaZostava)

            Next


            Return list
        End Get
    End Property

    ''' <summary>
    ''' Independent of Objednavky: each read runs a new query for catalog items whose Charakter is
    ''' 10 and whose Priznak1 flag is set.
    ''' </summary>
    Public ReadOnly Property ObalyPreTlac As IList(Of tKatalog)
        Get
            Dim result = (From obal In Me.Uow.Query(Of tKatalog)
                          Where obal.Charakter = 10 AndAlso obal.Priznak1
                          Select obal).ToList


            Return result
        End Get
    End Property

    ''' <summary>
    ''' Totals per catalog item over all orders, built in two passes: first one empty row per
    ''' distinct item, then every line's Vydaj added to its row.
    ''' </summary>
    Public ReadOnly Property ZoznamKarietPreSumar As IList(Of tTlacakRozvozObjednavokSumar)
        Get
            Dim list As IList(Of tTlacakRozvozObjednavokSumar) = New List(Of tTlacakRozvozObjednavokSumar)
            Dim objZoznamPoloziek As List(Of tPolOPF) = New List(Of tPolOPF)
            For Each objednavka In Objednavky
                For Each pol In objednavka.Polozky
                    objZoznamPoloziek.Add(pol)

                Next
            Next
            ' Only the catalog of the first line per group is kept, which gives one entry per
            ' distinct item.
            Dim skupinaPoloziek = objZoznamPoloziek.GroupBy(Function(x) x.Katalog).Select(Function(x) x.First).ToList()
            For Each skupina In skupinaPoloziek
                Dim polozkaSumar As New tTlacakRozvozObjednavokSumar(Uow)
                polozkaSumar.Oid = Guid.Empty
                polozkaSumar.Tovar = skupina.Katalog
                list.Add(polozkaSumar)
            Next

            For Each objednavka In Objednavky
                For Each pol In objednavka.Polozky
                    For Each item In list
                        ' Reference comparison of catalog objects; with items A, B and lines A 4,
                        ' B 1, A 2, the rows end as A 6 and B 1.
                        If pol.Katalog Is item.Tovar Then
                            item.CelkoveMnozstvoTovaru += pol.Vydaj
                        End If
                    Next
                Next
            Next


            Return list
        End Get
    End Property


    ''' <summary>
    ''' Joins distinct, non-empty transport names in order of first appearance; orders without
    ''' transport or with a blank name are skipped.
    ''' </summary>
    Public ReadOnly Property Doprava As String
        Get
            Dim result As String = String.Empty
            Dim doprav As New List(Of tDoprava)
            For Each ob In Objednavky
                If ob.Doprava Is Nothing = False AndAlso String.IsNullOrEmpty(ob.Doprava.Nazov) = False Then
                    ' Duplicates are judged on the transport object, so two distinct objects with
                    ' the same name would both be listed.
                    If doprav.Contains(ob.Doprava) = False Then
                        doprav.Add(ob.Doprava)
                        result &= ob.Doprava.Nazov & "; "
                    End If


                End If
            Next

            If String.IsNullOrEmpty(result) = False Then
                ' Drops the trailing "; "; for transports A, A, B the result goes from "A; B; " to
                ' "A; B".
                result = result.Substring(0, result.Length - 2)
            End If

            Return result
        End Get
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            Throw New NotImplementedException
        End Get
    End Property

End Class

''' <summary>
''' One per-item summary row: the item, its summed quantity, and the note and delivery address of
''' the last line added.
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.IneCiselniky)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pomocná tabuľka pre tlač Nepohyblivých zásob", "Pomocná tabuľka pre tlač Nepohyblivých zásob")>
<NonPersistent>
Public Class tTlacakRozvozObjednavokSumar
    Inherits XPObjectObneDor

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Private _tovar As tKatalog
    Public Property Tovar As tKatalog
        Get
            Return _tovar
        End Get
        Set(value As tKatalog)
            SetPropertyValue("Tovar", _tovar, value)
        End Set
    End Property

    Private _celkoveMnozstvoTovaru As Decimal
    Public Property CelkoveMnozstvoTovaru As Decimal
        Get
            Return _celkoveMnozstvoTovaru
        End Get
        Set(value As Decimal)
            SetPropertyValue("CelkoveMnozstvoTovaru", _celkoveMnozstvoTovaru, value)
        End Set
    End Property

    Private _poznamkaNaPolozke As String
    Public Property PoznamkaNaPolozke As String
        Get
            Return _poznamkaNaPolozke
        End Get
        Set(value As String)
            SetPropertyValue("PoznamkaNaPolozke", _poznamkaNaPolozke, value)
        End Set
    End Property

    Dim _prevadzka As String
    Public Property Prevadzka() As String
        Get
            Return _prevadzka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Prevadzka", _prevadzka, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Requires Tovar to be set, as every summary created above has.
            Return Tovar.Nazov
        End Get
    End Property

End Class

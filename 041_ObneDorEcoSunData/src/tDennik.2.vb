' Persistent journal entry that belongs to a tDennikDoklad document and reads that document's type
' and number through persistent aliases. Saving fills in a default agenda, module and generating
' user and marks the parent document as modified. Deleting an entry can also remove the balance
' record that was created from it. The shared routines either post a whole batch of documents or
' merge documents that share type, number and period into one target document, moving entries
' across and committing once at the end.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Data.Utils
Imports DevExpress.Xpo.Metadata

<
    Aplikacia(eAplikaciaTyp.UctovanieDennik), NazovTabulky("Položka denníka", "Položky denníka"),
    TypTabulky(TypTabulkyAttribute.Ciselnik.Aktivity)>
Partial Public Class tDennik

    Inherits tDennikBase
    Public NekontrolovatCiBolGenerovany As Boolean = False

    ''' <summary>
    ''' Registers a tDennikValidator through ValidatorGlobal and initialises this entry's validation
    ''' with the value that call returns.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDennikValidator))
    End Sub
    Public FuncAktualizujUI As Action = Nothing

    Private _DennikDoklad As tDennikDoklad
    ''' <summary>
    ''' This is the many-to-one side of the "dennik-doklad" association. The merge routine below
    ''' moves entries between documents by reassigning this property.
    ''' </summary>
    <Association("dennik-doklad")>
    Public Property DennikDoklad As tDennikDoklad
        Get
            Return _DennikDoklad
        End Get
        Set(ByVal value As tDennikDoklad)
            SetPropertyValue(NameOf(DennikDoklad), _DennikDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Evaluated from DennikDoklad.DruhDokladu. Because it is a persistent alias, it can also be
    ''' used in criteria and views.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy)>
    <PersistentAlias("DennikDoklad.DruhDokladu")>
    Public ReadOnly Property DruhDokladu As tDruhUctDokladu
        Get
            Return EvaluateAlias(NameOf(DruhDokladu))
        End Get
    End Property

    <ShowInGrid(InGrid.Nikdy), Description("Číslo účtovného dokladu")>
    <PersistentAlias("DennikDoklad.CisloDokladu")>
    Public ReadOnly Property CisloDokladu() As Long
        Get
            Return EvaluateAlias(NameOf(CisloDokladu))
        End Get
    End Property


    ''' <summary>
    ''' These overrides expose the alias values through the base class, so code that works with
    ''' tDennikBase can read the document number and type without knowing the concrete class.
    ''' </summary>
    Public Overrides ReadOnly Property ICisloDokladu() As Long
        Get
            Return CisloDokladu
        End Get
    End Property

    Public Overrides ReadOnly Property IDruhDokladu As tDruhUctDokladu
        Get
            Return DruhDokladu
        End Get
    End Property


#Region "Properties pre aplikacny kod"

    ''' <summary>
    ''' Not stored. Setting it to True forces ObdobieMesiac to 0, while setting it to False leaves
    ''' ObdobieMesiac unchanged.
    ''' </summary>
    <NonPersistent()>
    Public Property NulteObdobie As Boolean
        Get
            Return _nulteObdobie
        End Get
        Set(value As Boolean)
            _nulteObdobie = value
            If _nulteObdobie Then ObdobieMesiac = 0
        End Set
    End Property

    <Size(8), Indexed>
    Public Property Zaznam() As String
        Get
            Return _zaznam
        End Get

        Set(ByVal value As String)
            SetPropertyValue(NameOf(Zaznam), _zaznam, value)
        End Set
    End Property


    <Size(8), Indexed>
    Public Property Zaz_dph() As String
        Get
            Return _zaz_dph
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Zaz_dph), _zaz_dph, value)
        End Set
    End Property

    <ClearReference>
    <Aggregated()>
    Public Property DPH() As tDph
        Get
            Return _DPH
        End Get
        Set(ByVal value As tDph)
            SetPropertyValue(NameOf(DPH), _DPH, value)
        End Set
    End Property

    Public Property Agenda As eDennikAgenda
        Get
            Return _Agenda
        End Get
        Set(ByVal value As eDennikAgenda)
            SetPropertyValue(NameOf(Agenda), _Agenda, value)
        End Set
    End Property

    Public Property Modul As eDennikModul
        Get
            Return _Modul
        End Get
        Set(ByVal value As eDennikModul)
            SetPropertyValue(NameOf(Modul), _Modul, value)
        End Set
    End Property

    Public Property Davka As Long
        Get
            Return _Davka
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(NameOf(Davka), _Davka, value)
        End Set
    End Property

    Public Property Generovane As Date
        Get
            Return _Generovane
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(Generovane), _Generovane, value)
        End Set
    End Property
    Public Property Generoval As tUzivatel
        Get
            Return _Generoval
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(NameOf(Generoval), _Generoval, value)
        End Set
    End Property

    ''' <summary>
    ''' Builds a new collection on every read, querying tKontacia objects whose Dennik is this
    ''' entry, so callers should keep the returned instance instead of reading the property again.
    ''' </summary>
    Public ReadOnly Property Kontacie As XPCollectionSun
        Get
            Return New XPCollectionSun(Session, GetType(tKontacia), CriteriaOperator.Parse("Dennik=?", Me))
        End Get
    End Property


#End Region

    ''' <summary>
    ''' Copies the date of the parent document's first entry onto this entry. When there is no
    ''' document, nothing changes.
    ''' </summary>
    Public Sub NacitajZPrvejPolozky()
        If DennikDoklad IsNot Nothing Then Datum = DennikDoklad.PrvaPolozka.Datum
    End Sub


#Region "Save/Delete"
    Protected Overrides Sub OnSaving()
        ' With application logic switched off, the entry is saved as it is, with no defaults and
        ' no parent handling.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        MyBase.OnSaving()
        ' A document with no entries left is deleted. When DennikDoklad is Nothing, the comparison
        ' yields Nothing, which If treats as False, so nothing is deleted.
        If Me.DennikDoklad?.Polozky.Count = 0 Then DennikDoklad.Delete()
        DennikDoklad?.SetModified()

        ' An undefined agenda falls back to UctovnaDavka and an undefined module to ZlozeneZapisy.
        ' A missing Generoval is taken from the current user of this unit of work.
        If Agenda = eDennikAgenda.Nedefinované Then Agenda = eDennikAgenda.UctovnaDavka
        If Modul = eDennikModul.Nedefinované Then Modul = eDennikModul.ZlozeneZapisy
        If Generoval Is Nothing Then Generoval = Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
    End Sub

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        ' And does not short-circuit, so both sides are evaluated. The balance is deleted only
        ' when its OidZdroj equals this entry's Oid.
        If Saldo IsNot Nothing And Uhrada Is Nothing Then
            ' Uhrada je prvejsie dennik zapis pre partnera s rovnakym oid ako Saldo a znamena, 
            ' ze toto je nulte uhradove saldo a nemozem sialdo vymazat!
            If Saldo.OidZdroj = Oid Then Saldo.Delete()
        End If

    End Sub
#End Region

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Joins document type, document number, the date as day.month.year without leading
            ' zeros, the account and the note. A missing document or account renders as empty
            ' text.
            Dim format As String = "{0} {1} z {2} {3} {4}"
            Return String.Format(format, DennikDoklad?.DruhDokladu?.Druh, DennikDoklad?.CisloDokladu.ToString, Datum.ToString("d.M.yyyy"), Ucet?.Ucet, Poznamka)
        End Get
    End Property
    ''' <summary>
    ''' Posts every tDennikDoklad matching the criteria in one batch update. The template object
    ''' supplies the posted flag, the posting user and the current time, so no document has to be
    ''' loaded.
    ''' </summary>
    Public Shared Sub ZauctujDavku(uow As UnitOfWorkEcoSun, criteria As CriteriaOperator)
        With uow
            Dim AktualnyUzivatel As tUzivatel = .AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(uow)
            .BatchUpdate(Of tDennikDoklad)(Function() New tDennikDoklad(uow) With {.Zauctovane = True, .Zauctoval = AktualnyUzivatel, .DatumZauctovania = Now}, criteria, False)
        End With
    End Sub

    ''' <summary>
    ''' Marks the document of each entry as posted by the current user. A document shared by several
    ''' entries is stamped once per entry, and Now is read each time. Nothing is committed here, so
    ''' the caller must commit the session.
    ''' </summary>
    Public Shared Sub ZauctujDavku(Kolekcia As XPBaseCollection)
        With DirectCast(Kolekcia.Session, UnitOfWorkEcoSun)
            Dim AktualnyUzivatel As tUzivatel = .AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(DirectCast(Kolekcia.Session, UnitOfWorkEcoSun))

            For Each Dennik As tDennik In Kolekcia
                Dennik.DennikDoklad.Zauctovane = True
                Dennik.DennikDoklad.Zauctoval = AktualnyUzivatel
                Dennik.DennikDoklad.DatumZauctovania = Now
            Next
        End With
    End Sub

    ''' <summary>
    ''' Merges documents of a batch that share type, number and period into one target and returns
    ''' "Druh Cislo" for each target that was posted and has now been unposted. Example: three
    ''' unposted documents with the same type, number and period give a view row with Pocet 3. The
    ''' first becomes the target, the other two hand over their entries and are deleted, and the
    ''' result stays empty.
    ''' </summary>
    Public Shared Function ZlucitDokladyPodlaDruhuCisla(CriteriaDavkyNaZlucenie As CriteriaOperator, luow As UnitOfWorkSun) As String
        Dim KolDokladov As XPCollection(Of tDennikDoklad) = Nothing
        Dim CriteriaZaucFaktRast As CriteriaOperator
        Dim CriteriaNezaucFaktRast As CriteriaOperator
        Dim ZAUCT As tDennikDoklad
        Dim NEZAUCT As tDennikDoklad
        Dim rv As String = String.Empty

        Dim s_DruhDokladu As String = NameOf(tDennikDoklad.DruhDokladu)
        Dim s_CisloDokladu As String = NameOf(tDennikDoklad.CisloDokladu)
        Dim s_Rok As String = "Obdobie"
        Dim s_pocet_FAK As String = "Pocet"

        ' Groups the matching documents by type, number and period, and Pocet counts the documents
        ' in each group. The column named Obdobie holds ObdobieMesiac.
        Dim VWDennikDoklad As New XPView(luow, GetType(tDennikDoklad))
        VWDennikDoklad.Properties.AddRange(
        New ViewProperty() {
        New ViewProperty(s_DruhDokladu, SortDirection.None, String.Format("[{0}]", NameOf(tDennikDoklad.DruhDokladu)), True, True),
        New ViewProperty(s_CisloDokladu, SortDirection.None, String.Format("[{0}]", NameOf(tDennikDoklad.CisloDokladu)), True, True),
        New ViewProperty(s_Rok, SortDirection.None, String.Format("[{0}]", NameOf(tDennikDoklad.ObdobieMesiac)), True, True),
        New ViewProperty(s_pocet_FAK, SortDirection.None, String.Format("Count()", NameOf(tDennikDoklad.Zauctovane)), False, True)
        })
        VWDennikDoklad.Criteria = CriteriaDavkyNaZlucenie

        For Each item In VWDennikDoklad
            ' Rows without a document type are never merged.
            If item(s_DruhDokladu) Is Nothing Then Continue For

            Dim KolZMNaZmazanie As XPCollection(Of tDennikDoklad) = Nothing

            CriteriaZaucFaktRast = CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ? and {2} = ?", NameOf(tDennikDoklad.DruhDokladu), NameOf(tDennikDoklad.CisloDokladu), NameOf(tDennikDoklad.ObdobieMesiac)), item(s_DruhDokladu), item(s_CisloDokladu), item(s_Rok))
            CriteriaNezaucFaktRast = CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDennikDoklad.Zauctovane)), True)

            ' The posted document of the group is looked up without the batch criteria, so a
            ' posted document outside the batch can become the target.
            ZAUCT = luow.FindObject(Of tDennikDoklad)(CriteriaOperator.And(CriteriaNezaucFaktRast, CriteriaZaucFaktRast))

            ' Example: a group with Pocet 1 and no posted twin is skipped. The same group with a
            ' posted twin outside the batch is merged into that twin.
            If ZAUCT Is Nothing AndAlso item(s_pocet_FAK) <= 1 Then Continue For

            KolDokladov = New XPCollection(Of tDennikDoklad)(luow, CriteriaOperator.And(CriteriaZaucFaktRast, CriteriaDavkyNaZlucenie))

            ' When there is no posted document, the first document of the group within the batch
            ' becomes the target.
            If ZAUCT Is Nothing And KolDokladov.Count > 0 Then
                ZAUCT = KolDokladov(0)
            End If

            NEZAUCT = Nothing

            For ii As Integer = 0 To KolDokladov.Count - 1
                NEZAUCT = KolDokladov(ii)
                If (ZAUCT Is NEZAUCT) Then Continue For
                ' The loop runs over a collection built from NEZAUCT.Polozky because reassigning
                ' DennikDoklad below moves each entry out of the source document while the loop
                ' runs.
                Using KopiaPoloziek As New XPCollectionSun(NEZAUCT.Polozky)
                    For Each ZdrojovaPoloz As tDennik In KopiaPoloziek
                        ' An empty GroupOid is filled with the source document's Oid before the
                        ' move, so each entry keeps a link to the document it came from.
                        If ZdrojovaPoloz.GroupOid = Nothing OrElse ZdrojovaPoloz.GroupOid = Guid.Empty Then ZdrojovaPoloz.GroupOid = ZdrojovaPoloz.DennikDoklad.Oid
                        ZdrojovaPoloz.DennikDoklad = ZAUCT
                        ZAUCT.Polozky.Add(ZdrojovaPoloz)
                    Next
                End Using
                ' Flags the target so the final processing below runs, and queues the emptied
                ' source document for deletion.
                ZAUCT.BolZluceny = True
                If KolZMNaZmazanie Is Nothing Then KolZMNaZmazanie = New XPCollection(Of tDennikDoklad)(luow, False)
                KolZMNaZmazanie.Add(NEZAUCT)
                ZAUCT.AktualizujZdrojoveDoklady(NEZAUCT)
            Next

            If ZAUCT IsNot Nothing AndAlso ZAUCT.BolZluceny Then
                ' A merged target loses its posted state. Its type and number are appended to the
                ' result, with a comma before every item but the first.
                If ZAUCT.Zauctovane Then
                    ZAUCT.Zauctovane = False
                    rv &= String.Format("{2}{0} {1}", ZAUCT.DruhDokladu.Druh, ZAUCT.CisloDokladu, If(rv.IsEmpty, String.Empty, ", "))
                End If
                ' Prepocet, AktualizujZdrojoveDoklady and PrecislujPolozky run on the target only
                ' after all of its entries have moved.
                ZAUCT.Prepocet()
                ZAUCT.AktualizujZdrojoveDoklady(NEZAUCT)
                ZAUCT.PrecislujPolozky()
            End If

            ' Emptied documents are deleted per group, but only the single CommitChanges after the
            ' loop saves the work, so all groups are saved together.
            luow.Delete(KolZMNaZmazanie)
        Next
        luow.CommitChanges()

        Return rv
    End Function


End Class

' Reattaches the items of manual postings kept in the old versioned layout to their headers. It
' finds postings referenced by tDokladFS that still have no items. It then reads the old
' AktualnaVerzia and Verzia columns straight from the storage tables through the schema explorer
' and raw selects, and maps each item to its header through that version Guid. It assigns the
' items, checks that every posting ended up with live items, and commits. Any inconsistency throws
' ExceptionValidaciaCommit before CommitChanges.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Helpers
Imports System.Globalization
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' Jednorazova konverzia starej manualnej kontacie do aktualnej verzie.
''' </summary>
Public NotInheritable Class ManualnaKontaciaKonverzia
   ''' <summary>
   ''' Private constructor, because the class offers only shared members.
   ''' </summary>
   Private Sub New()
   End Sub

   ''' <summary>
   ''' Returns the number of items reassigned. When no referenced posting lacks items, it returns 0
   ''' with no schema access and no commit.
   ''' </summary>
   Public Shared Function PrevedZVerzii(ByVal uow As UnitOfWorkSelneRix) As Integer
      Dim dokladyFs = New XPQuery(Of tDokladFS)(uow)
      Dim zaznamy = dokladyFs.Where(Function(d) d.ManualnaKontaciaFA IsNot Nothing).Select(Function(d) d.ManualnaKontaciaFA).Distinct().ToList()
      ' A posting counts as unconverted when its Polozky collection is empty, so postings that
      ' already have items are left alone and a second run returns 0.
      Dim nekonvertovaneZaznamy = zaznamy.Where(Function(k) k.Polozky.Count = 0).ToList()
      If nekonvertovaneZaznamy.Count = 0 Then Return 0

      ' The old columns are read by raw selects rather than through the persistent classes, so the
      ' connection provider must support schema exploration or the conversion stops here.
      Dim lData = TryCast(CType(uow, Session).DataLayer, BaseDataLayer)
      Dim schemaExplorer = TryCast(lData?.ConnectionProvider, IDataStoreSchemaExplorer)
      If schemaExplorer Is Nothing Then Throw New ExceptionValidaciaCommit("Databázový provider nepodporuje overenie schémy starej manuálnej kontácie.")

      Dim nazovTabulkyKontacie = CType(uow, Session).GetClassInfo(GetType(tManualnaKontacia)).TableName
      Dim nazovTabulkyPoloziek = CType(uow, Session).GetClassInfo(GetType(tManualnaKontaciaPol)).TableName
      ' Table names come from the XPO class metadata and are matched to storage tables
      ' case-insensitively. Both tables must exist, with AktualnaVerzia on the header table and
      ' Verzia on the item table.
      Dim tabulkyStarejKontacie = schemaExplorer.GetStorageTables(nazovTabulkyKontacie, nazovTabulkyPoloziek)
      Dim tabulkaKontacie = tabulkyStarejKontacie.FirstOrDefault(Function(t) String.Equals(t.Name, nazovTabulkyKontacie, StringComparison.OrdinalIgnoreCase))
      Dim tabulkaPoloziek = tabulkyStarejKontacie.FirstOrDefault(Function(t) String.Equals(t.Name, nazovTabulkyPoloziek, StringComparison.OrdinalIgnoreCase))
      If tabulkaKontacie Is Nothing OrElse tabulkaPoloziek Is Nothing OrElse
         Not tabulkaKontacie.Columns.Any(Function(c) String.Equals(c.Name, "AktualnaVerzia", StringComparison.OrdinalIgnoreCase)) OrElse
         Not tabulkaPoloziek.Columns.Any(Function(c) String.Equals(c.Name, "Verzia", StringComparison.OrdinalIgnoreCase)) Then
         Throw New ExceptionValidaciaCommit("Aktívnej manuálnej kontácii chýbajú riadky alebo podklady pôvodného formátu.")
      End If

      ' Maps each unconverted posting's Oid to its AktualnaVerzia value; a posting with no row is
      ' absent from the result and is caught below.
      Dim oidyAktualnychKontacii = NacitajVazby(uow, tabulkaKontacie, "AktualnaVerzia", "Oid", nekonvertovaneZaznamy.Select(Function(k) k.Oid))
      Dim aktualneKontacieDb = New Dictionary(Of Guid, tManualnaKontacia)()
      For Each kontacia In nekonvertovaneZaznamy
         Dim ocakavaneOidyKontacie As Guid
         ' A missing row or a null value, which is read as Guid.Empty, leaves no version to match
         ' items against.
         If Not oidyAktualnychKontacii.TryGetValue(kontacia.Oid, ocakavaneOidyKontacie) OrElse ocakavaneOidyKontacie = Guid.Empty Then
            Throw New ExceptionValidaciaCommit("Nie je možné určiť aktuálne riadky pôvodnej manuálnej kontácie.")
         End If
         ' Keyed by version Guid so items can be resolved through their Verzia; if two postings
         ' share one version, Add throws.
         aktualneKontacieDb.Add(ocakavaneOidyKontacie, kontacia)
      Next

      ' Maps item Oid to Verzia for each item row whose Verzia equals one of the collected
      ' versions; rows of other versions are not read.
      Dim hlavickyKontacie = NacitajVazby(uow, tabulkaPoloziek, "Verzia", "Verzia", aktualneKontacieDb.Keys)
      Dim konvertovanePoloziek As Integer = 0
      For Each hlavicka In hlavickyKontacie
         Dim polozka = uow.GetObjectByKey(Of tManualnaKontaciaPol)(hlavicka.Key)
         ' Items that cannot be loaded or are already deleted are skipped and not counted.
         If polozka Is Nothing OrElse polozka.IsDeleted Then
            Continue For
         End If

         Dim novaKontacia = aktualneKontacieDb(hlavicka.Value)
         ' An item attached to a different header is ambiguous and aborts the run; an item already
         ' on the same header is reassigned and counted again.
         If polozka.Kontacia IsNot Nothing AndAlso polozka.Kontacia IsNot novaKontacia Then
            Throw New ExceptionValidaciaCommit("Riadok pôvodnej manuálnej kontácie má nejednoznačnú hlavičku.")
         End If

         ' The item is registered in ManualnaKontaciaPovoleneZapisy before its Kontacia changes;
         ' keep this order.
         uow.ManualnaKontaciaPovoleneZapisy.Add(polozka)
         polozka.Kontacia = novaKontacia
         konvertovanePoloziek += 1
      Next

      ' Every unconverted posting must now have at least one non-deleted item; otherwise the
      ' method throws and CommitChanges is not reached.
      If nekonvertovaneZaznamy.Any(Function(k) Not k.Polozky.Any(Function(p) Not p.IsDeleted)) Then
         Throw New ExceptionValidaciaCommit("Pôvodná manuálna kontácia neobsahuje žiadne aktuálne riadky.")
      End If

      uow.CommitChanges()
      Return konvertovanePoloziek
   End Function

   ''' <summary>
   ''' Reads (Oid, pole) pairs from the raw table for rows whose filterPole is among kluce and
   ''' returns them keyed by Oid. Keys that match no row simply do not appear.
   ''' </summary>
   Private Shared Function NacitajVazby(ByVal uow As UnitOfWorkSelneRix, ByVal tabulka As DBTable, ByVal pole As String, ByVal filterPole As String, ByVal kluce As IEnumerable(Of Guid)) As Dictionary(Of Guid, Guid)
      Dim hodnotyPoli As New Dictionary(Of Guid, Guid)()
      ' Duplicate keys are removed so that each key appears in exactly one batch.
      Dim klucoveHodnoty = kluce.Distinct().ToList()
      ' Column names are taken in their stored spelling; First throws if the table lacks Oid, pole
      ' or filterPole.
      Dim nazovPrimehoKluca = tabulka.Columns.First(Function(c) String.Equals(c.Name, "Oid", StringComparison.OrdinalIgnoreCase)).Name
      Dim nazovPoleHodnot = tabulka.Columns.First(Function(c) String.Equals(c.Name, pole, StringComparison.OrdinalIgnoreCase)).Name
      Dim nazovFiltraPoliaHodnot = tabulka.Columns.First(Function(c) String.Equals(c.Name, filterPole, StringComparison.OrdinalIgnoreCase)).Name
      ' Keys are sent in IN lists of at most 500. For example, 1200 keys give three selects at
      ' offsets 0, 500 and 1000, with 500, 500 and 200 keys.
      For Offset As Integer = 0 To klucoveHodnoty.Count - 1 Step 500
         Dim [select] As New SelectStatement(tabulka, "m")
         [select].Operands.Add(New QueryOperand(nazovPrimehoKluca, "m", DBColumnType.Guid))
         [select].Operands.Add(New QueryOperand(nazovPoleHodnot, "m", DBColumnType.Guid))
         [select].Condition = New InOperator(New QueryOperand(nazovFiltraPoliaHodnot, "m", DBColumnType.Guid), klucoveHodnoty.Skip(Offset).Take(500).Select(Function(id) CType(New OperandValue(id), CriteriaOperator)).ToArray())
         Dim result As SelectedData = uow.DataLayer.SelectData([select])
         For Each row In result.ResultSet(0).Rows
            ' Values(0) is the primary key and Values(1) is the value column, matching the order
            ' in which the operands were added above.
            hodnotyPoli.Add(DajGuid(row.Values(0)), DajGuid(row.Values(1)))
         Next
      Next

      Return hodnotyPoli
   End Function

   ''' <summary>
   ''' Turns a provider value into a Guid. Null or DBNull gives Guid.Empty, a Guid passes through,
   ''' and a byte array goes to the Guid constructor. Anything else is parsed from its invariant
   ''' string form, which throws if it is not Guid text.
   ''' </summary>
   Private Shared Function DajGuid(ByVal hodnota As Object) As Guid
      If hodnota Is Nothing OrElse IsDBNull(hodnota) Then
         Return Guid.Empty
      ElseIf TypeOf hodnota Is Guid Then
         Return CType(hodnota, Guid)
      ElseIf TypeOf hodnota Is Byte() Then
         Return New Guid(CType(hodnota, Byte()))
      Else
         Return Guid.Parse(Convert.ToString(hodnota, CultureInfo.InvariantCulture))
      End If
   End Function
End Class
End Namespace

' Declares the settings, mapping and result types of an import step, together with helpers that
' plan target records as Zaznam objects. Pridaj turns a type and a source key into a planned
' record whose Oid is derived from the migration id, so the same id and key always yield the same
' Oid. Record fields hold plain values, DBNull or Odkaz references built by Ref, Hladaj and
' Definicia. The S, N, I, D and B readers turn source row values into typed values with defaults
' for DBNull, and Obdobie checks period texts against the configured year. VynechajZavisleZaznamy
' spreads skipping through references, while the hash and signature helpers produce stable text
' forms of files, bytes and values.
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
    Partial Public Class ImportStepMzdy

        ''' <summary>
        ''' The fields are ReadOnly, so each dictionary instance is fixed, but its entries can be
        ''' filled after construction. Every string-keyed map compares keys with OrdinalIgnoreCase,
        ''' so source codes differing only in letter case hit the same entry; SuctovyPracovnyPomer
        ''' uses plain integer keys.
        ''' </summary>
        Public Class Nastavenia

            Public Sub New()
                MyBase.New
            End Sub

            Public Property CestaRoka As String
            Public Property CestaCommon As String
            Public Property Rok As Integer
            Public Property ImportovatHistoriu As Boolean = False
            Public Property MigraciaId As Guid
            Public Property OrganizaciaOid As Guid
            Public Property SocialnaPoistovnaOid As Guid
            Public ReadOnly DruhyZamestnania As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly TypyRLFO As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly ZdravotnePoistovne As New Dictionary(Of String, Guid)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly Vzdelanie As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly Dochodky As New Dictionary(Of String, enumZdravotnyStav)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly ZakladnePolozky As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly Historia As New Dictionary(Of String, List(Of HodnotaHistorie))(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly Odchylky As New Dictionary(Of String, MapovanieOdchylky)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly Nepritomnosti As New Dictionary(Of String, enumDruhNepritomnosti)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly EvidencneStavy As New Dictionary(Of String, enumDruhNepritomnosti)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly DruhyZrazok As New Dictionary(Of String, MapovanieZrazky)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly SuctovyPracovnyPomer As New Dictionary(Of Integer, Integer)
            Public ReadOnly ZdrojHistorieObdobia As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            ''' <summary>
            ''' Each entry maps a name to a function that turns one source DataRow into any number
            ''' of supplementary records.
            ''' </summary>
            Public ReadOnly DoplnkoveMapovanie As New Dictionary(Of String, Func(Of DataRow, IEnumerable(Of DoplnkovyZaznam)))(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly VynechaneTabulky As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        End Class

        ''' <summary>
        ''' Supplementary target record: Polia holds literal field values and Odkazy holds
        ''' references to other objects, both keyed by case-sensitive field name.
        ''' </summary>
        Public Class DoplnkovyZaznam

            Public Sub New()
                MyBase.New
            End Sub

            Public Property CielovyTyp As Type
            Public Property StabilnyKluc As String
            Public Property PoleZamestnanca As String
            Public Property PolePracovnehoPomeru As String
            Public ReadOnly Polia As New Dictionary(Of String, Object)(StringComparer.Ordinal)
            Public ReadOnly Odkazy As New Dictionary(Of String, CielovyOdkaz)(StringComparer.Ordinal)

        End Class

        ''' <summary>
        ''' A target can be given by Oid, by Kriteria or by both; the class itself does not require
        ''' either.
        ''' </summary>
        Public Class CielovyOdkaz

            Public Sub New()
                MyBase.New
            End Sub

            Public Property CielovyTyp As Type
            Public Property Oid As Guid
            Public Property Kriteria As CriteriaOperator

        End Class

        ''' <summary>
        ''' Defaults read the source field SUMA into the item field Ciastka with a multiplier of 1,
        ''' so only KodPolozky must usually be set.
        ''' </summary>
        Public Class HodnotaHistorie
            Public Property ZdrojovePole As String = "SUMA"
            Public Property KodPolozky As String
            Public Property PolePolozky As String = "Ciastka"
            Public Property SuctovePole As String
            Public Property Nasobok As Decimal = 1
        End Class

        Public Class MapovanieOdchylky
            Public Property KodPolozky As String
            Public Property PoleHodnota1 As String = "SUMA"
            Public Property PoleHodnota2 As String = "PRACHOD"
        End Class

        Public Class MapovanieZrazky
            Public Property Typ As enumTypZrazky
            Public Property Druh As Integer
        End Class

        ''' <summary>
        ''' MoznoImportovat depends only on Chyby, so warnings and missing mappings never block an
        ''' import by themselves.
        ''' </summary>
        Public Class Vysledok
            Public ReadOnly PoctyZdrojov As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly PoctyCielov As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            Public ReadOnly Chyby As New List(Of String)
            Public ReadOnly Varovania As New List(Of String)
            Public ReadOnly ChybajuceMapovania As New SortedSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Private Sucet As String

            ''' <summary>
            ''' The setter is Friend, so only code in the same assembly can assign the checksum.
            ''' </summary>
            Public Property KontrolnySucet As String
                Get
                    Return Sucet
                End Get
                Friend Set(ByVal value As String)
                    Sucet = value
                End Set
            End Property

            Public Property Ulozene As Boolean
            Public Property UzImportovane As Boolean

            Public ReadOnly Property MoznoImportovat As Boolean
                Get
                    Return Chyby.Count = 0
                End Get
            End Property
        End Class

        ''' <summary>
        ''' A reference takes one of three forms: Plan for a record planned in this run, Oid for an
        ''' existing object, or Kriteria for an object found by a query.
        ''' </summary>
        Private Class Odkaz
            Public Typ As Type
            Public Oid As Guid
            Public Kriteria As CriteriaOperator
            Public Plan As Zaznam
        End Class

        ''' <summary>
        ''' Polia values may be plain values, DBNull or Odkaz instances; Preskocit marks a record
        ''' that must not be written.
        ''' </summary>
        Private Class Zaznam
            Public Typ As Type
            Public Oid As Guid
            Public KriteriaCiselnika As CriteriaOperator
            Public Preskocit As Boolean
            Public ReadOnly Polia As New Dictionary(Of String, Object)(StringComparer.Ordinal)
        End Class

        ''' <summary>
        ''' Repeats passes until one pass marks nothing new, because skipping a record can make the
        ''' records that refer to it fail the check on the next pass. The loop ends because each
        ''' pass either marks at least one more record or leaves zmenene False.
        ''' </summary>
        Private Sub VynechajZavisleZaznamy(ByVal objekty As Dictionary(Of Zaznam, XPObjectObneDor))
            Dim zmenene As Boolean
            Do
                zmenene = False
                For Each polozka As Zaznam In Zaznamy.Values.Where(Function(z) Not z.Preskocit)
                    If polozka.Polia.Values.OfType(Of Odkaz)().Any(Function(o) Not PlatnyZaznam(o.Plan, False, objekty)) Then
                        polozka.Preskocit = True
                        zmenene = True
                    End If
                Next
            Loop While zmenene
        End Sub

        ''' <summary>
        ''' Keys are qualified by the full type name, so equal source keys for different types stay
        ''' distinct. A second call with the same type and key returns the first instance, and its
        ''' kriteriaCiselnika is ignored.
        ''' </summary>
        Private Function Pridaj(ByVal typ As Type, ByVal kluc As String, Optional ByVal kriteriaCiselnika As CriteriaOperator = Nothing) As Zaznam

            Dim plnyKluc As String = typ.FullName & ":" & kluc
            Dim polozka As Zaznam = Nothing
            If Zaznamy.TryGetValue(plnyKluc, polozka) Then
                Return polozka
            End If

            ' The Oid comes from the first 16 bytes of a SHA-256 hash of the migration id and the
            ' qualified key. Repeated runs with the same MigraciaId therefore give each record the
            ' same Oid, while a different MigraciaId gives different Oids.
            Dim bajty = Encoding.UTF8.GetBytes(Konfiguracia.MigraciaId.ToString("N") & ":" & plnyKluc)
            Using sha As SHA256 = SHA256.Create
                Dim hash As Byte() = sha.ComputeHash(bajty)
                Dim oidBajty(15) As Byte
                Array.Copy(hash, oidBajty, 16)
                polozka = New Zaznam With {
                    .Typ = typ,
                    .Oid = New Guid(oidBajty),
                    .KriteriaCiselnika = kriteriaCiselnika
                }
            End Using
            Zaznamy.Add(plnyKluc, polozka)
            Return polozka
        End Function

        ''' <summary>
        ''' A missing plan becomes DBNull so the field is written empty; otherwise the Oid is left
        ''' unset and is taken from the plan's record.
        ''' </summary>
        Private Shared Function Ref(ByVal plan As Zaznam) As Object
            If plan Is Nothing Then Return DBNull.Value
            Return New Odkaz With {.Typ = plan.Typ, .Plan = plan}
        End Function

        ''' <summary>
        ''' Guid.Empty is treated as no reference and becomes DBNull.
        ''' </summary>
        Private Shared Function Ref(ByVal typ As Type, ByVal oid As Guid) As Object
            If oid = Guid.Empty Then Return DBNull.Value
            Return New Odkaz With {.Typ = typ, .Oid = oid}
        End Function

        Private Shared Function Hladaj(ByVal typ As Type, ByVal kriteria As CriteriaOperator) As Odkaz
            Return New Odkaz With {
                .Typ = typ,
                .Kriteria = kriteria
            }
        End Function

        ''' <summary>
        ''' The criteria pick the definition with this Kod whose PlatnostOd is the latest one not
        ''' after datum. For example, with versions valid from January and from July, a date in
        ''' March selects the January version. A blank code gives DBNull.
        ''' </summary>
        Private Function Definicia(ByVal kod As String, ByVal datum As Date) As Object
            If String.IsNullOrWhiteSpace(kod) Then Return DBNull.Value
            Return Hladaj(GetType(tDefiniciaMzdovaPolozka), CriteriaOperator.Parse("Kod=? And PlatnostOd<=? And PlatnostOd=[<tDefiniciaMzdovaPolozka>][Kod=? And PlatnostOd<=?].Max(PlatnostOd)", kod, datum, kod, datum))
        End Function

        ''' <summary>
        ''' Convert.ToString turns DBNull into an empty string, so a missing value reads as empty
        ''' text.
        ''' </summary>
        Private Shared Function S(ByVal riadok As DataRow, ByVal pole As String) As String
            Return Convert.ToString(Hodnota(riadok, pole, Nothing), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' N, I, D and B request the target type from Hodnota and map DBNull to 0, 0, Date.MinValue
        ''' and False.
        ''' </summary>
        Private Shared Function N(ByVal riadok As DataRow, ByVal pole As String) As Decimal
            Dim hodnotaPola As Object = Hodnota(riadok, pole, GetType(Decimal))
            Return If(Convert.IsDBNull(hodnotaPola), 0D, CDec(hodnotaPola))
        End Function

        Private Shared Function I(ByVal riadok As DataRow, ByVal pole As String) As Integer
            Dim hodnotaPola As Object = Hodnota(riadok, pole, GetType(Integer))
            Return If(Convert.IsDBNull(hodnotaPola), 0, CInt(hodnotaPola))
        End Function

        Private Shared Function D(ByVal riadok As DataRow, ByVal pole As String) As Date
            Dim hodnotaPola As Object = Hodnota(riadok, pole, GetType(Date))
            Return If(Convert.IsDBNull(hodnotaPola), Date.MinValue, CDate(hodnotaPola))
        End Function

        Private Shared Function B(ByVal riadok As DataRow, ByVal pole As String) As Boolean
            Dim hodnotaPola As Object = Hodnota(riadok, pole, GetType(Boolean))
            Return Not Convert.IsDBNull(hodnotaPola) AndAlso CBool(hodnotaPola)
        End Function

        ''' <summary>
        ''' The text must be four year digits followed by two month digits, and it yields the first
        ''' day of that month. A bad month such as 13, any extra characters, or a year other than
        ''' Rok throws InvalidDataException.
        ''' </summary>
        Private Function Obdobie(ByVal text As String) As Date
            Dim datum As Date
            If Not Date.TryParseExact(text, "yyyyMM", CultureInfo.InvariantCulture, DateTimeStyles.None, datum) OrElse datum.Year <> Konfiguracia.Rok Then
                Throw New InvalidDataException("Zdrojové obdobie nepatrí do importovaného kalendárneho roka alebo nemá formát RRRRMM.")
            End If
            Return datum
        End Function

        ''' <summary>
        ''' FileShare.Read lets other readers open the file while it is hashed, but not writers. The
        ''' result is 64 uppercase hex characters, because the hyphens that BitConverter inserts are
        ''' removed.
        ''' </summary>
        Private Shared Function HashSuboru(ByVal cesta As String) As String
            Using stream As FileStream = New FileStream(cesta, FileMode.Open, FileAccess.Read, FileShare.Read)
                Using sha As SHA256 = SHA256.Create
                    Return BitConverter.ToString(sha.ComputeHash(stream)).Replace("-", String.Empty)
                End Using
            End Using
        End Function

        Private Shared Function HashBajtov(ByVal bajty As Byte()) As String
            Using sha As SHA256 = SHA256.Create
                Return BitConverter.ToString(sha.ComputeHash(bajty)).Replace("-", String.Empty)
            End Using
        End Function

        ''' <summary>
        ''' Builds a culture-independent text form of one field value. Dates use the round-trip
        ''' format O and floating values use R, so equal values always give equal text. Other values
        ''' are prefixed with their type name, so an Int32 5 and a Decimal 5 give different strings.
        ''' A planned reference is represented only by its plan's Oid.
        ''' </summary>
        Private Shared Function PodpisHodnoty(ByVal hodnotaPodpisu As Object) As String
            If hodnotaPodpisu Is Nothing OrElse Convert.IsDBNull(hodnotaPodpisu) Then Return "NULL"
            Dim odkazHodnoty As Odkaz = TryCast(hodnotaPodpisu, Odkaz)
            If odkazHodnoty IsNot Nothing Then
                Return "REF:" & If(odkazHodnoty.Plan IsNot Nothing, odkazHodnoty.Plan.Oid.ToString("N"), odkazHodnoty.Typ.FullName & odkazHodnoty.Oid.ToString("N") & Convert.ToString(odkazHodnoty.Kriteria, CultureInfo.InvariantCulture))
            End If
            If TypeOf hodnotaPodpisu Is Date Then Return "DATE:" & CDate(hodnotaPodpisu).ToString("O", CultureInfo.InvariantCulture)
            If TypeOf hodnotaPodpisu Is Double Then Return "DOUBLE:" & CDbl(hodnotaPodpisu).ToString("R", CultureInfo.InvariantCulture)
            If TypeOf hodnotaPodpisu Is Single Then Return "SINGLE:" & CSng(hodnotaPodpisu).ToString("R", CultureInfo.InvariantCulture)
            Return hodnotaPodpisu.GetType().FullName & ":" & Convert.ToString(hodnotaPodpisu, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' SortedSet.Add returns False for a key already present, so each group and key pair
        ''' produces only one warning.
        ''' </summary>
        Private Sub ChybaMapovania(ByVal skupina As String, ByVal kluc As String)
            If Vrat.ChybajuceMapovania.Add(skupina & ": " & kluc) Then Vrat.Varovania.Add("Chýba mapovanie " & skupina & ": " & kluc & ".")
        End Sub

    End Class

End Namespace

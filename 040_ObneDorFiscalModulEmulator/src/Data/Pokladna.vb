' Emulates a cash register. It holds the merchant identity, the data directory, the default
' printer and the mode. Receipt composition is handed to a PokladnicnyDokladBuilder, and running
' counters live in a StavPokladne. The shared factory methods load a stored identity from the
' directory and fall back to built-in sample values when none is found. A StavPokladne must exist
' before any deposit, withdrawal, receipt, closure or total is requested, so call InicializujStav
' or a successful NacitajStav first; UlozStav writes the state back to pokladna.dat. Each document
' becomes a text file under the Printer subfolder, named after the current document sequence
' number, which advances once the file is written.
Option Infer On
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Imports ObneDor.FiscalModul.Emulator.Extensions

Namespace Data
	''' <summary>
	''' Základná trieda pokladne.
	''' </summary>
	Public Class Pokladna
		Implements IPokladnaNastavenie

		''' <summary>
		''' Identity printed at the top of every document and handed to the builder when a receipt
		''' is created.
		''' </summary>
		Private ReadOnly _identifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela
		Private ReadOnly _adresar As String
		Private ReadOnly _defaultTlaciaren As String

		''' <summary>
		''' Neplatný pokladničný doklad.
		''' </summary>
		Private ReadOnly Property _neplatnyDoklad As Boolean Implements IPokladnaNastavenie.NeplatnyDoklad

		''' <summary>
		''' The builder receives this instance in a field initializer, which runs before the
		''' constructor body assigns the fields, so the builder's constructor sees those fields
		''' still at their defaults.
		''' </summary>
		Private ReadOnly _pokladnicnyDokladBuilder As New PokladnicnyDokladBuilder(Me)
		Private ReadOnly _rezim As eEmulatorRezim
		''' <summary>
		''' Stays Nothing until InicializujStav or NacitajStav assigns it; every posting, naming and
		''' total method dereferences it.
		''' </summary>
		Private _stavPokladne As StavPokladne

		''' <summary>
		''' Stores the values only. DphZHora and JeMoznyPredajVratneObaly start as False; every
		''' factory method sets both to True.
		''' </summary>
		Public Sub New(aIdentifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela, aAdresar As String, aDefaultTlaciaren As String, aNeplatnyDoklad As Boolean, aRezim As eEmulatorRezim)
			_identifikacneUdajePodnikatela = aIdentifikacneUdajePodnikatela
			_adresar = aAdresar
			_defaultTlaciaren = aDefaultTlaciaren
			_neplatnyDoklad = aNeplatnyDoklad
			_rezim = aRezim
		End Sub

		''' <summary>
		''' Loads the identity stored in aAdresar. If none is found, it builds sample values in
		''' memory without saving them, so the next call falls back again. The mode is always SK and
		''' the invalid-document flag is always False.
		''' </summary>
		Public Shared Function VytvorDemoPokladnu(Optional aAdresar As String = "C:\Temp\Fiscal\Emulator", Optional aDefaultTlaciaren As String = "Microsoft Print to PDF") As Pokladna
			Dim lIdentifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela = IdentifikacneUdajePodnikatela.Nacitaj(aAdresar)

			If lIdentifikacneUdajePodnikatela Is Nothing Then
				lIdentifikacneUdajePodnikatela = New IdentifikacneUdajePodnikatela()

				lIdentifikacneUdajePodnikatela.ObchodneMeno = "DEMO OBCHOD, a.s."
				lIdentifikacneUdajePodnikatela.Adresa = $"Ukážková 1{vbCrLf}01001 Mesto"
				lIdentifikacneUdajePodnikatela.PrevadzkaNazov = "Predajná 1, 01001 Mesto"
				lIdentifikacneUdajePodnikatela.DIC = "2929301149"
				lIdentifikacneUdajePodnikatela.ICDPH = "SK7920090319"
				lIdentifikacneUdajePodnikatela.ICO = "31321929"
				lIdentifikacneUdajePodnikatela.KodPokladne = "88829293011400833"
				lIdentifikacneUdajePodnikatela.OverovaciKodPodnikatela = "898BF4CA-10B9340D-8F2EAA41-98B611CE-319EDFE1"
			End If

			Dim lIdentifikacneUdajePodnikatelaTemp = lIdentifikacneUdajePodnikatela
			Dim lPokladna = New Pokladna(lIdentifikacneUdajePodnikatelaTemp, aAdresar, aDefaultTlaciaren, False, eEmulatorRezim.SK) With {
					.DphZHora = True,
					.JeMoznyPredajVratneObaly = True
				}

			Return lPokladna
		End Function

		''' <summary>
		''' Same fallback as VytvorDemoPokladnu, except the sample identity is saved with Uloz.
		''' Later calls with the same directory therefore load it instead of recreating it. The mode
		''' comes from the caller.
		''' </summary>
		Public Shared Function VytvorPokladnu(aAdresar As String, aDefaultTlaciaren As String, aRezim As eEmulatorRezim) As Pokladna
			Dim lIdentifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela = IdentifikacneUdajePodnikatela.Nacitaj(aAdresar)

			If lIdentifikacneUdajePodnikatela Is Nothing Then
				lIdentifikacneUdajePodnikatela = New IdentifikacneUdajePodnikatela() With {
					.ObchodneMeno = "Finančná správa i.n.t.",
					.Adresa = "Horná 560/7" & vbCrLf & "98045 Štrkovec",
					.PrevadzkaNazov = "nepovinný názov predajne",
					.DIC = "1234567890",
					.ICDPH = "SK1234567890",
					.ICO = "76543210",
					.KodPokladne = "88812345678900001",
					.OverovaciKodPodnikatela = "c8c331dc-9cc2b52f-addcf929-928e0111-89382652"
				}

				lIdentifikacneUdajePodnikatela.Uloz(aAdresar)
			End If

			Dim lPokladna = New Pokladna(lIdentifikacneUdajePodnikatela, aAdresar, aDefaultTlaciaren, False, aRezim) With {
					.DphZHora = True,
					.JeMoznyPredajVratneObaly = True
				}

			Return lPokladna
		End Function

		''' <summary>
		''' Chooses the register code by precedence. The built-in default is overridden by a
		''' non-empty code from the stored identity, which is in turn overridden by a non-empty code
		''' from the caller's identity; the chosen code is trimmed. The caller's identity object is
		''' modified in place, not copied.
		''' </summary>
		Public Shared Function VytvorPokladnuEcoSun(aAdresar As String, aDefaultTlaciaren As String, aIdentifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela, aNeplatnyDoklad As Boolean, aRezim As eEmulatorRezim) As Pokladna
			Dim lKodPokladne = "88812345678900001"
			Dim lIdentifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela

			lIdentifikacneUdajePodnikatela = IdentifikacneUdajePodnikatela.Nacitaj(aAdresar)

			If Not String.IsNullOrEmpty(lIdentifikacneUdajePodnikatela?.KodPokladne) Then lKodPokladne = lIdentifikacneUdajePodnikatela.KodPokladne.Trim

			If Not String.IsNullOrEmpty(aIdentifikacneUdajePodnikatela?.KodPokladne) Then lKodPokladne = aIdentifikacneUdajePodnikatela.KodPokladne.Trim

			' The fallback identity carries no register code of its own; it receives lKodPokladne
			' below like any passed identity.
			If aIdentifikacneUdajePodnikatela Is Nothing Then aIdentifikacneUdajePodnikatela = New IdentifikacneUdajePodnikatela() With {
				.ObchodneMeno = "Finančná správa i.n.t.",
				.Adresa = "Horná 560/7" & vbCrLf & "98045 Štrkovec",
				.PrevadzkaNazov = "nepovinný názov predajne",
				.DIC = "1234567890",
				.ICDPH = "SK1234567890",
				.ICO = "76543210",
				.OverovaciKodPodnikatela = "c8c331dc-9cc2b52f-addcf929-928e0111-89382652"
			}

			' Keeps the last 15 characters and prefixes "E-". For example, "88812345678900001" (17
			' characters) becomes "E-812345678900001", so the length stays 17 but the code no
			' longer matches. A code shorter than 15 characters is kept whole behind the prefix.
			If aNeplatnyDoklad Then
				aIdentifikacneUdajePodnikatela.KodPokladne = $"E-{Right(lKodPokladne, 15)}" ' Pre negatívny prípad chceme, aby sa to nezhoduj  
			Else
				aIdentifikacneUdajePodnikatela.KodPokladne = lKodPokladne
			End If

			Dim lPokladna = New Pokladna(aIdentifikacneUdajePodnikatela, aAdresar, aDefaultTlaciaren, aNeplatnyDoklad, aRezim) With {
				.DphZHora = True,
				.JeMoznyPredajVratneObaly = True
			}

			Return lPokladna
		End Function

		Public ReadOnly Property IdentifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela
			Get
				Return _identifikacneUdajePodnikatela
			End Get
		End Property

		Public ReadOnly Property DataAdresar As String
			Get
				Return _adresar
			End Get
		End Property

		Public ReadOnly Property PokladnicnyDokladBuilder As PokladnicnyDokladBuilder
			Get
				Return _pokladnicnyDokladBuilder
			End Get
		End Property

		Public Property DphZHora As Boolean Implements IPokladnaNastavenie.DphZHora

		Public Property JeMoznyPredajVratneObaly As Boolean Implements IPokladnaNastavenie.JeMoznyPredajVratneObaly

		Public ReadOnly Property StavPokladne As StavPokladne
			Get
				Return _stavPokladne
			End Get
		End Property

		''' <summary>
		''' Starts from a fresh state and discards whatever was loaded or accumulated.
		''' </summary>
		Public Sub InicializujStav()
			_stavPokladne = New StavPokladne()
		End Sub

		''' <summary>
		''' Deserializes the state from pokladna.dat in the data directory. Any failure, such as a
		''' missing file, is only written to debug output and returns False. The field is assigned
		''' only after deserialization succeeds, so the previous state is kept on failure.
		''' </summary>
		Public Function NacitajStav() As Boolean
			Try
				Using fs As FileStream = File.Open(DajNazovSuboru(), FileMode.Open)
					Dim bf As New BinaryFormatter
					_stavPokladne = DirectCast(bf.Deserialize(fs), StavPokladne)
				End Using
				Return True
			Catch ex As Exception
				Debug.WriteLine(ex.Message)
				Return False
			End Try
		End Function

		''' <summary>
		''' Ensures the directory exists first and returns False if it cannot be created.
		''' FileMode.Create replaces any earlier state file.
		''' </summary>
		Public Function UlozStav() As Boolean
			Try
				If Me._adresar.VytvorAdresar = False Then Return False

				Using fs As FileStream = File.Open(DajNazovSuboru(), FileMode.Create)
					Dim bf As New BinaryFormatter
					bf.Serialize(fs, Me._stavPokladne)
				End Using
				Return True
			Catch ex As Exception
				Debug.WriteLine(ex.Message)
				Return False
			End Try
		End Function

		''' <summary>
		''' Forwards the four rates to the builder, which applies them to receipts it creates
		''' afterwards.
		''' </summary>
		Public Sub NastavDPH(danA As Decimal, danB As Decimal, danC As Decimal, dan0 As Decimal)
			_pokladnicnyDokladBuilder.NastavDPH(danA, danB, danC, dan0)
		End Sub

		''' <summary>
		''' Zero or negative amounts are rejected before anything changes. The deposit is counted
		''' before the file is written, so if writing fails it stays counted while False is
		''' returned. The file name uses the current sequence number with the suffix VK.
		''' </summary>
		Public Function PridajVklad(suma As Decimal, Optional poznamka As String = "", Optional vytlac As Boolean = False) As Boolean
			If suma <= 0 Then Return False

			_stavPokladne.FinancnaStatistika.HotovostVklad.Pridaj(suma, 1)
			Dim lNazovSuboru = DajNazovSuboruPreDoklad(Date.Now, "VK")
			Return VytvorDokument(lNazovSuboru, $"VKLAD: {PokladnicnyDoklad.DajTextSumuAMenu(suma, Me._rezim)}", poznamka, vytlac)
		End Function

		''' <summary>
		''' Mirrors PridajVklad for withdrawals, using the HotovostVyber statistic and the suffix
		''' VY.
		''' </summary>
		Public Function PridajVyber(suma As Decimal, Optional poznamka As String = "", Optional vytlac As Boolean = False) As Boolean
			If suma <= 0 Then Return False

			_stavPokladne.FinancnaStatistika.HotovostVyber.Pridaj(suma, 1)
			Dim lNazovSuboru = DajNazovSuboruPreDoklad(Date.Now, "VY")
			Return VytvorDokument(lNazovSuboru, $"VÝBER: {PokladnicnyDoklad.DajTextSumuAMenu(suma, Me._rezim)}", poznamka, vytlac)
		End Function

		''' <summary>
		''' Adds a payment to the builder only when sumaPlatby is positive. It then validates the
		''' builder's items and returns Nothing if validation fails.
		''' </summary>
		Public Function VytvorPokladnicnyDoklad(datumVytvorenia As DateTime, Optional sumaPlatby As Decimal = 0, Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost, Optional vytlac As Boolean = True) As PokladnicnyDoklad
			If sumaPlatby > 0 Then
				_pokladnicnyDokladBuilder.PridajPlatbu(sumaPlatby, sposobPlatby)
			End If

			If Validacia.Validuj({ValidujData(Of IReadOnlyCollection(Of TovarovaPolozka)).Vytvor(AddressOf Validacia.PolozkyValidacia, _pokladnicnyDokladBuilder.Polozky)}) = False Then
				Return Nothing
			End If

			' The receipt takes the current sequence number, so that number must advance only
			' after the receipt has been created.
			Dim lPokladnicnyDoklad As PokladnicnyDoklad = _pokladnicnyDokladBuilder.VytvorPokladnicnyDoklad(_identifikacneUdajePodnikatela, datumVytvorenia, _stavPokladne.PoradoveCisloDokladu, _rezim)

			' Statistics are updated before saving, so a receipt that fails to save is still
			' counted and still returned.
			_stavPokladne.FinancnaStatistika.Pridaj(lPokladnicnyDoklad)

			Dim lNazovSuboru As String = lPokladnicnyDoklad.Uloz(_adresar)

			' Uloz returning an empty or null name is treated as a failed save. The sequence
			' number is then not advanced and nothing is printed.
			If String.IsNullOrEmpty(lNazovSuboru) = False Then
				_stavPokladne.GenerujNovePoradoveCisloDokladu()
				If vytlac Then Call Printer.VytlacSubor(lNazovSuboru, _defaultTlaciaren)
			End If

			Return lPokladnicnyDoklad
		End Function

		''' <summary>
		''' By default only the current period is summed. With celkom, the accumulated total is
		''' added. For example, a period turnover of 100 and a total of 400 give 500. After a final
		''' closure the period is merged into the total and reset, so the sum covers everything
		''' recorded.
		''' </summary>
		Public Function DajSumuObratu(Optional celkom As Boolean = False) As Decimal
			Dim lSumaObratu = _stavPokladne.FinancnaStatistika.Obrat.Suma
			If celkom Then lSumaObratu += _stavPokladne.CelkovaFinancnaStatistika.Obrat.Suma
			Return lSumaObratu
		End Function

		Public Function DajSumuUhradFaktur(Optional celkom As Boolean = False) As Decimal
			Dim lSumaUhradFaktur = _stavPokladne.FinancnaStatistika.UhradaFaktur.Suma
			If celkom Then lSumaUhradFaktur += _stavPokladne.CelkovaFinancnaStatistika.UhradaFaktur.Suma
			Return lSumaUhradFaktur
		End Function

		Public Function DajSumuVkladov(Optional celkom As Boolean = False) As Decimal
			Dim lSumaVkladov As Decimal = _stavPokladne.FinancnaStatistika.HotovostVklad.Suma
			If celkom Then lSumaVkladov += _stavPokladne.CelkovaFinancnaStatistika.HotovostVklad.Suma
			Return lSumaVkladov
		End Function

		Public Function DajSumuVyberov(Optional celkom As Boolean = False) As Decimal
			Dim lSumaVyberov As Decimal = _stavPokladne.FinancnaStatistika.HotovostVyber.Suma
			If celkom Then lSumaVyberov += _stavPokladne.CelkovaFinancnaStatistika.HotovostVyber.Suma
			Return lSumaVyberov
		End Function

		''' <summary>
		''' Counts follow the same period/total rule. Obrat.Pocet is used as the number of receipts.
		''' </summary>
		Public Function DajPocetPokladnicnychDokladov(Optional celkom As Boolean = False) As UInteger
			Dim lPocet = _stavPokladne.FinancnaStatistika.Obrat.Pocet
			If celkom Then lPocet += _stavPokladne.CelkovaFinancnaStatistika.Obrat.Pocet
			Return lPocet
		End Function

		Public Function DajPocetUhradFaktur(Optional celkom As Boolean = False) As UInteger
			Dim lPocet = _stavPokladne.FinancnaStatistika.UhradaFaktur.Pocet
			If celkom Then lPocet += _stavPokladne.CelkovaFinancnaStatistika.UhradaFaktur.Pocet
			Return lPocet
		End Function

		Public Function DajPocetVkladov(Optional celkom As Boolean = False) As UInteger
			Dim lPocet = _stavPokladne.FinancnaStatistika.HotovostVklad.Pocet
			If celkom Then lPocet += _stavPokladne.CelkovaFinancnaStatistika.HotovostVklad.Pocet
			Return lPocet
		End Function

		Public Function DajPocetVyberov(Optional celkom As Boolean = False) As UInteger
			Dim lPocet = _stavPokladne.FinancnaStatistika.HotovostVyber.Pocet
			If celkom Then lPocet += _stavPokladne.CelkovaFinancnaStatistika.HotovostVyber.Pocet
			Return lPocet
		End Function

		''' <summary>
		''' Builds Printer\year\MM\DD under the data directory. For example, month 3, day 6, cislo 7
		''' and dokladId "PD" give ...\03\06\0007_PD.txt. Numbers above 9999 print all their digits.
		''' </summary>
		Public Function DajNazovSuboruPreDoklad(rok As Integer, mesiac As Integer, den As Integer, cislo As UInteger, dokladId As String) As String
			Return Path.Combine(_adresar, "Printer", rok.ToString, mesiac.ToString("00"), den.ToString("00"), $"{cislo:0000}_{dokladId}.txt") ' 6. 1. 2015
		End Function

		''' <summary>
		''' Takes the current sequence number instead of a parameter, so it must be called before
		''' VytvorDokument or a receipt advances the number.
		''' </summary>
		Public Function DajNazovSuboruPreDoklad(datum As Date, dokladId As String) As String
			Return Path.Combine(_adresar, "Printer", datum.Year.ToString, datum.Month.ToString("00"), datum.Day.ToString("00"), $"{_stavPokladne.PoradoveCisloDokladu:0000}_{dokladId}.txt") ' 6. 1. 2015
		End Function

		Public Function DajNazovSuboruPokladnicnehoDokladu(rok As Integer, mesiac As Integer, den As Integer, cislo As UInteger) As String
			Return DajNazovSuboruPreDoklad(rok, mesiac, den, cislo, "PD") ' 6. 1. 2015
		End Function

		''' <summary>
		''' Closure files sit directly in the year folder. For example, cislo 3 gives DU_0003.txt.
		''' </summary>
		Public Function DajNazovSuboruUzavierky(rok As Integer, cislo As UInteger) As String
			Return Path.Combine(_adresar, "Printer", rok.ToString, $"DU_{cislo:0000}.txt") ' 6. 1. 2015
		End Function

		''' <summary>
		''' Checks only that the receipt file exists under the naming scheme above, not what it
		''' contains.
		''' </summary>
		Public Function ExistujePokladnicnyDoklad(rok As Integer, mesiac As Integer, den As Integer, cislo As UInteger) As Boolean
			Return File.Exists(DajNazovSuboruPokladnicnehoDokladu(rok, mesiac, den, cislo))
		End Function

		''' <summary>
		''' Creates the target directory first and returns False without advancing the sequence
		''' number if that fails. The file holds the identity, the text, an optional note and a
		''' footer with the current sequence number and time.
		''' </summary>
		Public Function VytvorDokument(nazovSuboru As String, text As String, poznamka As String, Optional vytlac As Boolean = False) As Boolean
			Dim lNazovAdresara As String = IO.Path.GetDirectoryName(nazovSuboru)
			If lNazovAdresara.VytvorAdresar = False Then Return False

			Try
				Using writer As StreamWriter = File.CreateText(nazovSuboru)
					writer.WriteLine(_identifikacneUdajePodnikatela.ToPrintString(_rezim))
					writer.WriteLine(Printer.LineSeparator)
					writer.WriteLine(text)
					If String.IsNullOrEmpty(poznamka) = False Then
						writer.WriteLine(Printer.LineSeparator)
						writer.WriteLine(poznamka)
					End If
					writer.WriteLine(Printer.LineSeparator)
					writer.WriteLine($"Doklad č.: {_stavPokladne.PoradoveCisloDokladu}   {Date.Now}")
				End Using

				' Advances only after the file has been written, so the footer and the file name
				' match the number that was used.
				_stavPokladne.GenerujNovePoradoveCisloDokladu()
				If vytlac Then Call Printer.VytlacSubor(nazovSuboru, _defaultTlaciaren)

				Return True

			Catch ex As Exception
				Debug.WriteLine(ex.Message)
				Return False
			End Try
		End Function

		''' <summary>
		''' An interim closure (priebezna) merges the period into a copy of the accumulated
		''' statistics and leaves the state untouched. A final closure merges the period into
		''' CelkovaFinancnaStatistika itself, then resets the period statistics and advances the
		''' closure number.
		''' </summary>
		Public Function VytvorUzavierku(Optional poznamka As String = "", Optional priebezna As Boolean = False, Optional vytlacSubor As Boolean = True) As Boolean
			Dim datumTlace = Date.Now
			Dim s = Path.Combine(_adresar, "Printer", datumTlace.Year.ToString)
			If s.VytvorAdresar = False Then Return False
			' Read before merging because, for a final closure, lStatistika is the same object.
			' Reading the balance afterwards would return the closing balance instead of the
			' opening one.
			Dim lZostatokZacz As Decimal = _stavPokladne.CelkovaFinancnaStatistika.Zostatok
			Dim lStatistika As FinancnaStatistika

			If priebezna Then
				lStatistika = New FinancnaStatistika()
				lStatistika.Nastav(_stavPokladne.CelkovaFinancnaStatistika)
			Else
				lStatistika = _stavPokladne.CelkovaFinancnaStatistika
			End If

			lStatistika.Pridaj(_stavPokladne.FinancnaStatistika)

			' An interim closure uses the same number as the next final closure in that year, so
			' both write the same file name. CreateText replaces an existing file.
			Dim lNazovSuboru = DajNazovSuboruUzavierky(datumTlace.Year, _stavPokladne.CisloUzavierky)

			Try
				Using writer As StreamWriter = File.CreateText(lNazovSuboru)
					writer.WriteLine($"Uzávierka SHOP č.: {_stavPokladne.CisloUzavierky}")
					writer.WriteLine($"Dátum a čas tlače: {datumTlace}")
					writer.WriteLine(Printer.LineSeparator)
					writer.WriteLine(_identifikacneUdajePodnikatela.ToPrintString(_rezim))
					writer.WriteLine(Printer.LineSeparator)
					writer.WriteLine("Popis           Počet                 Suma")
					writer.WriteLine(Printer.LineSeparator)
					' The label is left-aligned in 25 characters and the amount is right-aligned
					' in 17 with two decimals. Together they fill 42 characters, the width of the
					' header line above.
					writer.WriteLine($"{"Počiatočný zostatok CHDÚ",-25}{lZostatokZacz,17:N2}")
					writer.WriteLine(Printer.LineSeparator)
					writer.WriteLine(lStatistika.ToPrintString())
					writer.WriteLine($"{"Koncový zostatok CHDÚ",-25}{lStatistika.Zostatok,17:N2}")
					writer.WriteLine(Printer.LineSeparator)
					writer.WriteLine(Printer.LineSeparator)
					If String.IsNullOrEmpty(poznamka) = False Then
						writer.WriteLine(poznamka)
					End If
				End Using

				' Printing happens before the reset, so a print failure caught below leaves the
				' period statistics and closure number unchanged.
				If vytlacSubor Then Call Printer.VytlacSubor(lNazovSuboru, _defaultTlaciaren)

				If priebezna = False Then
					_stavPokladne.FinancnaStatistika.Vynuluj()
					_stavPokladne.GenerujNoveCisloUzavierky()
				End If

				Return True

			Catch ex As Exception
				Debug.WriteLine(ex.Message)
				Return False
			End Try
		End Function

		''' <summary>
		''' Single state file shared by NacitajStav and UlozStav.
		''' </summary>
		Private Function DajNazovSuboru() As String
			Dim lNazovSuboru As String = Path.Combine(_adresar, "pokladna.dat") ' Aktuálne nastavenia.
			Return lNazovSuboru
		End Function
	End Class
End Namespace

' Exposes one set of fiscal-printer operations and routes each call to one of seven backend
' objects, chosen by the current value of TypDLL. Every method first checks OKObjekt; when it is
' False the method returns at once with a neutral value (False, 0, DateTime.MinValue or an empty
' list) and never touches a backend. Several methods then return True at once when Demo is set, so
' no device is asked. Backends with no matching operation have an empty Case, so the starting
' value of the result is returned. Callers therefore cannot tell "unsupported on this device" from
' a real zero or False, and should check TypDLL when that difference matters.
Partial Public Class FiscalEcoSun : Implements IDisposable

#Disable Warning BC42105 ' výraz funkcie nevracia na každej kódovej ceste hodnotu
#Disable Warning BC42106 ' výraz funkcie nevracia na každej kódovej ceste hodnotu
#Disable Warning BC42353 ' funkcia "ZavriObjekt" sa nevzťahuje na žiadnu kódovú cestu Mohlo by to dôjsť k tomu, že si nevšimnete chybu, pokiaľ vaša funkcia nevráti hodnotu.

#Region " PlatcaDane "
    ''' <summary>
    ''' Returns the chosen backend's PlatcaDane answer unchanged. All seven types are routed here,
    ''' so False means either OKObjekt is not set, TypDLL holds a value outside the seven Cases, or
    ''' the backend itself answered False.
    ''' </summary>
    Public Function PlatcaDane() As Boolean
        ' Stays False when TypDLL matches none of the Case labels, because Select Case has no Case
        ' Else here.
        Dim mResult As Boolean = False

        ' Without this guard a backend object could be used before the class has marked itself
        ' usable; the same guard opens every method below.
        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.PlatcaDane()

            Case eTypDLL.EFoxComm
                mResult = EFoxComm.PlatcaDane()

            Case eTypDLL.BowaComm
                mResult = BowaComm.PlatcaDane()

            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.PlatcaDane()

            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.PlatcaDane()

            Case eTypDLL.FiskalPro
                mResult = FiskalPro.PlatcaDane()

            Case eTypDLL.Emulator
                mResult = Emulator.PlatcaDane()

        End Select

        Return mResult
    End Function
#End Region

#Region " TotalZaCas, TotalZaDen, TotalZaRadovy "
    ''' <summary>
    ''' Only KasoTaxIS, EFoxEKasa, FiskalPro and Emulator supply a grand total. For EFoxTcp,
    ''' EFoxComm and BowaComm the Case is empty, so 0 is returned even when the device holds sales.
    ''' </summary>
    Public Function TotalZaCelkom() As Double
        Dim mResult As Double = 0

        If Not OKObjekt Then Return mResult

        ' The three empty Cases are kept on purpose. Removing them would not change the result,
        ' because 0 would still fall through to the Return.
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaCelkom()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaCelkom()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaCelkom()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaCelkom()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Daily sales total. The first three backends answer through TotalZaDenObrat and the other
    ''' four through TotalZaDenPredaj. Callers get one figure whichever method name the backend
    ''' uses.
    ''' </summary>
    Public Function TotalZaDenPredaj() As Double
        Dim mResult As Double = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.TotalZaDenObrat()
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.TotalZaDenObrat()
            Case eTypDLL.BowaComm
                mResult = BowaComm.TotalZaDenObrat()
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaDenPredaj()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaDenPredaj()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenPredaj()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaDenPredaj()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Daily deposit total. Every one of the seven types supplies a value, so 0 comes back only
    ''' from the OKObjekt guard, from a TypDLL outside the seven Cases, or from the backend itself.
    ''' </summary>
    Public Function TotalZaDenVklad() As Double
        Dim mResult As Double = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.TotalZaDenVklad()
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.TotalZaDenVklad()
            Case eTypDLL.BowaComm
                mResult = BowaComm.TotalZaDenVklad()
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaDenVklad()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaDenVklad()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenVklad()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaDenVklad()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Daily withdrawal total, routed to every backend the same way as TotalZaDenVklad. The two are
    ''' usually read together when a day is summed up.
    ''' </summary>
    Public Function TotalZaDenVyber() As Double
        Dim mResult As Double = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.TotalZaDenVyber()
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.TotalZaDenVyber()
            Case eTypDLL.BowaComm
                mResult = BowaComm.TotalZaDenVyber()
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaDenVyber()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaDenVyber()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenVyber()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaDenVyber()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Daily total of invoice payments. EFoxTcp, EFoxComm and BowaComm return 0 because their Cases
    ''' are empty.
    ''' </summary>
    Public Function TotalZaDenUhradaFaktury() As Double
        Dim mResult As Double = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaDenUhradaFaktury()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaDenUhradaFaktury()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenUhradaFaktury()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaDenUhradaFaktury()
        End Select

        Return mResult
    End Function


    ''' <summary>
    ''' Daily rounding total. FiskalPro is the only backend asked. For example, with TypDLL =
    ''' Emulator the empty Emulator Case is taken and 0 is returned.
    ''' </summary>
    Public Function TotalZaDenZaokruhlenie() As Double
        Dim mResult As Double = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenZaokruhlenie()
            Case eTypDLL.Emulator
        End Select

        Return mResult
    End Function


    ''' <summary>
    ''' Number of sales receipts for the day. The first three backends count through
    ''' TotalZaDenPocetBlockov and the rest through TotalZaDenPocetPredaj, so both kinds end up in
    ''' the same Integer.
    ''' </summary>
    Public Function TotalZaDenPocetPredaj() As Integer
        Dim mResult As Integer = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.TotalZaDenPocetBlockov()
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.TotalZaDenPocetBlockov()
            Case eTypDLL.BowaComm
                mResult = BowaComm.TotalZaDenPocetBlockov()
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaDenPocetPredaj()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaDenPocetPredaj()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenPocetPredaj()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaDenPocetPredaj()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Count of deposits for the day. EFoxTcp, EFoxComm and BowaComm give 0 because their Cases are
    ''' empty, even though TotalZaDenVklad does report an amount for them.
    ''' </summary>
    Public Function TotalZaDenPocetVklad() As Integer
        Dim mResult As Integer = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaDenPocetVklad()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaDenPocetVklad()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenPocetVklad()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaDenPocetVklad()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Count of withdrawals for the day. It has the same gap as the deposit count: the first three
    ''' types return 0 while TotalZaDenVyber still reports an amount for them.
    ''' </summary>
    Public Function TotalZaDenPocetVyber() As Integer
        Dim mResult As Integer = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaDenPocetVyber()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaDenPocetVyber()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenPocetVyber()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaDenPocetVyber()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Count of invoice payments for the day. The four backends that supply TotalZaDenUhradaFaktury
    ''' are exactly the ones asked here, so the count and the amount stay consistent.
    ''' </summary>
    Public Function TotalZaDenPocetUhradaFaktury() As Integer
        Dim mResult As Integer = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TotalZaDenPocetUhradaFaktury()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TotalZaDenPocetUhradaFaktury()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TotalZaDenPocetUhradaFaktury()
            Case eTypDLL.Emulator
                mResult = Emulator.TotalZaDenPocetUhradaFaktury()
        End Select

        Return mResult
    End Function
#End Region

#Region " CSVOK "
    ''' <summary>
    ''' Passes on each backend's own consistency check. False means either a failed check or that
    ''' the OKObjekt guard stopped the call.
    ''' </summary>
    Public Function CSVJeKonzistentny() As Boolean
        Dim mResult As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.CSVJeKonzistentny()
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.CSVJeKonzistentny()
            Case eTypDLL.BowaComm
                mResult = BowaComm.CSVJeKonzistentny()
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.CSVJeKonzistentny()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.CSVJeKonzistentny()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.CSVJeKonzistentny()
            Case eTypDLL.Emulator
                mResult = Emulator.CSVJeKonzistentny()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Reports whether returnable packaging can be sold. Only the first three backends and Emulator
    ''' are asked; KasoTaxIS, EFoxEKasa and FiskalPro are answered True here without calling the
    ''' device.
    ''' </summary>
    Public Function JeMoznyPredajVratneObaly() As Boolean
        Dim mResult As Boolean = False

        If Not OKObjekt Then Return False
        ' Demo is checked after OKObjekt, so demo mode still needs a usable object before it
        ' reports True.
        If Demo Then Return True

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.JeMoznyPredajVratneObaly
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.JeMoznyPredajVratneObaly
            Case eTypDLL.BowaComm
                mResult = BowaComm.JeMoznyPredajVratneObaly
            Case eTypDLL.KasoTaxIS
                mResult = True
            Case eTypDLL.EFoxEKasa
                mResult = True
            Case eTypDLL.FiskalPro
                mResult = True
            Case eTypDLL.Emulator
                mResult = Emulator.JeMoznyPredajVratneObaly
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Reports whether invoice payment can be taken at the till. It uses the same pattern as
    ''' JeMoznyPredajVratneObaly: three backends are hard-wired to True, while EFoxTcp, EFoxComm,
    ''' BowaComm and Emulator are asked.
    ''' </summary>
    Public Function JeMoznyPredajUhradaFa() As Boolean
        Dim mResult As Boolean = False

        If Not OKObjekt Then Return False
        If Demo Then Return True

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.JeMoznyPredajUhradaFa
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.JeMoznyPredajUhradaFa
            Case eTypDLL.BowaComm
                mResult = BowaComm.JeMoznyPredajUhradaFa
            Case eTypDLL.KasoTaxIS
                mResult = True
            Case eTypDLL.EFoxEKasa
                mResult = True
            Case eTypDLL.FiskalPro
                mResult = True
            Case eTypDLL.Emulator
                mResult = Emulator.JeMoznyPredajUhradaFa
        End Select

        Return mResult
    End Function
#End Region

#Region " ComPortAutodetect "
    ''' <summary>
    ''' Returns the Integer that the backend's port autodetection produces. This layer gives 0 when
    ''' OKObjekt is not set, and cannot tell that apart from a backend that returns 0.
    ''' </summary>
    Public Function ComPortAutodetect() As Integer
        Dim mResult As Integer = 0

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.ComPortAutodetect()
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.ComPortAutodetect()
            Case eTypDLL.BowaComm
                mResult = BowaComm.ComPortAutodetect()
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.ComPortAutodetect()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.ComPortAutodetect()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.ComPortAutodetect()
            Case eTypDLL.Emulator
                mResult = Emulator.ComPortAutodetect()
        End Select

        Return mResult
    End Function
#End Region

#Region " ZmazObchodnyDen, TotalZaRadovyDen, DatumCasObchodnyDenVrat, VratKonfiguraciu, InicializaciaFiskalnehoModulu, DajDatumCasFiskalnehoModulu "

    ''' <summary>
    ''' Date and time of the current business day taken from the device. DateTime.MinValue is the
    ''' marker for "no answer", so callers should compare against it before using the value.
    ''' </summary>
    Public Function DatumCasObchodnyDenVrat() As DateTime
        Dim mResult As DateTime = DateTime.MinValue

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.DatumCasObchodnyDenVrat()
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.DatumCasObchodnyDenVrat()
            Case eTypDLL.BowaComm
                mResult = BowaComm.DatumCasObchodnyDenVrat()
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.DatumCasObchodnyDenVrat()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.DatumCasObchodnyDenVrat()
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.DatumCasObchodnyDenVrat()
            Case eTypDLL.Emulator
                mResult = Emulator.DatumCasObchodnyDenVrat()
        End Select

        Return mResult
    End Function

#End Region

#Region " TestKomunikacie, OtvorZatvorSuplikuj, NastavDatumCas "
    ''' <summary>
    ''' Checks that the device answers. In Demo mode True is returned without talking to any device,
    ''' so a passing test in demo says nothing about the hardware.
    ''' </summary>
    Public Function TestKomunikacie() As Boolean
        Dim mResult As Boolean = False
        ' Used only by the FiskalPro branch, whose TestKomunikacie returns a pair of success flag
        ' and Exception rather than a plain Boolean.
        Dim mResultInfo As Tuple(Of Boolean, Exception) = Nothing

        If Not OKObjekt Then Return False
        If Demo Then Return True

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                mResult = EFoxTcp.TestKomunikacie()
            Case eTypDLL.EFoxComm
                mResult = EFoxComm.TestKomunikacie()
            Case eTypDLL.BowaComm
                mResult = BowaComm.TestKomunikacie()
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TestKomunikacie()
            Case eTypDLL.EFoxEKasa
                mResult = EFoxEKasa.TestKomunikacie()
            Case eTypDLL.FiskalPro
                mResultInfo = FiskalPro.TestKomunikacie()
                ' Only the success flag is kept. The Exception in Item2 is not passed on from
                ' here, so callers learn only True or False.
                mResult = mResultInfo.Item1
            Case eTypDLL.Emulator
                mResult = Emulator.TestKomunikacie()
        End Select

        Return mResult
    End Function

#End Region

    ''' <summary>
    ''' Collects the receipts of the last business day and converts them from each backend's own
    ''' journal item type into the shared BinaryJournalItem. Only the EFoxTcp, EFoxComm and
    ''' KasoTaxIS branches add items. Every other type returns the list exactly as created, empty,
    ''' and not-OK returns it empty as well.
    ''' </summary>
    Public Function VratParagonyPoslednehoObchodnehoDna() As List(Of BinaryJournalItem)
        Dim mResult As New List(Of BinaryJournalItem)
        ' There are three separate list variables because each backend namespace declares its own
        ' BinaryJournalItem type, and a single variable could not hold all three.
        Dim mZoznamJeTlacena As List(Of FiscalModul.ElcomTcp.BinaryJournalItem) = Nothing
        Dim mZoznamJeTlacenaI As List(Of FiscalModul.ElcomComm.BinaryJournalItem) = Nothing
        Dim mZoznamJeTlacenaII As List(Of FiscalModul.KasoTaxIS.BinaryJournalItem) = Nothing

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                ' The list variable is passed in as Nothing and is enumerated only when the call
                ' returns True. On False the empty mResult is returned.
                If EFoxTcp.VratParagonyPoslednehoObchodnehoDna(mZoznamJeTlacena) Then
                    For Each item In mZoznamJeTlacena
                        ' Copies every amount and VAT field one to one. The Oid is a fresh Guid on
                        ' each call, so the same receipt gets a different Oid every time this
                        ' method runs and must not be used to match receipts across calls.
                        mResult.Add(New BinaryJournalItem() With {
                        .Oid = Guid.NewGuid(),
                        .ID = item.ID,
                        .Cislo = item.Cislo,
                        .CisloDU = item.CisloDU,
                        .DatumCas = item.DatumCas,
                        .Sumar = item.Sumar,
                        .SumarHruby = item.SumarHruby,
                        .Dph1Spolu = item.Dph1Spolu,
                        .Dph1Bez = item.Dph1Bez,
                        .Dph1 = item.Dph1,
                        .Dph2Spolu = item.Dph2Spolu,
                        .Dph2Bez = item.Dph2Bez,
                        .Dph2 = item.Dph2,
                        .Dph3Spolu = item.Dph3Spolu,
                        .Dph3Bez = item.Dph3Bez,
                        .Dph3 = item.Dph3,
                        .Dph0Spolu = item.Dph0Spolu})
                    Next

                End If


                Return mResult   ' musim skoncit

            Case eTypDLL.EFoxComm
                If EFoxComm.VratParagonyPoslednehoObchodnehoDna(mZoznamJeTlacenaI) Then
                    For Each item In mZoznamJeTlacenaI
                        ' Same field-by-field copy as the EFoxTcp branch, but the items come from
                        ' the ElcomComm item type.
                        mResult.Add(New BinaryJournalItem() With {
                        .Oid = Guid.NewGuid(),
                        .ID = item.ID,
                        .Cislo = item.Cislo,
                        .CisloDU = item.CisloDU,
                        .DatumCas = item.DatumCas,
                        .Sumar = item.Sumar,
                        .SumarHruby = item.SumarHruby,
                        .Dph1Spolu = item.Dph1Spolu,
                        .Dph1Bez = item.Dph1Bez,
                        .Dph1 = item.Dph1,
                        .Dph2Spolu = item.Dph2Spolu,
                        .Dph2Bez = item.Dph2Bez,
                        .Dph2 = item.Dph2,
                        .Dph3Spolu = item.Dph3Spolu,
                        .Dph3Bez = item.Dph3Bez,
                        .Dph3 = item.Dph3,
                        .Dph0Spolu = item.Dph0Spolu})
                    Next

                End If

                Return mResult   ' musim skoncit
            Case eTypDLL.BowaComm
                If BowaComm.VratParagonyPoslednehoObchodnehoDna(mZoznamJeTlacenaII) Then
                End If
                Return mResult   ' musim skoncit
            Case eTypDLL.KasoTaxIS
                ' KasoTaxIS fills its own item type, which is then copied into BinaryJournalItem
                ' field by field, with a new Oid for each entry.
                If KasoTaxIS.VratParagonyPoslednehoObchodnehoDna(mZoznamJeTlacenaII) Then
                    For Each item In mZoznamJeTlacenaII
                        mResult.Add(New BinaryJournalItem() With {
                        .Oid = Guid.NewGuid(),
                        .ID = item.ID,
                        .Cislo = item.Cislo,
                        .CisloDU = item.CisloDU,
                        .DatumCas = item.DatumCas,
                        .Sumar = item.Sumar,
                        .SumarHruby = item.SumarHruby,
                        .Dph1Spolu = item.Dph1Spolu,
                        .Dph1Bez = item.Dph1Bez,
                        .Dph1 = item.Dph1,
                        .Dph2Spolu = item.Dph2Spolu,
                        .Dph2Bez = item.Dph2Bez,
                        .Dph2 = item.Dph2,
                        .Dph3Spolu = item.Dph3Spolu,
                        .Dph3Bez = item.Dph3Bez,
                        .Dph3 = item.Dph3,
                        .Dph0Spolu = item.Dph0Spolu})
                    Next

                End If
                Return mResult   ' musim skoncit
            Case eTypDLL.EFoxEKasa
                If EFoxEKasa.VratParagonyPoslednehoObchodnehoDna(Nothing) Then
                End If
            Case eTypDLL.FiskalPro
                If FiskalPro.VratParagonyPoslednehoObchodnehoDna() Then
                End If
            ' Emulator returns the empty list straight away, without asking the backend.
            Case eTypDLL.Emulator
                Return mResult   ' musim skoncit
        End Select

        Return mResult   ' musim skoncit
    End Function

#Region " NeodoslaneDoklady "
    ''' <summary>
    ''' Count of documents not yet sent. mResult has no initialiser, so it starts at Integer's
    ''' default of 0. Only KasoTaxIS, FiskalPro and Emulator are asked; every other type returns
    ''' that 0.
    ''' </summary>
    Public Function VratNeodoslaneDokladyPocet() As Integer
        Dim mResult As Integer

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.VratNeodoslaneDokladyPocet()
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.VratNeodoslaneDokladyPocet()
            Case eTypDLL.Emulator
                mResult = Emulator.VratNeodoslaneDokladyPocet()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Lists the documents not yet sent, and only for KasoTaxIS. Each of the other six types calls
    ''' ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana instead of returning data.
    ''' The not-OK guard runs first, so an unusable object gets an empty list rather than reaching
    ''' that helper.
    ''' </summary>
    Public Function VratNeodoslaneDoklady() As List(Of NeodoslanyDokladItem)
        Dim mResult As New List(Of NeodoslanyDokladItem)
        ' The list starts as Nothing and is read only after KasoTaxIS.VratNeodoslaneDoklady
        ' returns True, so a False answer leaves mResult empty.
        Dim mResultEKasa As List(Of FiscalModul.KasoTaxIS.NeodoslanyDokladItem) = Nothing

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
            Case eTypDLL.EFoxComm
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
            Case eTypDLL.BowaComm
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
            Case eTypDLL.KasoTaxIS
                If KasoTaxIS.VratNeodoslaneDoklady(mResultEKasa) Then
                    For Each item In mResultEKasa
                        ' Maps each backend item to the shared NeodoslanyDokladItem, copying
                        ' number, date, amount and type, with a fresh Guid Oid per call.
                        mResult.Add(New NeodoslanyDokladItem() With {
                        .Oid = Guid.NewGuid(),
                        .Cislo = item.Cislo,
                        .Datum = item.Datum,
                        .Suma = item.Suma,
                        .Typ = item.Typ})
                    Next
                End If
            Case eTypDLL.EFoxEKasa
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
            Case eTypDLL.FiskalPro
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
            Case eTypDLL.Emulator
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Asks the backend to send every pending document. mResult starts at Boolean's default of
    ''' False, so EFoxTcp, EFoxComm, BowaComm and EFoxEKasa always report False.
    ''' </summary>
    Public Function OdosliVsetky() As Boolean
        Dim mResult As Boolean

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.OdosliVsetky()
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.OdosliVsetky()
            Case eTypDLL.Emulator
                mResult = Emulator.OdosliVsetky()
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' pCisloDokladu is passed ByRef straight through, so KasoTaxIS, FiskalPro or Emulator may
    ''' change the caller's variable. For the other types, and when OKObjekt is False, the variable
    ''' is left as the caller passed it.
    ''' </summary>
    Public Function OdosliPosledny(ByRef pCisloDokladu As String) As Boolean
        Dim mResult As Boolean

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.OdosliPosledny(pCisloDokladu)
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.OdosliPosledny(pCisloDokladu)
            Case eTypDLL.Emulator
                mResult = Emulator.OdosliPosledny(pCisloDokladu)
        End Select

        Return mResult
    End Function
#End Region

    ''' <summary>
    ''' Routed only to KasoTaxIS, FiskalPro and Emulator. Every other type, and any call before
    ''' OKObjekt is set, gets False.
    ''' </summary>
    Public Function TlacitStatus() As Boolean
        Dim mResult As Boolean

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.TlacitStatus()
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TlacitStatus()
            Case eTypDLL.Emulator
                mResult = Emulator.TlacitStatus()
        End Select

        Return mResult
    End Function


    ''' <summary>
    ''' pRychlost is handed unchanged to the backend, with no range check at this layer. Only
    ''' KasoTaxIS, FiskalPro and Emulator receive it, and the other types return False without using
    ''' it.
    ''' </summary>
    Public Function NastavitTlaciaren(pRychlost As Integer) As Boolean
        Dim mResult As Boolean

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm

            Case eTypDLL.KasoTaxIS
                mResult = KasoTaxIS.NastavitTlaciaren(pRychlost)
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.NastavitTlaciaren(pRychlost)
            Case eTypDLL.Emulator
                mResult = Emulator.NastavitTlaciaren(pRychlost)
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Only FiskalPro can switch its active printer, which matches the FiskalPro-specific parameter
    ''' type. Every other type returns False and ignores pTyp.
    ''' </summary>
    Public Function NastavitAktivnuTlaciaren(pTyp As eTypFiskalProTlaciaren) As Boolean
        Dim mResult As Boolean

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.NastavitAktivnuTlaciaren(pTyp)
            Case eTypDLL.Emulator
        End Select

        Return mResult
    End Function

    ''' <summary>
    ''' Reads FiskalPro's TlaciarenExterna flag. For every other type, and when OKObjekt is False,
    ''' the answer is False, so False does not prove that the printer is internal.
    ''' </summary>
    Public Function JeTlaciarenExterna() As Boolean
        Dim mResult As Boolean

        If Not OKObjekt Then Return mResult

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                mResult = FiskalPro.TlaciarenExterna()
            Case eTypDLL.Emulator
        End Select

        Return mResult
    End Function
End Class
#Enable Warning BC42105
#Enable Warning BC42106
#Enable Warning BC42353

' Routes every receipt operation to whichever device back end TypDLL selects: EFoxTcp, EFoxComm,
' BowaComm, KasoTaxIS, EFoxEKasa, FiskalPro or Emulator. Each member except
' ParagonUzatvorit_NastavUid first checks OKObjekt and returns a neutral default when it is False:
' False, an empty string, Nothing, or for the setter no action. Otherwise a Select Case on TypDLL
' forwards the call to the matching back end, and a TypDLL value outside the listed cases also
' leaves the default in place. Closing a receipt goes through ParagonUzatvorit, which then copies
' the back end's receipt UID into the caller's tParagon through ParagonUzatvorit_NastavUid.
Partial Public Class FiscalEcoSun : Implements IDisposable

#Region "flag to firmware"

    ''' <summary>
    ''' Each back end gets a different subset of the arguments. EFoxTcp, EFoxComm and BowaComm get
    ''' the payment sum and method but not the receipt number or date. EFoxEKasa, FiskalPro and
    ''' Emulator get the number and date but no payment data. Only KasoTaxIS gets the three QR
    ''' transaction values. The result is the back end's success flag. The UID step runs even when
    ''' that flag is False, but it does not run when OKObjekt is False.
    ''' </summary>
    Public Function ParagonUzatvorit(Blocek As tParagon, Hlavicka As String, Pata As String, Predavac As String, SumaPlatby As Double, SposobPlatby As String, ParagonCislo As Integer, ParagonDatum As DateTime, QrKodTransakciaId As String, QrKodTransakciaDatum As DateTime, QrKodTransakciaSuma As Decimal) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonUzatvorit(Hlavicka, Pata, Predavac, SumaPlatby, SposobPlatby)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonUzatvorit(Hlavicka, Pata, Predavac, SumaPlatby, SposobPlatby)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonUzatvorit(Hlavicka, Pata, Predavac, SumaPlatby, SposobPlatby)
            ' KasoTaxIS is the only back end given the QR transaction id, date and amount.
            ' SumaPlatby and SposobPlatby are not passed to it.
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonUzatvorit(Hlavicka, Pata, Predavac, ParagonCislo, ParagonDatum, QrKodTransakciaId, QrKodTransakciaDatum, QrKodTransakciaSuma)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonUzatvorit(Hlavicka, Pata, Predavac, ParagonCislo, ParagonDatum)
            ' The FiskalPro close returns a tuple. Only Item1 is used as the success flag, and any
            ' other items are dropped here.
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonUzatvorit(Hlavicka, Pata, Predavac, ParagonCislo, ParagonDatum).Item1
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonUzatvorit(Hlavicka, Pata, Predavac, ParagonCislo, ParagonDatum)
        End Select
        ' This call ignores vSuccess. With a non-null Blocek and TypDLL set to EFoxTcp, EFoxComm
        ' or BowaComm, the exception from the Else branch of ParagonUzatvorit_NastavUid leaves
        ' this method after the device call has already returned. Passing Nothing as Blocek skips
        ' the UID step entirely.
        ParagonUzatvorit_NastavUid(Blocek)
        Return vSuccess
    End Function

    ''' <summary>
    ''' Writes the back end's receipt UID into Blocek.Uid. A Nothing Blocek is a no-op. Unlike the
    ''' other members, it does not check OKObjekt. It either returns True or throws, so the Boolean
    ''' never reports failure.
    ''' </summary>
    Public Function ParagonUzatvorit_NastavUid(Blocek As tParagon) As Boolean
        If IsNothing(Blocek) = False Then
            Select Case TypDLL
                ' KasoTaxIS looks the UID up from the receipt's own Datum and CisloDokladu. The
                ' other three branches read a value or member that the back end exposes without
                ' any receipt arguments.
                Case eTypDLL.KasoTaxIS : Blocek.Uid = KasoTaxIS.VratParagonUID(Blocek.Datum, Blocek.CisloDokladu)
                Case eTypDLL.EFoxEKasa : Blocek.Uid = EFoxEKasa.VratParagonUID
                ' FiskalPro is read through its UID member rather than a VratParagonUID method.
                Case eTypDLL.FiskalPro : Blocek.Uid = FiskalPro.UID
                Case eTypDLL.Emulator : Blocek.Uid = Emulator.VratParagonUID
                ' This branch catches EFoxTcp, EFoxComm, BowaComm and any other TypDLL value.
                ' Because of that, a non-null Blocek with those back ends always raises this
                ' exception.
                Case Else : Throw New Exception("UID nenastavené")
            End Select
        End If

        Return True
    End Function

    ''' <summary>
    ''' Forwards to the same-named method of the selected back end and returns its success flag. It
    ''' returns False when OKObjekt is False or TypDLL matches no case.
    ''' </summary>
    Public Function ParagonZahodit() As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonZahodit
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonZahodit
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonZahodit
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonZahodit
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonZahodit
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonZahodit
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonZahodit
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' Only KasoTaxIS and EFoxEKasa are actually called here. The other five cases report True
    ''' without contacting the back end, so a True result does not mean anything was read.
    ''' </summary>
    Public Function ParagonCislaNacitat() As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = True
            Case eTypDLL.EFoxComm : vSuccess = True
            Case eTypDLL.BowaComm : vSuccess = True
            ' The KasoTaxIS call is written with parentheses and the EFoxEKasa call without. This
            ' makes no difference for a parameterless call in VB.
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonCislaNacitat()
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonCislaNacitat
            Case eTypDLL.FiskalPro : vSuccess = True
            Case eTypDLL.Emulator : vSuccess = True
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' Returns the receipt identifier string held by the selected back end. An empty string means
    ''' either OKObjekt is False, TypDLL is unmatched, or the back end itself returned empty.
    ''' </summary>
    Public Function Paragon_ID() As String
        Dim vIDParagon As String = String.Empty
        If OKObjekt = False Then Return vIDParagon
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vIDParagon = EFoxTcp.Paragon_ID
            Case eTypDLL.EFoxComm : vIDParagon = EFoxComm.Paragon_ID
            Case eTypDLL.BowaComm : vIDParagon = BowaComm.Paragon_ID
            Case eTypDLL.KasoTaxIS : vIDParagon = KasoTaxIS.Paragon_ID
            Case eTypDLL.EFoxEKasa : vIDParagon = EFoxEKasa.Paragon_ID
            Case eTypDLL.FiskalPro : vIDParagon = FiskalPro.Paragon_ID
            Case eTypDLL.Emulator : vIDParagon = Emulator.Paragon_ID
        End Select
        Return vIDParagon
    End Function

    ''' <summary>
    ''' Only KasoTaxIS supplies a value. Every other back end yields String.Empty, so callers cannot
    ''' tell an unsupported back end from an empty KasoTaxIS result. The local variable name is
    ''' shared with Paragon_ID, but this method returns the Paragon_BlokCHDU value.
    ''' </summary>
    Public Function Paragon_BlokCHDU() As String
        Dim vIDParagon As String = String.Empty
        If OKObjekt = False Then Return vIDParagon
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vIDParagon = String.Empty
            Case eTypDLL.EFoxComm : vIDParagon = String.Empty
            Case eTypDLL.BowaComm : vIDParagon = String.Empty
            Case eTypDLL.KasoTaxIS : vIDParagon = KasoTaxIS.Paragon_BlokCHDU
            Case eTypDLL.EFoxEKasa : vIDParagon = String.Empty
            Case eTypDLL.FiskalPro : vIDParagon = String.Empty
            Case eTypDLL.Emulator : vIDParagon = String.Empty
        End Select
        Return vIDParagon
    End Function

    ''' <summary>
    ''' Same dispatch pattern as Paragon_ID, but reading each back end's ParagonUhradaFa_ID. It
    ''' returns an empty string when OKObjekt is False or TypDLL is unmatched.
    ''' </summary>
    Public Function ParagonUhradaFa_ID() As String
        Dim vIDFaktura As String = String.Empty
        If OKObjekt = False Then Return vIDFaktura
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vIDFaktura = EFoxTcp.ParagonUhradaFa_ID
            Case eTypDLL.EFoxComm : vIDFaktura = EFoxComm.ParagonUhradaFa_ID
            Case eTypDLL.BowaComm : vIDFaktura = BowaComm.ParagonUhradaFa_ID
            Case eTypDLL.KasoTaxIS : vIDFaktura = KasoTaxIS.ParagonUhradaFa_ID
            Case eTypDLL.EFoxEKasa : vIDFaktura = EFoxEKasa.ParagonUhradaFa_ID
            Case eTypDLL.FiskalPro : vIDFaktura = FiskalPro.ParagonUhradaFa_ID
            Case eTypDLL.Emulator : vIDFaktura = Emulator.ParagonUhradaFa_ID
        End Select
        Return vIDFaktura
    End Function

    ''' <summary>
    ''' Two identifiers are accepted because the back ends key receipts differently. KasoTaxIS
    ''' receives only pTaxisID, and all six others receive only pEfoxID. The argument a given back
    ''' end ignores may hold any value.
    ''' </summary>
    Public Function ParagonExistuje(pEfoxID As String, pTaxisID As String) As Boolean
        Dim vExistuje As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vExistuje = EFoxTcp.ParagonExistuje(pEfoxID)
            Case eTypDLL.EFoxComm : vExistuje = EFoxComm.ParagonExistuje(pEfoxID)
            Case eTypDLL.BowaComm : vExistuje = BowaComm.ParagonExistuje(pEfoxID)
            Case eTypDLL.KasoTaxIS : vExistuje = KasoTaxIS.ParagonExistuje(pTaxisID)
            Case eTypDLL.EFoxEKasa : vExistuje = EFoxEKasa.ParagonExistuje(pEfoxID)
            Case eTypDLL.FiskalPro : vExistuje = FiskalPro.ParagonExistuje(pEfoxID)
            Case eTypDLL.Emulator : vExistuje = Emulator.ParagonExistuje(pEfoxID)
        End Select
        Return vExistuje
    End Function

    ''' <summary>
    ''' The getter returns Nothing when OKObjekt is False or TypDLL is unmatched. For an Integer
    ''' property this comes out as 0, so a 0 read cannot be told apart from a real design value of
    ''' 0.
    ''' </summary>
    Public Property Paragon_Design As Integer
        Get
            If OKObjekt = False Then Return Nothing
            Select Case TypDLL
                Case eTypDLL.EFoxTcp : Return EFoxTcp.Paragon_Design
                Case eTypDLL.EFoxComm : Return EFoxComm.Paragon_Design
                Case eTypDLL.BowaComm : Return BowaComm.Paragon_Design
                Case eTypDLL.KasoTaxIS : Return KasoTaxIS.Paragon_Design
                Case eTypDLL.EFoxEKasa : Return EFoxEKasa.Paragon_Design
                Case eTypDLL.FiskalPro : Return FiskalPro.Paragon_Design
                Case eTypDLL.Emulator : Return Emulator.Paragon_Design
            End Select
            ' Reached only when TypDLL matches none of the cases, giving the same 0 as the
            ' OKObjekt guard.
            Return Nothing
        End Get
        Set(value As Integer)
            ' When OKObjekt is False the assignment is dropped silently, with no exception, so a
            ' later read will not reflect the value written.
            If OKObjekt = False Then Return
            Select Case TypDLL
                Case eTypDLL.EFoxTcp : EFoxTcp.Paragon_Design = value
                Case eTypDLL.EFoxComm : EFoxComm.Paragon_Design = value
                Case eTypDLL.BowaComm : BowaComm.Paragon_Design = value
                Case eTypDLL.KasoTaxIS : KasoTaxIS.Paragon_Design = value
                Case eTypDLL.EFoxEKasa : EFoxEKasa.Paragon_Design = value
                Case eTypDLL.FiskalPro : FiskalPro.Paragon_Design = value
                Case eTypDLL.Emulator : Emulator.Paragon_Design = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Every back end gets the same seven arguments unchanged, including the single-character DPH
    ''' code and the unit MJ.
    ''' </summary>
    Public Function ParagonPolozkaPridat(ID As String, Nazov As String, Kusy As Double, Cena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridat(ID, Nazov, Kusy, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridat(ID, Nazov, Kusy, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonPolozkaPridat(ID, Nazov, Kusy, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridat(ID, Nazov, Kusy, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridat(ID, Nazov, Kusy, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridat(ID, Nazov, Kusy, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridat(ID, Nazov, Kusy, Cena, DPH, MJ, Poznamka)
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' Forwards the same seven arguments to each back end's ParagonPolozkaPridatZlava. No sign or
    ''' value conversion happens here, so any handling of Mnozstvo or JednotkovaCena is left to the
    ''' back end.
    ''' </summary>
    Public Function ParagonPolozkaPridatZlava(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridatZlava(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridatZlava(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonPolozkaPridatZlava(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridatZlava(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridatZlava(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridatZlava(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridatZlava(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' Same pattern as ParagonPolozkaPridatZlava, targeting each back end's
    ''' ParagonPolozkaPridatPrirazka.
    ''' </summary>
    Public Function ParagonPolozkaPridatPrirazka(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridatPrirazka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridatPrirazka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonPolozkaPridatPrirazka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridatPrirazka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridatPrirazka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridatPrirazka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridatPrirazka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' Same pattern again, targeting each back end's ParagonPolozkaPridatZapornaPolozka. Arguments
    ''' are passed through unchanged.
    ''' </summary>
    Public Function ParagonPolozkaPridatZapornaPolozka(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridatZapornaPolozka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridatZapornaPolozka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonPolozkaPridatZapornaPolozka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridatZapornaPolozka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridatZapornaPolozka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridatZapornaPolozka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridatZapornaPolozka(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' This member maps to each back end's ParagonPolozkaPridatStorno. Referencia is passed only to
    ''' KasoTaxIS, EFoxEKasa, FiskalPro and Emulator. EFoxTcp, EFoxComm and BowaComm are called
    ''' without it, so the reference is lost for those back ends.
    ''' </summary>
    Public Function ParagonPolozkaPridatVratenie(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String, Referencia As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, Referencia)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, Referencia)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, Referencia)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridatStorno(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka, Referencia)
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' No DPH parameter exists here, and none is passed to any back end.
    ''' </summary>
    Public Function ParagonPolozkaPridatVratnyObal(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, MJ As String, Poznamka As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridatVratnyObal(ID, Nazov, Mnozstvo, JednotkovaCena, MJ, Poznamka)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridatVratnyObal(ID, Nazov, Mnozstvo, JednotkovaCena, MJ, Poznamka)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonPolozkaPridatVratnyObal(ID, Nazov, Mnozstvo, JednotkovaCena, MJ, Poznamka)
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridatVratnyObal(ID, Nazov, Mnozstvo, JednotkovaCena, MJ, Poznamka)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridatVratnyObal(ID, Nazov, Mnozstvo, JednotkovaCena, MJ, Poznamka)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridatVratnyObal(ID, Nazov, Mnozstvo, JednotkovaCena, MJ, Poznamka)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridatVratnyObal(ID, Nazov, Mnozstvo, JednotkovaCena, MJ, Poznamka)
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' Only KasoTaxIS has a dedicated method for this item, and it receives no DPH argument. Every
    ''' other back end is sent to its ordinary ParagonPolozkaPridat with DPH. For those back ends
    ''' this line is added exactly like a normal item.
    ''' </summary>
    Public Function ParagonPolozkaPridatPredajObal(ID As String, Nazov As String, Mnozstvo As Double, Cena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridat(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridat(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonPolozkaPridat(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridatPredajObal(ID, Nazov, Mnozstvo, Cena, MJ, Poznamka)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridat(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridat(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Poznamka)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridat(ID, Nazov, Mnozstvo, Cena, DPH, MJ, Poznamka)
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' Despite the name, this member calls each back end's ParagonPolozkaPridatOpravaPriBlokovani.
    ''' The back ends' ParagonPolozkaPridatStorno is reached through ParagonPolozkaPridatVratenie
    ''' instead. Keep this mapping in mind when changing either member.
    ''' </summary>
    Public Function ParagonPolozkaPridatStorno(ID As String, Nazov As String, Mnozstvo As Double, JednotkovaCena As Double, DPH As Char, MJ As String, Poznamka As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridatOpravaPriBlokovani(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridatOpravaPriBlokovani(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.BowaComm : vSuccess = BowaComm.ParagonPolozkaPridatOpravaPriBlokovani(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridatOpravaPriBlokovani(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridatOpravaPriBlokovani(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridatOpravaPriBlokovani(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridatOpravaPriBlokovani(ID, Nazov, Mnozstvo, JednotkovaCena, DPH, MJ, Poznamka)
        End Select
        Return vSuccess
    End Function

    ''' <summary>
    ''' Only ID and Nazov are forwarded. There is no price, quantity or tax data for this kind of
    ''' line.
    ''' </summary>
    Public Function ParagonPolozkaPridatPoznamka(ID As String, Nazov As String) As Boolean
        Dim vSuccess As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp : vSuccess = EFoxTcp.ParagonPolozkaPridatPoznamka(ID, Nazov)
            Case eTypDLL.EFoxComm : vSuccess = EFoxComm.ParagonPolozkaPridatPoznamka(ID, Nazov)
            ' The BowaComm case has no statement, so no call is made and vSuccess stays False. For
            ' this back end the method always reports failure while OKObjekt is True.
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS : vSuccess = KasoTaxIS.ParagonPolozkaPridatPoznamka(ID, Nazov)
            Case eTypDLL.EFoxEKasa : vSuccess = EFoxEKasa.ParagonPolozkaPridatPoznamka(ID, Nazov)
            Case eTypDLL.FiskalPro : vSuccess = FiskalPro.ParagonPolozkaPridatPoznamka(ID, Nazov)
            Case eTypDLL.Emulator : vSuccess = Emulator.ParagonPolozkaPridatPoznamka(ID, Nazov)
        End Select
        Return vSuccess
    End Function

#End Region

End Class

' Translates the two-byte response-code host flag from a Sonet payment terminal reply into an
' eSonetRspCode_HostFlag value. The bytes are first checked for absence, wrong length or blank
' content, then decoded as ASCII, trimmed and looked up in a single Select Case table. Codes the
' table does not know are passed to logAThrowEx with a message. The one exception is a pair of
' values that is tolerated when the caller sets the optional closing/subtotal flag.
Imports System.Text
Imports System.Threading
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.DbDataEnums
Imports ObneDor.EcoSun.Data.DbEnums
Imports FMElcomTcp

Partial Public Class PlatobnyTerminalSonet
   Implements iPlatobnyTerminal

#Region " Odpoved z terminalu i2513 "

   ''' <summary>
   ''' Returns the enum member for the host flag. Blank flags map to Neurcene. Set
   ''' jePocasUzavierkyAleboMedzisuctu when the reply belongs to that kind of request, so that "AP"
   ''' and "0" are accepted as Neurcene instead of being reported as unknown.
   ''' </summary>
   Private Function KonvertujRspCodeHostFlagNaEnum(ByVal hostFlag As Byte(), Optional ByVal jePocasUzavierkyAleboMedzisuctu As Boolean = False) As eSonetRspCode_HostFlag
      ' A missing or zero-length array is reported before any indexing, because the checks below
      ' read hostFlag(0) and hostFlag(1).
      If hostFlag Is Nothing OrElse hostFlag.Length = 0 Then logAThrowEx("Nerozpoznaná situácia - RspCode host flag je prázdne")
      ' Only exactly two bytes are valid. For example, a three-byte array is reported here with
      ' its length 3 in the message.
      If hostFlag.Length <> 2 Then logAThrowEx($"Neplatná dĺžka ({hostFlag.Length}) RspCode host flag: '{hostFlag}'")
      ' Two NUL bytes mean the terminal sent no code at all. This returns Neurcene without
      ' decoding.
      If hostFlag(0) = 0 AndAlso hostFlag(1) = 0 Then Return eSonetRspCode_HostFlag.Neurcene
      ' Two space bytes (32, 32) are treated the same as two NULs.
      If hostFlag(0) = 32 AndAlso hostFlag(1) = 32 Then Return eSonetRspCode_HostFlag.Neurcene
      ' ASCII decoding turns every byte above 127 into '?'. Such a flag then matches no case
      ' except when both bytes decode to "**".
      Dim responseData1 As String = System.Text.Encoding.ASCII.GetString(hostFlag)
      ' Strips NULs and spaces from both ends, so mixed padding is also handled. For example,
      ' bytes 48 and 0 decode to "0" plus NUL and trim to the single-character "0". That value
      ' matches no two-character case and can only be accepted by the Case Else rule.
      Dim responseData2 As String = responseData1.Trim(Chr(0), " "c)
      If responseData2.IsEmpty() Then logAThrowEx("Nerozpoznaná situácia - spracované RspCode host flag je prázdne")
      ' Each branch returns at once, so only Case Else can fall out of the Select. Several codes
      ' share one member, so callers cannot recover the exact code from the result.
      Select Case responseData2
         Case "00" : Return eSonetRspCode_HostFlag.Approval
         Case "01" : Return eSonetRspCode_HostFlag.ReferToCardIssuer
         Case "02" : Return eSonetRspCode_HostFlag.ReferToIssuerSpecial
         Case "03" : Return eSonetRspCode_HostFlag.InvalidMerchant
         Case "04" : Return eSonetRspCode_HostFlag.PickUpCard
         Case "05" : Return eSonetRspCode_HostFlag.DoNotHonour
         Case "07" : Return eSonetRspCode_HostFlag.PickUpCardSpecial
         ' "08" maps to Approval2, a member separate from Approval for "00". Code that tests for
         ' approval must consider both.
         Case "08" : Return eSonetRspCode_HostFlag.Approval2
         ' "09" shares Accepted with "A-" further down.
         Case "09" : Return eSonetRspCode_HostFlag.Accepted
         Case "10" : Return eSonetRspCode_HostFlag.InsufficientAssets
         Case "11" : Return eSonetRspCode_HostFlag.VipApproval
         Case "12" : Return eSonetRspCode_HostFlag.InvalidTransaction
         Case "13" : Return eSonetRspCode_HostFlag.InvalidAmount
         Case "14" : Return eSonetRspCode_HostFlag.InvalidCardNumber
         Case "15" : Return eSonetRspCode_HostFlag.NoSuchIssuer
         Case "17" : Return eSonetRspCode_HostFlag.CustomerCancellation
         Case "19" : Return eSonetRspCode_HostFlag.ReEnterTransaction
         Case "20" : Return eSonetRspCode_HostFlag.InvalidResponse
         Case "21" : Return eSonetRspCode_HostFlag.NoActionTaken
         Case "22" : Return eSonetRspCode_HostFlag.SuspectedMalfunction
         Case "25" : Return eSonetRspCode_HostFlag.UnableToLocateRecord
         Case "28" : Return eSonetRspCode_HostFlag.FileTemporarilyUnavailable
         Case "30" : Return eSonetRspCode_HostFlag.FormatError
         Case "31" : Return eSonetRspCode_HostFlag.IssuerSignOff
         Case "32" : Return eSonetRspCode_HostFlag.PartiallyCompleted
         Case "33" : Return eSonetRspCode_HostFlag.ExpiredCard
         Case "34" : Return eSonetRspCode_HostFlag.CallHelp
         Case "35" : Return eSonetRspCode_HostFlag.CallHelp2
         Case "36" : Return eSonetRspCode_HostFlag.RestrictedCard
         Case "37" : Return eSonetRspCode_HostFlag.CallHelp3
         Case "38" : Return eSonetRspCode_HostFlag.PinTriesExceeded
         Case "40" : Return eSonetRspCode_HostFlag.DuplicateTransaction
         Case "41" : Return eSonetRspCode_HostFlag.PickUpCard_Lost
         Case "43" : Return eSonetRspCode_HostFlag.PickUpCard_Stolen
         Case "51" : Return eSonetRspCode_HostFlag.NotSufficientFunds
         Case "52" : Return eSonetRspCode_HostFlag.NoCheckingAccount
         Case "53" : Return eSonetRspCode_HostFlag.NoSavingsAccount
         Case "54" : Return eSonetRspCode_HostFlag.ExpiredCard2
         Case "55" : Return eSonetRspCode_HostFlag.IncorrectPin
         Case "57" : Return eSonetRspCode_HostFlag.NotPermittedToCard
         Case "58" : Return eSonetRspCode_HostFlag.NotPermittedToPaymentDevice
         Case "60" : Return eSonetRspCode_HostFlag.PleaseCall
         Case "61" : Return eSonetRspCode_HostFlag.LimitExceeded
         Case "62" : Return eSonetRspCode_HostFlag.RestrictedCard2
         Case "63" : Return eSonetRspCode_HostFlag.SecurityViolation
         Case "64" : Return eSonetRspCode_HostFlag.OriginalAmountIncorrect
         Case "65" : Return eSonetRspCode_HostFlag.Declined
         Case "66" : Return eSonetRspCode_HostFlag.PleaseCall2
         Case "67" : Return eSonetRspCode_HostFlag.CallHelp4
         Case "68" : Return eSonetRspCode_HostFlag.ResponseReceivedTooLate
         Case "75" : Return eSonetRspCode_HostFlag.PinTriesExceeded2
         Case "76" : Return eSonetRspCode_HostFlag.PreviousMessageNotFound
         Case "77" : Return eSonetRspCode_HostFlag.ReconcileError
         Case "78" : Return eSonetRspCode_HostFlag.TransactionNotFound
         Case "79" : Return eSonetRspCode_HostFlag.DeclinedCvv2
         Case "80" : Return eSonetRspCode_HostFlag.InvalidDate
         Case "81" : Return eSonetRspCode_HostFlag.CryptographicErrorInPin
         Case "82" : Return eSonetRspCode_HostFlag.IncorrectCvv
         Case "83" : Return eSonetRspCode_HostFlag.UnableToVerifyPin
         Case "85" : Return eSonetRspCode_HostFlag.BatchNotFound
         Case "86" : Return eSonetRspCode_HostFlag.UnableToValidatePin
         Case "88" : Return eSonetRspCode_HostFlag.CryptographicError
         Case "89" : Return eSonetRspCode_HostFlag.BadPaymentDeviceId
         Case "91" : Return eSonetRspCode_HostFlag.IssuerNotOperative
         Case "92" : Return eSonetRspCode_HostFlag.NoRoutingPath
         Case "93" : Return eSonetRspCode_HostFlag.ViolationOfLaw
         Case "94" : Return eSonetRspCode_HostFlag.DuplicateTransmission
         Case "95" : Return eSonetRspCode_HostFlag.BatchTransferWait
         Case "96" : Return eSonetRspCode_HostFlag.CallHelp5
         ' "AA" and "aa" are listed separately and map to two different members. The lookup
         ' therefore distinguishes letter case here.
         Case "AA" : Return eSonetRspCode_HostFlag.CardCapabilitiesTypeInvalid
         Case "aa" : Return eSonetRspCode_HostFlag.CardCapabilitiesTypeInvalid2
         Case "AE" : Return eSonetRspCode_HostFlag.MissingPinblock
         Case "BB" : Return eSonetRspCode_HostFlag.BatchBalancing
         Case "BD" : Return eSonetRspCode_HostFlag.TotalsDisagree
         Case "BH" : Return eSonetRspCode_HostFlag.CallHelp_BadHost
         Case "C1" : Return eSonetRspCode_HostFlag.PaymentDeviceNotFound
         Case "C2" : Return eSonetRspCode_HostFlag.FileNotFound
         Case "C3" : Return eSonetRspCode_HostFlag.InvalidBlockNumber
         Case "C4" : Return eSonetRspCode_HostFlag.FileOpenError
         Case "C5" : Return eSonetRspCode_HostFlag.InvalidFile
         Case "CC" : Return eSonetRspCode_HostFlag.WrongCountryCode
         Case "CE" : Return eSonetRspCode_HostFlag.ConnectionError
         Case "CN" : Return eSonetRspCode_HostFlag.ContactlessTransactionNotAuthorized
         Case "DC" : Return eSonetRspCode_HostFlag.CardDeclined
         Case "DP" : Return eSonetRspCode_HostFlag.DeclinedPartialAuthorization
         Case "EE" : Return eSonetRspCode_HostFlag.EncryptionError
         Case "OF" : Return eSonetRspCode_HostFlag.ApprovedOfflineTransaction
         Case "HE" : Return eSonetRspCode_HostFlag.HposErrorEmptyBatch
         Case "HP" : Return eSonetRspCode_HostFlag.HposError
         Case "HS" : Return eSonetRspCode_HostFlag.HposErrorWrongPidOrSn
         Case "IF" : Return eSonetRspCode_HostFlag.InsufficientFunds
         Case "IM" : Return eSonetRspCode_HostFlag.InvalidMacWrongRequestMac
         Case "LB" : Return eSonetRspCode_HostFlag.LineBusy
         Case "LC" : Return eSonetRspCode_HostFlag.LostCarrier
         Case "LI" : Return eSonetRspCode_HostFlag.OnlyLastTransactionCanBeVoided
         Case "MC" : Return eSonetRspCode_HostFlag.MacSecurityError
         Case "ME" : Return eSonetRspCode_HostFlag.SecurityError
         Case "MP" : Return eSonetRspCode_HostFlag.MissingPinblockFinancialOrMissingProductsAcu
         Case "NA" : Return eSonetRspCode_HostFlag.NotAvailable
         Case "NB" : Return eSonetRspCode_HostFlag.InvalidSettlement
         Case "NC" : Return eSonetRspCode_HostFlag.NmsCallComplete
         Case "ND" : Return eSonetRspCode_HostFlag.NoDial
         Case "NL" : Return eSonetRspCode_HostFlag.NoPhoneLine
         Case "NP" : Return eSonetRspCode_HostFlag.PinNotEntered
         Case "NT" : Return eSonetRspCode_HostFlag.NotAllowedTransactionForCard
         Case "PR" : Return eSonetRspCode_HostFlag.MissingProducts
         Case "SE" : Return eSonetRspCode_HostFlag.TransactionSequenceError
         Case "TE" : Return eSonetRspCode_HostFlag.GeneralTechnicalError
         Case "TO" : Return eSonetRspCode_HostFlag.TimeOut
         Case "UA" : Return eSonetRspCode_HostFlag.UnsentAdvice
         Case "UC" : Return eSonetRspCode_HostFlag.CanceledByUser
         Case "UN" : Return eSonetRspCode_HostFlag.WrongTransaction
         Case "UP" : Return eSonetRspCode_HostFlag.UncompletedPreauthorization
         Case "WM" : Return eSonetRspCode_HostFlag.WrongMacKeyLength
         Case "WP" : Return eSonetRspCode_HostFlag.WrongPinKeyLength
         Case "WD" : Return eSonetRspCode_HostFlag.WrongDataKeyLength
         Case "XC" : Return eSonetRspCode_HostFlag.TransactionVoid
         Case "Y1" : Return eSonetRspCode_HostFlag.Authorised
         Case "Y3" : Return eSonetRspCode_HostFlag.Authorised2
         Case "Z1" : Return eSonetRspCode_HostFlag.CardDeclined2
         ' The letter-plus-dash codes form their own group. "A-" reuses the Accepted member that
         ' "09" returns.
         Case "A-" : Return eSonetRspCode_HostFlag.Accepted
         Case "B-" : Return eSonetRspCode_HostFlag.ManualCheck
         Case "C-" : Return eSonetRspCode_HostFlag.TechnicalError
         Case "D-" : Return eSonetRspCode_HostFlag.Declined2
         Case "E-" : Return eSonetRspCode_HostFlag.PinNotPossible
         Case "F-" : Return eSonetRspCode_HostFlag.CardNotValidHere
         Case "G-" : Return eSonetRspCode_HostFlag.Declined3
         Case "H-" : Return eSonetRspCode_HostFlag.WrongPin
         Case "I-" : Return eSonetRspCode_HostFlag.TechnicalError2
         Case "J-" : Return eSonetRspCode_HostFlag.DeclinedNoContact
         Case "K-" : Return eSonetRspCode_HostFlag.WrongPin2
         ' "**" maps to OtherError, which is distinct from the unknown-code handling in Case Else.
         Case "**" : Return eSonetRspCode_HostFlag.OtherError
         Case Else
            ' Only with the optional flag set are "AP" and "0" tolerated. "0" is what a lone '0'
            ' padded with a space or NUL becomes after trimming. Without the flag, both values
            ' fall through to the unknown-value report.
            If jePocasUzavierkyAleboMedzisuctu AndAlso (responseData2 = "AP" OrElse responseData2 = "0") Then
               Return eSonetRspCode_HostFlag.Neurcene
            End If
            ' The message shows the trimmed text rather than the raw bytes. For example, bytes "Q"
            ' and "Q" are reported as QQ.
            logAThrowEx($"Nerozpoznaná situácia - RspCode host flag vrátilo neznámu hodnotu {responseData2}")
      End Select
      ' This is reached only if the logAThrowEx call in Case Else returns, because every listed
      ' case already returned. The message differs from that one only by a colon, which tells the
      ' two reports apart.
      logAThrowEx($"Nerozpoznaná situácia: RspCode host flag vrátilo neznámu hodnotu {responseData2}")
      ' This fallback gives every path a return value. It is reached only when both preceding
      ' logAThrowEx calls return, and then an unknown code yields Neurcene.
      Return eSonetRspCode_HostFlag.Neurcene
   End Function

#End Region


End Class

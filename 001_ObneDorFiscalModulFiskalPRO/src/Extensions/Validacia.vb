' Validates input for a receipt through single checks on IDs, names, quantities, prices, item
' count and payment balance, plus a wrapper pairing a value with its check and a runner over such
' wrappers. Each check reports failure through ZobrazSpravu, which shows a message box or writes
' to debug output depending on the shared ZobrazMessageBox flag. Wrappers built with Vytvor can be
' passed to Validuj, which stops at the first failing check.
Imports System.Windows.Forms
Imports ObneDor.FiscalModul.FiskalPRO.Data

Namespace Extensions
''' <summary>
''' Stores a value with its predicate and defers the predicate until Validuj is called, so checks
''' and their messages happen in the order the runner visits them.
''' </summary>
Public Class ValidujData(Of T) : Implements IValidujData

    Private validacnaFunkcia As Func(Of T, Boolean)

    Sub New(aValidacnaFunkcia As Func(Of T, Boolean), aHodnota As T)
        validacnaFunkcia = aValidacnaFunkcia
        Hodnota = aHodnota
    End Sub

    Public ReadOnly Property Hodnota As T

    Public Function Validuj() As Boolean Implements IValidujData.Validuj
        Return validacnaFunkcia(Hodnota)
    End Function

    ''' <summary>
    ''' Returns the non-generic interface so wrappers over different value types can share one
    ''' collection for Validacia.Validuj.
    ''' </summary>
    Public Shared Function Vytvor(aValidacnaFunkcia As Func(Of T, Boolean), aHodnota As T) As IValidujData
        Return New ValidujData(Of T)(aValidacnaFunkcia, aHodnota)
    End Function

End Class

Public Module Dialog

    ''' <summary>
    ''' Shared by every caller of ZobrazSpravu; while it is False, the default, failures only reach
    ''' Debug output and the user sees nothing.
    ''' </summary>
    Public Property ZobrazMessageBox As Boolean = False

    Public Sub ZobrazSpravu(text As String, Optional typ As MessageBoxIcon = MessageBoxIcon.Error)
        If ZobrazMessageBox Then
            MessageBox.Show(text, "FiskalPRO", MessageBoxButtons.OK, typ)
        Else
            Debug.WriteLine(text)
        End If
    End Sub

End Module

Public Module Validacia

    Public Function IdValidacia(id As String) As Boolean
        Dim aIdValidacia As Boolean = True
        If String.IsNullOrEmpty(id) Then
            ZobrazSpravu("Chýba ID položky!", MessageBoxIcon.Error)
            aIdValidacia = False
        End If
        Return aIdValidacia
    End Function

    Public Function NazovValidacia(nazov As String) As Boolean
        Dim aNazovValidacia As Boolean = True
        If String.IsNullOrEmpty(nazov) Then
            ZobrazSpravu("Chýba názov položky!", MessageBoxIcon.Error)
            aNazovValidacia = False
        End If
        Return aNazovValidacia
    End Function

    ''' <summary>
    ''' Only an upper bound is checked, so zero and negative quantities pass. The decimals test
    ''' compares the value with itself rounded to three places: 1.234 passes, 1.2345 rounds to
    ''' 1.235, leaves 0.0005 and fails.
    ''' </summary>
    Public Function MnozstvoValidacia(mnozstvo As Decimal) As Boolean
        Dim aMnozstvoValidacia As Boolean = True
        If mnozstvo > 999999 Then
            ZobrazSpravu("Množstvo nemôže byť väčšie ako 999 999!", MessageBoxIcon.Error)
            aMnozstvoValidacia = False
        ElseIf Math.Abs(mnozstvo - Math.Round(mnozstvo, 3, MidpointRounding.AwayFromZero)) > 0 Then
            ZobrazSpravu("Množstvo nemôže byť na viac ako 3 desatinné miesta!", MessageBoxIcon.Error)
            aMnozstvoValidacia = False
        End If
        Return aMnozstvoValidacia
    End Function

    ''' <summary>
    ''' Accepted range is above zero up to 999999 inclusive.
    ''' </summary>
    Public Function JednotkovaCenaValidacia(jednotkovaCena As Decimal) As Boolean
        Dim aJednotkovaCenaValidacia As Boolean = True
        If jednotkovaCena <= 0 Then
            ZobrazSpravu("Cena nemôže byť nulová alebo záporná!", MessageBoxIcon.Error)
            aJednotkovaCenaValidacia = False
        ElseIf jednotkovaCena > 999999 Then
            ZobrazSpravu("Cena nemôže byť väčšia ako 999 999!", MessageBoxIcon.Error)
            aJednotkovaCenaValidacia = False
        End If
        Return aJednotkovaCenaValidacia
    End Function

    ''' <summary>
    ''' Checks a line total; accepted range is 0.01 to 9999999 inclusive, so 0.005 fails.
    ''' </summary>
    Public Function CenaValidacia(cena As Decimal) As Boolean
        Dim aCenaValidacia As Boolean = True
        If cena < 0.01D Then
            ZobrazSpravu("Cena krát množstvo nemôže byť menšia ako 0,01!", MessageBoxIcon.Error)
            aCenaValidacia = False
        ElseIf cena > 9999999 Then
            ZobrazSpravu("Cena krát množstvo nemôže byť väčšia ako 9 999 999!", MessageBoxIcon.Error)
            aCenaValidacia = False
        End If
        Return aCenaValidacia
    End Function

    Public Function VratnyObalValidacia(jeMoznyPredajVratneObaly As Boolean) As Boolean
        Dim aVratnyObalValidacia As Boolean = True
        If Not jeMoznyPredajVratneObaly Then
            ZobrazSpravu("Nie je nastavená štvrtá DPH skupina pre používanie vratných obalov!", MessageBoxIcon.Error)
            aVratnyObalValidacia = False
        End If
        Return aVratnyObalValidacia
    End Function

    Public Function ReferenciaValidacia(referencia As String) As Boolean
        Dim aReferenciaValidacia As Boolean = True
        If String.IsNullOrEmpty(referencia) Then
            ZobrazSpravu("Nie je nastavená referencia pre storno položku!", MessageBoxIcon.Error)
            aReferenciaValidacia = False
        End If
        Return aReferenciaValidacia
    End Function

    ''' <summary>
    ''' Accepts 1 to 256 items; an empty collection fails with its own message.
    ''' </summary>
    Public Function PolozkyValidacia(polozky As IReadOnlyCollection(Of TovarovaPolozka)) As Boolean
        Dim aPolozkyValidacia As Boolean = True
        If polozky.Count = 0 Then
            ZobrazSpravu("Pokladničný doklad neobsahuje žiadne položky!", MessageBoxIcon.Error)
            aPolozkyValidacia = False
        ElseIf polozky.Count > 256 Then
            ZobrazSpravu($"Pokladničný doklad obsahuje viac položiek ({polozky.Count}) ako je technický limit (256) zariadenia!", MessageBoxIcon.Error)
            aPolozkyValidacia = False
        End If
        Return aPolozkyValidacia
    End Function

    ''' <summary>
    ''' Passes only on an exact zero difference; any rest, even 0.01, fails and is shown as currency
    ''' in the current culture.
    ''' </summary>
    Public Function SumaPlatbaValidacia(suma As Decimal) As Boolean
        Dim aSumaPlatbaValidacia As Boolean = True
        If suma <> 0 Then
            ZobrazSpravu($"Rozdiel sumy na úhradu {suma:C}!", MessageBoxIcon.Error)
            aSumaPlatbaValidacia = False
        End If
        Return aSumaPlatbaValidacia
    End Function

    ''' <summary>
    ''' Runs checks in collection order and returns at the first False, so later checks neither run
    ''' nor show messages; an empty collection returns True.
    ''' </summary>
    Public Function Validuj(validacneData As IReadOnlyCollection(Of IValidujData)) As Boolean
        For Each d In validacneData
            If Not d.Validuj() Then Return False
        Next
        Return True
    End Function

End Module
End Namespace

' Validates stock cards by adding a catalogue rule and a PLU-number rule to the base card
' validator's rules. The PLU rule passes a card whose PLU is zero or that has no changes.
' Otherwise it searches the card's unit of work for another card with the same positive PLU, and a
' match fails validation with a critical error. A global setting decides whether that search is
' limited to the card's own warehouse.
Imports ObneDor.Fw.Data

''' <summary>
''' Validátor pre kartu skladovú
''' </summary>
Public Class tKartaSkladovaValidator
    Inherits tKartaValidator

    ''' <summary>
    ''' The base rules are registered first, and then the two stock-specific rules are added, each
    ''' bound to this validator.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaSkladKatalog, Me)
        Me.PridajPravidlo(New ValidaciaCisloPLU, Me)
    End Sub

    Public Class ValidaciaSkladKatalog
        Inherits ValidaciaKatalog

        ''' <summary>
        ''' Does nothing while the object is loading, and acts only on new records.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.IsLoading Then Exit Sub
            If BussinessObjekt.NovyZaznam Then
                Dim lKartaSkladova As tKartaSkladova = BussinessObjekt
            End If
        End Sub


    End Class

    Private Class ValidaciaCisloPLU
        Inherits ValidacnePravidlo

        Public Sub New()
            ' Ties this rule's error to the CisloPLU property.
            Me.PropertyName = "CisloPLU"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Číslo PLU už existuje"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets the message and the Critical error type on every run, before any check can
            ' fail.
            Me.NastavDefaultChybu()
            Dim lKarta As tKartaSkladova = BussinessObjekt

            ' A PLU of zero means none is assigned, so it cannot clash.
            If lKarta.CisloPLU = 0 Then Return True

            If Not lKarta.MaZmeny Then Return True

            If Not ValidaciaDuplicityPLU(lKarta.Uow, lKarta) Then Return False

            Return True

        End Function

        Private Function ValidaciaPLUaCISLO(ByVal lUow As UnitOfWorkEcoSun, ByVal lKarta As tKartaSkladova) As Boolean
            If lKarta.Katalog.Cislo = lKarta.CisloPLU.ToString Then Return True
            Dim lCriteria As String = String.Format("{0} > 0 And {1}.{2} = ? ", "CisloPLU", "Katalog", "Cislo")
            Dim lKartaSkladova As tKartaSkladova = lUow.FindObject(Of tKartaSkladova)(DevExpress.Data.Filtering.CriteriaOperator.Parse(lCriteria, lKarta.CisloPLU.ToString))
            If lKartaSkladova Is Nothing Then
                Return True
            Else
                Return False
            End If

        End Function

        ''' <summary>
        ''' Returns True when no other card matches. Example: a card with Oid 5 and PLU 12 in
        ''' warehouse 3, with the setting False, is checked against cards that have PLU 12, an Oid
        ''' other than 5 and warehouse Oid 3.
        ''' </summary>
        Private Function ValidaciaDuplicityPLU(ByVal lUow As UnitOfWorkEcoSun, ByVal lKarta As tKartaSkladova) As Boolean
            Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator
            ' When False, duplicates count only within the same warehouse; otherwise any warehouse
            ' counts.
            If lKarta.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DuplicitaPLUVsetkySklady = False Then
                lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} > 0 And {1} = ? And {2} <> ? And {3}.{4} = ?", "CisloPLU", "CisloPLU", "Oid", "Sklad", "Oid"), lKarta.CisloPLU, lKarta.Oid, lKarta.Sklad.Oid)
            Else
                lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} > 0 And {1} = ? And {2} <> ?", "CisloPLU", "CisloPLU", "Oid"), lKarta.CisloPLU, lKarta.Oid, lKarta.Sklad.Oid)
            End If

            Dim lKartaSkladova As tKartaSkladova = lUow.FindObject(Of tKartaSkladova)(lCriteria)
            If lKartaSkladova Is Nothing Then
                Return True
            Else
                Return False
            End If

        End Function
    End Class
End Class

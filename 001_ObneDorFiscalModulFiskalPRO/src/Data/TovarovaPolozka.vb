Namespace Data
    ''' <summary>
    ''' One line of a receipt. The VAT index is a letter; its rate and the register's VAT number
    ''' follow from the letter and from whether the 2025 rates are in force (today's date). An
    ''' unknown letter is refused when the line is made.
    ''' </summary>
    Public Class TovarovaPolozka
        Public ReadOnly Property Typ As TypPolozka
        Public ReadOnly Property Id As String
        Public ReadOnly Property Nazov As String
        Public ReadOnly Property Mnozstvo As Decimal
        Public ReadOnly Property MernaJednotka As String
        Public ReadOnly Property CenaJednotkova As Decimal
        Public ReadOnly Property DphIndex As Char
        Public ReadOnly Property Poznamka As String
        Public ReadOnly Property ReferenciaVratenie As String

        Public Sub New(aTyp As TypPolozka, aId As String, aNazov As String, aMnozstvo As Decimal, aMernaJednotka As String,
                       aCenaJednotkova As Decimal, aDphIndex As Char, aPoznamka As String, aReferenciaVratenie As String)
            If Not DphIndexy.Contains(aDphIndex) Then Throw New ExceptionDphIndex
            _Typ = aTyp
            _Id = aId
            _Nazov = aNazov
            _Mnozstvo = aMnozstvo
            _MernaJednotka = aMernaJednotka
            _CenaJednotkova = aCenaJednotkova
            _DphIndex = aDphIndex
            _Poznamka = aPoznamka
            _ReferenciaVratenie = aReferenciaVratenie
        End Sub

        ''' <summary>
        ''' Line total rounded to cents, e.g. 3 x 0.333 gives 1.00.
        ''' </summary>
        Public ReadOnly Property CenaSpolu As Decimal
            Get
                Return Ostatne.Round(Mnozstvo * CenaJednotkova, 2)
            End Get
        End Property

        Public ReadOnly Property DphPercento As Decimal
            Get
                If SuNoveSadzby() Then
                    Select Case DphIndex
                        Case "A"c : Return 23
                        Case "B"c : Return 5
                        Case "F"c : Return 19
                        Case "G"c : Return 20
                        Case "H"c : Return 10
                    End Select
                Else
                    Select Case DphIndex
                        Case "A"c : Return 20
                        Case "B"c : Return 10
                    End Select
                End If
                ' C, D and E are 0 %.
                Return 0
            End Get
        End Property

        ''' <summary>
        ''' The register's VAT number: A is 1, B is 2 ... H is 8.
        ''' </summary>
        Public ReadOnly Property DphId As Short
            Get
                Return CShort(AscW(DphIndex) - AscW("A"c) + 1)
            End Get
        End Property

        Private ReadOnly Property DphIndexy As Char()
            Get
                If SuNoveSadzby() Then Return New Char() {"A"c, "B"c, "C"c, "D"c, "E"c, "F"c, "G"c, "H"c}
                Return New Char() {"A"c, "B"c, "C"c, "D"c, "E"c}
            End Get
        End Property

        Private Shared Function SuNoveSadzby() As Boolean
            Return Date.Today >= PokladnicnyDoklad.constDatumNoveSadzbyDph
        End Function

        Public Class ExceptionDphIndex : Inherits Exception
            Public Sub New()
                MyBase.New("Chybný DphIndex!")
            End Sub
        End Class
    End Class
End Namespace

' Holds one finished receipt as a snapshot of its type, reference, business identity, creation
' date, items, per-VAT totals, payments and header and footer text. The properties cannot be
' reassigned, but the list, dictionary and payments are stored by reference, so whoever still
' holds them can change their contents.
Imports ObneDor.FiscalModul.FiskalPRO.Extensions

Namespace Data
    Public Class PokladnicnyDoklad

        Public ReadOnly Property Uid As Guid
        Public ReadOnly Property TypDokladu As TypDokladu
        Public ReadOnly Property Referencia As String
        Public ReadOnly Property IdentifikacneUdaje As IdentifikacneUdajePodnikatela
        Public ReadOnly Property DatumVytvorenia As Date
        Public ReadOnly Property Polozky As List(Of TovarovaPolozka)
        Public ReadOnly Property PolozkyDph As PolozkaDphDictionary
        Public ReadOnly Property Platidla As Platidla
        Public ReadOnly Property TextHlavicky As String
        Public ReadOnly Property TextPaticky As String

        Public Sub New(aTypDokladu As TypDokladu, aReferencia As String,
                aIdentifikacneUdaje As IdentifikacneUdajePodnikatela, aDatumVytvorenia As DateTime,
                aPolozky As List(Of TovarovaPolozka), aPolozkyDph As PolozkaDphDictionary, aPlatidla As Platidla,
                aTextHlavicky As String, aTextPaticky As String)

            ' A fresh Guid on every construction, so two receipts built from identical data still
            ' differ by Uid.
            _Uid = Guid.NewGuid()
            _TypDokladu = aTypDokladu
            _Referencia = aReferencia
            _IdentifikacneUdaje = aIdentifikacneUdaje
            _DatumVytvorenia = aDatumVytvorenia
            _Polozky = aPolozky
            _PolozkyDph = aPolozkyDph
            _Platidla = aPlatidla
            _TextHlavicky = aTextHlavicky
            _TextPaticky = aTextPaticky
        End Sub

        ''' <summary>
        ''' A Const is inlined into every caller at compile time, so changing this date means
        ''' recompiling the code that reads it.
        ''' </summary>
        Public Const constDatumNoveSadzbyDph As Date = #1/1/2025#

    End Class
End Namespace

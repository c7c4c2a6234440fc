Imports ObneDor.EcoSun.Data

' Written from their callers in TerminalEanAndroidDorraTix (.2: the receipt number of a batch row; .3: a row's batch
' and expiry; .4: the bridge call after a document is linked to its production order).
Partial Public Class TerminalEanAndroidDorraTix

    Partial Private Class clsRiadokVystupny
        ''' <summary>The number of the receipt (PE) the row names as its source document; empty for any other source.</summary>
        Public Function GetPrijemka(ByVal pUow As UnitOfWorkEcoSun) As String
            Dim dok As tDoklad = ZdrojovyDoklad(pUow)
            If TypeOf dok Is tDokladPE Then Return CType(dok, tDokladPE).Cislo.ToString()
            Return String.Empty
        End Function

        ''' <summary>The row's batch number (field 18).</summary>
        Public ReadOnly Property SarzaCislo As String
            Get
                Return Sarza
            End Get
        End Property

        ''' <summary>The row's expiry date (field 38); Nothing when the line has none.</summary>
        Public ReadOnly Property PolDatumExp As Date?
            Get
                If DatumExspiracieUDI = Date.MinValue Then Return Nothing
                Return DatumExspiracieUDI
            End Get
        End Property
    End Class
End Class

''' <summary>Numbered actions the windows bridge of the Fenrevel module (MostikWin.VolajVolbu) is asked for.</summary>
Public Enum eMostikTypVolba
    ''' <summary>Finish or reopen the production order the document belongs to (MostikParams.VolaciObjekt: its Oid;
    ''' the answer in MostikParams.Odpoved). The Fenrevel bridge of this version does not handle it yet.</summary>
    DokNedokVyroba = 100
End Enum

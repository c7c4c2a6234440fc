Imports System.Text.RegularExpressions

Partial Public Class SqlManager

    Partial Public Class SqlDbNastroje

        ''' <summary>
        ''' Poradie objektov pre skript: objekt ide až po objektoch zo zoznamu, ktorých meno jeho definícia
        ''' spomína (pohľad nad pohľadom, funkcia volaná v procedúre). Inak ostáva dané poradie; objekty
        ''' v kruhu idú v danom poradí.
        ''' </summary>
        Public Function ZoraditDefinicie(objekty As List(Of SqlDbObjekt), definicie As Dictionary(Of SqlDbObjekt, String)) As List(Of SqlDbObjekt)
            Dim zavislosti As New Dictionary(Of SqlDbObjekt, List(Of SqlDbObjekt))
            For Each o In objekty
                Dim def As String = Nothing
                definicie.TryGetValue(o, def)
                zavislosti(o) = objekty.Where(Function(x) x IsNot o AndAlso SpominaMeno(def, x.Nazov)).ToList
            Next
            Dim vysledok As New List(Of SqlDbObjekt)
            Dim zostava As New List(Of SqlDbObjekt)(objekty)
            Do While zostava.Count > 0
                Dim dalsi = zostava.FirstOrDefault(Function(o) zavislosti(o).All(Function(z) vysledok.Contains(z)))
                If dalsi Is Nothing Then dalsi = zostava(0)
                vysledok.Add(dalsi)
                zostava.Remove(dalsi)
            Loop
            Return vysledok
        End Function

        ''' <summary>Či text spomína meno ako celé slovo (aj v `spätných` úvodzovkách).</summary>
        Private Shared Function SpominaMeno(text As String, nazov As String) As Boolean
            If String.IsNullOrEmpty(text) OrElse String.IsNullOrEmpty(nazov) Then Return False
            Return Regex.IsMatch(text, "(?<![\w$])`?" & Regex.Escape(nazov) & "`?(?![\w$])", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>
        ''' Definícia MySQL objektu pre export: pri bezDefiner bez klauzuly DEFINER=používateľ@hostiteľ, aby sa
        ''' skript dal spustiť na inom serveri pod iným používateľom. Prázdna definícia alebo komentár ostáva.
        ''' </summary>
        Public Shared Function MySqlDefiniciaPreExport(definicia As String, bezDefiner As Boolean) As String
            If String.IsNullOrWhiteSpace(definicia) OrElse Not bezDefiner Then Return definicia
            Return Regex.Replace(definicia, "\s+DEFINER\s*=\s*(`[^`]*`|'[^']*'|""[^""]*""|[^\s@]+)@(`[^`]*`|'[^']*'|""[^""]*""|[^\s]+)", "", RegexOptions.IgnoreCase)
        End Function

    End Class

End Class

Imports System.IO
Imports DevExpress.Xpo

' s17g002cl: members of another version's catalogue card that 002's uPanelGridKatalog calls. In this version a card's
' parameters are its Parametre (tKatalogParameter: parameter + value) and its pictures are the files named by its number
' in the "Karty" picture folder (Obrazky).
Partial Public Class tKatalog

    ''' <summary>The parameter (tParameterPolozka Oid) whose value SetHodnota writes (bulk "add a value of a parameter").</summary>
    <NonPersistent>
    Public Property IdParameterPolozka As Guid

    ''' <summary>The code of that parameter (tParameterPolozka.Idparam), kept with it.</summary>
    <NonPersistent>
    Public Property Idparam As String

    ''' <summary>The card's line of the parameter, added (next order) when the card has none.</summary>
    Public Function DajAleboPridajParameter(lParameter As tParameterPolozka) As tKatalogParameter
        Dim lRiadok = Parametre.FirstOrDefault(Function(x) x.Parameter IsNot Nothing AndAlso x.Parameter.Oid = lParameter.Oid)
        If lRiadok Is Nothing Then
            ' as uPanelGridParameterPolozka adds a card's parameter line
            lRiadok = New tKatalogParameter(Uow)
            CType(lRiadok, XPObjectBase).Oid = Guid.NewGuid
            lRiadok.Parameter = lParameter
            lRiadok.Poradie = Parametre.Count + 1
            lRiadok.Katalog = Me
            Parametre.Add(lRiadok)
        End If
        Return lRiadok
    End Function

    ''' <summary>Writes the value of the parameter IdParameterPolozka on the card (its line is added when missing).</summary>
    Public Sub SetHodnota(lHodnota As String)
        Dim lParameter = Session.GetObjectByKey(Of tParameterPolozka)(IdParameterPolozka)
        If lParameter Is Nothing Then Exit Sub
        DajAleboPridajParameter(lParameter).Hodnota = lHodnota
    End Sub

    ''' <summary>
    ''' Puts a picture file among the card's pictures: copied into the "Karty" picture folder under lNazov (the card's
    ''' pictures are found by name there); a file already there under that name stays as it is. lPopis: this version keeps
    ''' no picture descriptions.
    ''' </summary>
    Public Sub PridatObrazok(lCesta As String, lNazov As String, lPopis As String)
        Dim lAdresar As String = Path.Combine(If(AplikaciaDataEcoSun.NastaveniaFw.Global.CestaPreObrazky.IsNotEmpty, AplikaciaDataEcoSun.NastaveniaFw.Global.CestaPreObrazky, AplikaciaDataEcoSun.Cesty.Adresar), "Karty")
        Dim lCiel As String = Path.Combine(lAdresar, lNazov)
        If String.Equals(Path.GetFullPath(lCesta), Path.GetFullPath(lCiel), StringComparison.OrdinalIgnoreCase) Then Exit Sub
        Directory.CreateDirectory(lAdresar)
        File.Copy(lCesta, lCiel, True)
    End Sub

End Class

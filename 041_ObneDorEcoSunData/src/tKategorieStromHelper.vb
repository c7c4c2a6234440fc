' Turns a catalog's checked categories, kept as semicolon-separated Oids in CheckedOid, into
' e-shop path strings such as "A > B > C". Each checked tKategorieStrom is loaded, the walk starts
' at those marked Hlavny, and it descends through Deti, emitting the path to every checked node.
' The three fields carry the current prefix, separator and result across the recursion, so every
' call resets them and one instance must not build two lists at once.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NonPersistent()>
Public Class tKategorieStromHelper

    Private eshopFormat_aktualnyOutput As String
    Private eshopFormat_oddelovac As String
    Private eshopFormat_output As List(Of String)

    Public Function DajMultikategorieKataloguVEshopovomFormate(kat As tKatalog) As List(Of String)
        ' An empty CheckedOid gives an empty list without touching the database.
        If kat?.CheckedOid.IsEmpty() = True Then
            Return New List(Of String)
        End If

        Me.eshopFormat_aktualnyOutput = String.Empty
        Me.eshopFormat_oddelovac = " > "
        Me.eshopFormat_output = New List(Of String)

        Dim zoznamKategoriiStromu As New List(Of tKategorieStrom)
        ' Each entry is trimmed and parsed to a Guid; one query runs per entry, and Oids with no
        ' matching category are dropped.
        Dim listCO As String() = kat.CheckedOid.Split(";"c)
        For Each itemCO As String In listCO
            Dim rst As Guid = itemCO.Trim().ToGuid()
            Dim xpqStrom As New XPQuery(Of tKategorieStrom)(kat.Uow)
            Dim strom = xpqStrom.Where(Function(x) x.Oid = rst).FirstOrDefault()
            If strom IsNot Nothing Then
                zoznamKategoriiStromu.Add(strom)
            End If
        Next

        ' Only root categories flagged Hlavny start the walk, so a checked child is reached only
        ' through a checked chain from such a root.
        Dim hlavneStromy = From x In zoznamKategoriiStromu Where x.Hlavny = True
        Me.EshopFormat_RekurzivneVytvorOutput(hlavneStromy, kat.CheckedOid)

        Return Me.eshopFormat_output
    End Function

    ' rekurzivna metoda, ktora vytvori output oddeleny oddelovacom. 
    ' @param oidChecknutychKategorii -- napr. Oid kategorie, ktora sa ma zahrnut do vystupu (pri multiselect to moze byt viac)
    Private Sub EshopFormat_RekurzivneVytvorOutput(strom As IEnumerable(Of tKategorieStrom), oidChecknutychKategorii As String)

        Dim aktualnyOutpusVyssejRekurzie As String = ""
        For Each itemStrom As tKategorieStrom In strom
            ' The test is a substring search in the raw CheckedOid text, and an unchecked node
            ' also cuts off its whole subtree.
            If oidChecknutychKategorii.Contains(itemStrom.Oid.ToString()) = False Then
                ' ak kategoria nema byt uvedeny ani s jeho child zaznamami, tak preskoc
                Continue For
            End If

            ' The parent prefix is saved and restored after the child walk so siblings share it,
            ' e.g. " > A" plus child B gives " > A > B", then returns to " > A".
            aktualnyOutpusVyssejRekurzie = Me.eshopFormat_aktualnyOutput
            Me.eshopFormat_aktualnyOutput = String.Format("{0}{1}{2}", Me.eshopFormat_aktualnyOutput, Me.eshopFormat_oddelovac, itemStrom.Nazov)
            Me.EshopFormat_AddOutput()
            Me.EshopFormat_RekurzivneVytvorOutput(itemStrom.Deti, oidChecknutychKategorii)
            Me.eshopFormat_aktualnyOutput = aktualnyOutpusVyssejRekurzie
        Next

        ' Clears the shared prefix when a level finishes; the caller restores its own prefix right
        ' after the recursive call returns.
        Me.EshopFormat_CleanOutput()
    End Sub

    Private Sub EshopFormat_AddOutput()
        If Me.eshopFormat_aktualnyOutput.IsNotEmpty() Then
            Dim tt As String = Me.eshopFormat_aktualnyOutput
            If tt.StartsWith(Me.eshopFormat_oddelovac) Then
                ' Drops the leading three-character " > " added before the first name, e.g. " > A
                ' > B" becomes "A > B".
                tt = tt.Substring(3)
            End If
            If tt.EndsWith(Me.eshopFormat_oddelovac) Then
                tt = tt.ReplaceLast(Me.eshopFormat_oddelovac, String.Empty)
            End If

            ' A path already in the list is not added again.
            If Me.eshopFormat_output.Contains(tt) = False Then
                Me.eshopFormat_output.Add(tt)
            End If
        End If
    End Sub

    Private Sub EshopFormat_CleanOutput()
        Me.eshopFormat_aktualnyOutput = String.Empty
    End Sub

End Class

' Written from the callers in ImportExcel's other files (another version's import routines): the handler type of the
' ImportLog event (ImportExcel.2 raises it with each log line and False; FormRocna's handler ImportLog(info1, ByRef
' prerusit) has this form), the two kinds of legal files ImportExcel.5 imports, and the three kinds of payment
' ImportExcel.6 tells apart when it imports the payments of a balance list; and the levels of the training typization
' ImportExcel.7 imports (ImportXlsTypizaciaSkoleni: type of training, kind of training with its validity in months,
' type of certificate, category of certificate, each level under the one before it).
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Partial Public Class ImportExcel

    ''' <summary>One line of the import log; a handler may set prerusit to ask for the import to stop.</summary>
    Public Delegate Sub ImportLogEventHandler(ByVal info1 As String, ByRef prerusit As Boolean)

    ''' <summary>Which list of a legal file's parties is imported (ImportXlsSpisyKlientiProtistrany).</summary>
    Public Enum eSpisTyp
        Klient
        Protistrana
    End Enum

    ''' <summary>A payment in the home currency, a foreign one with its own exchange difference, or a foreign one without.</summary>
    Public Enum eTypUhrady
        Tuzemska
        Zahranicna_bez_KR
        Zahranicna_s_KR
    End Enum

    ''' <summary>The record type of level j of the typization (0 type of training ... 3 category of certificate).</summary>
    Private Function DajTypZaznamu(ByVal j As Integer) As Type
        Select Case j
            Case 0 : Return GetType(tTypSkolenie)
            Case 1 : Return GetType(tDruhSkolenie)
            Case 2 : Return GetType(tTypOsvedcenie)
            Case Else : Return GetType(tKategoriaOsvedcenie)
        End Select
    End Function

    ''' <summary>The member of a level's record that holds the record of the level above it ("" for the top level).</summary>
    Private Shared Function DajClenRodica(ByVal pTyp As Type) As String
        If pTyp Is GetType(tDruhSkolenie) Then Return NameOf(tDruhSkolenie.TypSkolenia)
        If pTyp Is GetType(tTypOsvedcenie) Then Return NameOf(tTypOsvedcenie.DruhSkolenia)
        If pTyp Is GetType(tKategoriaOsvedcenie) Then Return NameOf(tKategoriaOsvedcenie.TypOsvedcenia)
        Return String.Empty
    End Function

    ''' <summary>The record of type pTyp named pNazov under pRodic (the top level has none); Nothing when there is none.</summary>
    Private Function NajdiRodica(ByVal pTyp As Type, ByVal pNazov As String, ByVal pRodic As Object, ByVal pUow As UnitOfWorkEcoSun) As Object
        Dim clen As String = DajClenRodica(pTyp)
        If clen.Length = 0 OrElse pRodic Is Nothing Then
            Return pUow.FindObject(pTyp, CriteriaOperator.Parse("Nazov = ?", pNazov))
        End If
        Return pUow.FindObject(pTyp, CriteriaOperator.Parse(String.Format("Nazov = ? And {0} = ?", clen), pNazov, pRodic))
    End Function

    ''' <summary>A new record of type pTyp named pNazov under pRodic; a kind of training gets its validity in months.</summary>
    Private Function VytvorObejektSkolenia(ByVal pTyp As Type, ByVal pNazov As String, ByVal pUow As UnitOfWorkEcoSun, ByVal pRodic As Object, ByVal pPlatnostVMesiacoch As Integer) As Object
        Dim zaznam = DirectCast(Activator.CreateInstance(pTyp, pUow), XPObjectObneDor)
        zaznam.SetMemberValue("Nazov", pNazov)
        Dim clen As String = DajClenRodica(pTyp)
        If clen.Length > 0 AndAlso pRodic IsNot Nothing Then zaznam.SetMemberValue(clen, pRodic)
        If pTyp Is GetType(tDruhSkolenie) Then DirectCast(zaznam, tDruhSkolenie).Platnost = pPlatnostVMesiacoch
        zaznam.Save()
        Return zaznam
    End Function

    ''' <summary>The levels of one row, as the progress window shows them ("type / kind / ...", empty levels left out).</summary>
    Private Shared Function VratRetazecSkolenia(ByVal pStlpce As List(Of String)) As String
        Return String.Join(" / ", pStlpce.Where(Function(x) Not String.IsNullOrEmpty(x)))
    End Function

End Class

' Locks and unlocks database records, identified by type and Oid, through tZamok entries managed
' by ZamokData. Zamkni first checks for an existing lock. If the lock is not the current user's
' own very recent one, the user is asked through Info.Blokovanie what to do. Depending on that
' answer, the lock is overridden, the call is retried recursively, a system message is sent to the
' lock owner, or the call gives up. Odomkni deletes only the current user's lock entries for the
' record.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class ZamokWin
    Public Const TichyRezimPocetOpakovani As Integer = 3

    Public Shared Function Zamkni(Zaznam As XPObjectObneDor, lAplikaciaData As AplikaciaData) As Boolean
        Return Zamkni(Zaznam.GetType, Zaznam.Oid, lAplikaciaData)
    End Function

    Public Shared Function Zamkni(Tabulka As Type, Oid As Guid, lAplikaciaData As AplikaciaData) As Boolean
        Dim lZamok As tZamok = Nothing
        Dim lVysledok As Info.eBlokovanieVysledok = Info.eBlokovanieVysledok.Null
        Dim ElapsedSeconds As Double = 0

        ' JeZamknuty fills lZamok with the existing lock, if one is found.
        If ZamokData.JeZamknuty(Tabulka, Oid, lZamok, lAplikaciaData) Then
            If lZamok IsNot Nothing Then
                If lZamok.Uzivatel.Oid.Equals(lAplikaciaData.AktualnyUzivatel.Oid) Then
                    If lZamok.Instancia.Equals(HeartBeat.Instancia) Then
                        ' Server time is compared with the lock's time. For example, a lock at
                        ' 100.0 s checked at 101.5 s gives 1.5, which is under 2. A lock by the
                        ' same user and instance that recent is treated as a double click and
                        ' refused without asking.
                        ElapsedSeconds = (ZamokData.ServereTime - lZamok.DatumCas).TotalSeconds
                        If ElapsedSeconds < 2 Then 'Double Click, Test Performance / GUI
                            lVysledok = Info.eBlokovanieVysledok.JeDoubleClick
                        End If
                    End If
                End If
            End If
            If lVysledok = Info.eBlokovanieVysledok.Null Then
                lVysledok = Info.Blokovanie(lZamok.Uzivatel, lZamok.DatumCas, "", "")
            End If


            ' ZamokIgnorujVyvojar removes the existing lock and falls through to write a new one,
            ' as does any value not listed here. Opakovat and Preverit retry recursively, with no
            ' limit on depth.
            Select Case lVysledok
                Case Info.eBlokovanieVysledok.ZamokIgnorujVyvojar
                    ZamokData.ZapisOdomkni(Tabulka, Oid, lAplikaciaData)
                Case Info.eBlokovanieVysledok.JeDoubleClick
                    Return False
                Case Info.eBlokovanieVysledok.Preverit
                    ' Locks of sessions that are no longer alive are released before the retry. If
                    ' that fails, the lock attempt fails.
                    If ZamokData.OdomkniVsetkoNezive(lAplikaciaData) Then
                        Return ZamokWin.Zamkni(Tabulka, Oid, lAplikaciaData)
                    Else
                        Return False
                    End If
                Case Info.eBlokovanieVysledok.Opakovat
                    Return ZamokWin.Zamkni(Tabulka, Oid, lAplikaciaData)
                Case Info.eBlokovanieVysledok.PoslatSpravu
                    SystemoveSpravy.VytvoritNovu(lZamok.Uzivatel, lAplikaciaData)
                    Return False
                Case Info.eBlokovanieVysledok.Zrusit
                    Return False
            End Select
        End If
        ZamokData.ZapisZamkni(Tabulka, Oid, lAplikaciaData)
        Return True
    End Function

    Public Shared Function Odomkni(Zaznam As XPObjectObneDor, lAplikaciaData As AplikaciaData) As Boolean
        If Zaznam Is Nothing Then Return True
        Return Odomkni(Zaznam.GetType, Zaznam.Oid, lAplikaciaData)
    End Function

    ''' <summary>
    ''' Returns True in every path. Nothing is deleted when there is no current user or no matching
    ''' lock. The match uses Type.Name, not the full type name, together with the current user's
    ''' Oid.
    ''' </summary>
    Public Shared Function Odomkni(Tabulka As Type, Oid As Guid, lAplikaciaData As AplikaciaData) As Boolean
        If lAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            Using Uow = New UnitOfWorkSun(lAplikaciaData)
                Dim Zamok = New XPCollection(Of tZamok)(Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("[ObjektOid] = ? And [Tabulka] = ? And [Uzivatel] = ?", Oid, Tabulka.Name, lAplikaciaData.AktualnyUzivatel.Oid), New DevExpress.Xpo.SortProperty() {})
                If Zamok.Count = 0 Then
                    Return True
                End If
                Uow.Delete(Zamok)
                Uow.CommitChanges()
                ' Pack is called on the tZamok table only after the delete has been committed.
                SqlDataHelper.Pack(GetType(tZamok), Uow)
            End Using
        End If
        Return True
    End Function
End Class

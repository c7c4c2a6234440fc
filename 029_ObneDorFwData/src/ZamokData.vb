' Keeps record locks and module locks as tZamok rows, and judges whether a lock's owner is still
' running from the age of that user's tHeartBeat row, measured against server time. Zamkni polls
' JeZamknuty up to PocetOpakovani times before writing a row through ZapisZamkni, and Odomkni
' removes the current user's rows for that record. The checking functions delete a lock whose
' owner has no heartbeat within 60 seconds, so stale locks disappear as soon as someone checks
' them. Module locks count nested openings in PocetInstancii, which ZamkniModul raises and
' OdomkniModul lowers.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Public Class ZamokData

    Public Const UzivatelZije_Interval As Double = 30
    Public Const UzivatelZije_IntervalNasobok As Double = 2
    ''' <summary>
    ''' Zamkni checks at most this many times and sleeps one second after each busy check, so a
    ''' record that stays held is given up after three checks and about three seconds.
    ''' </summary>
    Public Const PocetOpakovani As Integer = 3

    ''' <summary>
    ''' Seconds between server time and the heartbeat last examined by UzivatelZije. Each call
    ''' resets it to 0 first, and it stays 0 when the user has no heartbeat. Because it is shared,
    ''' concurrent calls overwrite each other's value.
    ''' </summary>
    Public Shared CakanyCas As Double = 0
    Public Shared ServereTime As Date

    ''' <summary>
    ''' Writes one lock row with a raw INSERT in the dialect of the configured engine. If that
    ''' throws for any reason, it writes the same row again through a tZamok object in a new unit of
    ''' work, and errors from that second attempt reach the caller. It does not look for an existing
    ''' lock; Zamkni does that first.
    ''' </summary>
    Public Shared Sub ZapisZamkni(Tabulka As Type, Oid As Guid, lAplikaciaData As AplikaciaData)

        Dim unitTemp As UnitOfWorkSun = Nothing
        Dim zamokTemp As tZamok
        Dim nameTable As String = "tZamok"
        ' The SQL paths store this Oid, or Guid.Empty without a current user, while the object
        ' path assigns whatever AktualnyUzivatel returns for its own unit of work.
        Dim ActualUzivatel As Guid
        If lAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            ActualUzivatel = lAplikaciaData.AktualnyUzivatel.Oid
        Else
            ActualUzivatel = Guid.Empty
        End If
        Try

            ' Firebird needs the quoted identifiers to match the mixed-case names. The timestamp
            ' comes from the server and is formatted as year-month-day with a 24-hour clock and no
            ' fractional seconds.
            If lAplikaciaData.SQLEngine = eSQLEngineType.Firebird Then
                lAplikaciaData.UowStlpce.ExecuteNonQuery(String.Format("insert into ""tZamok""(""Oid"",""Tabulka"",""sPcName"",""ObjektOid"",""Uzivatel"",""Instancia"",""DatumCas"") values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}');", Guid.NewGuid, Tabulka.Name, HeartBeat.PcName, Oid, ActualUzivatel, HeartBeat.Instancia, VratServerDatumCas(lAplikaciaData.UowStlpce).ToString("yyyy-MM-dd HH:mm:ss")))

            ElseIf lAplikaciaData.SQLEngine = eSQLEngineType.MSSQL Then
                ' CONVERT style 121 makes SQL Server read the literal in the canonical yyyy-mm-dd
                ' hh:mi:ss form instead of depending on its language settings.
                lAplikaciaData.UowStlpce.ExecuteNonQuery(String.Format("insert into {0} (Oid, Tabulka, sPcName, ObjektOid, Uzivatel, Instancia, DatumCas) values ('{1}', '{2}', '{3}', '{4}', '{5}', '{6}', CONVERT(DateTime, '{7}', 121));", nameTable, Guid.NewGuid, Tabulka.Name, HeartBeat.PcName, Oid, ActualUzivatel, HeartBeat.Instancia, VratServerDatumCas(lAplikaciaData.UowStlpce).ToString("yyyy-MM-dd HH:mm:ss")))
            Else
                ' Other engines get the same columns, with the timestamp as a plain quoted string.
                lAplikaciaData.UowStlpce.ExecuteNonQuery(String.Format("insert into {0} (Oid, Tabulka, sPcName, ObjektOid, Uzivatel, Instancia, DatumCas) values ('{1}', '{2}', '{3}', '{4}', '{5}', '{6}', '{7}');", nameTable, Guid.NewGuid, Tabulka.Name, HeartBeat.PcName, Oid, ActualUzivatel, HeartBeat.Instancia, VratServerDatumCas(lAplikaciaData.UowStlpce).ToString("yyyy-MM-dd HH:mm:ss")))
            End If
        Catch ex As Exception
            ' In this fallback path the unit of work is disposed in Finally whether or not the
            ' commit succeeds.
            unitTemp = New UnitOfWorkSun(lAplikaciaData)
            Try
                zamokTemp = New tZamok(unitTemp)
                zamokTemp.Tabulka = Tabulka.Name
                zamokTemp.ObjektOid = Oid
                zamokTemp.Uzivatel = lAplikaciaData.AktualnyUzivatel(unitTemp)
                zamokTemp.Instancia = HeartBeat.Instancia
                zamokTemp.sPcName = HeartBeat.PcName
                zamokTemp.DatumCas = VratServerDatumCas(unitTemp)
                zamokTemp.Save()
                unitTemp.CommitChanges()
            Finally
                If unitTemp IsNot Nothing Then unitTemp.Dispose()
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Creates a module lock for the current user with PocetInstancii set to 1. The module name
    ''' goes into Tabulka and ModId into DruhZamku, and no object Oid is set. System sessions return
    ''' without writing.
    ''' </summary>
    Public Shared Sub ZapisZamkniModul(Modul As String, ModId As String, lAplikaciaData As AplikaciaData)

        Dim zamokModul As tZamok
        If lAplikaciaData.IsSystem Then Exit Sub
        Using uowZamok As New UnitOfWorkSun(lAplikaciaData)
            zamokModul = New tZamok(uowZamok)
            zamokModul.Tabulka = Modul
            zamokModul.Uzivatel = lAplikaciaData.AktualnyUzivatel(uowZamok)
            zamokModul.Instancia = HeartBeat.Instancia
            zamokModul.PocetInstancii = 1
            zamokModul.DruhZamku = ModId
            zamokModul.DatumCas = VratServerDatumCas(uowZamok)

            zamokModul.Save()
            uowZamok.CommitChanges()
        End Using

    End Sub

    ''' <summary>
    ''' Deletes only rows that match the record, its type name and the current user, so other users'
    ''' locks on the same record stay. Nothing happens when there is no current user, and the count
    ''' query lets it return before issuing a delete when the user holds no lock.
    ''' </summary>
    Public Shared Sub ZapisOdomkni(Tabulka As Type, Oid As Guid, lAplikaciaData As AplikaciaData)
        Dim PocetLokovani As Integer
        If lAplikaciaData.AktualnyUzivatel IsNot Nothing Then

            Try
                If lAplikaciaData.SQLEngine = eSQLEngineType.Firebird Then
                    PocetLokovani = CInt(lAplikaciaData.UowStlpce.ExecuteScalar(String.Format("select count(""ObjektOid"") from ""tZamok"" where ""ObjektOid""='{0}' and ""Tabulka""='{1}' and ""Uzivatel""='{2}'", Oid, Tabulka.Name, lAplikaciaData.AktualnyUzivatel.Oid)))
                Else
                    PocetLokovani = CInt(lAplikaciaData.UowStlpce.ExecuteScalar(String.Format("select count(ObjektOid) from tZamok where ObjektOid='{0}' and Tabulka='{1}' and Uzivatel='{2}'", Oid, Tabulka.Name, lAplikaciaData.AktualnyUzivatel.Oid)))
                End If

                If PocetLokovani = 0 Then Exit Sub
                If lAplikaciaData.SQLEngine = eSQLEngineType.Firebird Then
                    ' The delete runs through ExecuteScalar, and its result is ignored.
                    lAplikaciaData.UowStlpce.ExecuteScalar(String.Format("delete from ""tZamok"" where ""ObjektOid""='{0}' and ""Tabulka""='{1}' and ""Uzivatel""='{2}'", Oid, Tabulka.Name, lAplikaciaData.AktualnyUzivatel.Oid))
                Else
                    lAplikaciaData.UowStlpce.ExecuteScalar(String.Format("delete from tZamok where ObjektOid='{0}' and Tabulka='{1}' and Uzivatel='{2}'", Oid, Tabulka.Name, lAplikaciaData.AktualnyUzivatel.Oid))
                End If


            Catch ex As Exception
                ' If either SQL statement throws, the same filter is applied through XPO criteria
                ' and the matching objects are deleted in a new unit of work.
                Dim zamokyColl As XPCollection(Of tZamok)
                Using uowEx As New UnitOfWorkSun(lAplikaciaData)
                    zamokyColl = New XPCollection(Of tZamok)(uowEx, CriteriaOperator.Parse("[ObjektOid] = ? And [Tabulka] = ? And [Uzivatel] = ?",
                                                                                    Oid, Tabulka.Name, lAplikaciaData.AktualnyUzivatel.Oid))
                    If zamokyColl.Count = 0 Then Exit Sub
                    uowEx.Delete(zamokyColl)
                    uowEx.CommitChanges()
                End Using
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Releases one opening of a module. The first matching row's PocetInstancii drops by one, and
    ''' once it falls below 1 every matching row for this user, module and ModId is deleted. For
    ''' example, a count of 2 becomes 1 and is saved, and the next call takes it to 0 and removes
    ''' the rows. Without a current user or a matching row nothing changes.
    ''' </summary>
    Public Shared Sub ZapisOdomkniModul(Modul As String, ModId As String, lAplikaciaData As AplikaciaData)
        Dim zamokiModul As tZamok
        Dim zamokModulCollection As XPCollection(Of tZamok)

        Using uowZamok As New UnitOfWorkSun(lAplikaciaData)

            If lAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                Dim criteria As CriteriaOperator = CriteriaOperator.Parse("[DruhZamku] = ? And [Tabulka] = ? And [Uzivatel] = ?", ModId, Modul, lAplikaciaData.AktualnyUzivatel.Oid)
                zamokModulCollection = New XPCollection(Of tZamok)(uowZamok, criteria)
                If zamokModulCollection.Count = 0 Then Exit Sub

                zamokiModul = zamokModulCollection.Item(0)

                zamokiModul.PocetInstancii -= 1

                ' Testing for below 1 rather than equal to 0 also covers rows whose count was
                ' already 0 or negative.
                If zamokiModul.PocetInstancii < 1 Then
                    uowZamok.Delete(zamokModulCollection)
                    uowZamok.CommitChanges()
                    SqlDataHelper.Pack(GetType(tZamok), uowZamok)
                Else
                    uowZamok.CommitChanges()
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Deletes every lock of the given user, record and module locks alike and from every instance.
    ''' Nothing, or a user with no locks, returns without a commit.
    ''' </summary>
    Public Shared Sub OdomkniVsetko(lAplikaciaData As AplikaciaData, luzivatel As tUzivatel)

        Dim Zamoky As XPCollection(Of tZamok)
        If luzivatel Is Nothing Then Exit Sub
        Using unit As New UnitOfWorkSun(lAplikaciaData)
            Zamoky = New XPCollection(Of tZamok)(unit, CriteriaOperator.Parse("[Uzivatel] = ?", luzivatel.Oid))
            If Zamoky.Count = 0 Then Exit Sub
            unit.Delete(Zamoky)
            unit.CommitChanges()
            SqlDataHelper.Pack(GetType(tZamok), unit)
        End Using
    End Sub

    ''' <summary>
    ''' Sweeps all lock rows and returns True if any was deleted, committing all deletions together.
    ''' A row is removed when it has no user, when it belongs to the current user but another
    ''' instance, or when UzivatelZije reports its owner dead. Without a current user, or with no
    ''' rows, it returns False.
    ''' </summary>
    Public Shared Function OdomkniVsetkoNezive(lAplikaciaData As AplikaciaData) As Boolean
        OdomkniVsetkoNezive = False
        Dim Zamoky As XPCollection(Of tZamok)
        Dim Uzivatel As tUzivatel = Nothing
        Dim UzivatelLive As Boolean = False
        If lAplikaciaData.AktualnyUzivatel Is Nothing Then Exit Function
        Using unit As New UnitOfWorkSun(lAplikaciaData)
            Zamoky = New XPCollection(Of tZamok)(unit)
            If Zamoky.Count = 0 Then Exit Function

            ' Iterates over a copy so that deleting rows cannot disturb the enumeration of the
            ' collection.
            For Each tmp As tZamok In (New ArrayList(Zamoky))
                UzivatelLive = True
                If tmp.Uzivatel Is Nothing Then
                    UzivatelLive = False
                    tmp.Delete()
                    OdomkniVsetkoNezive = True
                Else
                    If Not tmp.Uzivatel.Equals(Uzivatel) Then
                        Uzivatel = tmp.Uzivatel
                        ' With Prihlasovanie True, the answer depends only on the heartbeat's age.
                        UzivatelLive = UzivatelZije(Uzivatel.Oid, tmp.Instancia, lAplikaciaData, True)
                    End If
                    ' The current user's locks from other instances are removed even while the
                    ' user is alive, leaving only this instance's locks for that user.
                    If tmp.Uzivatel.Oid.Equals(lAplikaciaData.AktualnyUzivatel.Oid) And Not tmp.Instancia.Equals(HeartBeat.Instancia) Then
                        tmp.Delete()
                        OdomkniVsetkoNezive = True
                    End If
                    If UzivatelLive = False Then
                        tmp.Delete()
                        OdomkniVsetkoNezive = True
                    End If
                End If
            Next
            unit.CommitChanges()
            SqlDataHelper.Pack(GetType(tZamok), unit)
        End Using
    End Function

    Public Shared Function Zamkni(Zaznam As XPObjectBase, lAplikaciaData As AplikaciaData) As Boolean
        Return Zamkni(Zaznam.GetType, Zaznam.Oid, lAplikaciaData)
    End Function
    ''' <summary>
    ''' Polls JeZamknuty, where any live owner, the current user included, counts as holding the
    ''' lock, and writes a new lock only once the record is found free. A stale lock met during
    ''' polling is deleted by JeZamknuty, so the next check sees the record as free.
    ''' </summary>
    Public Shared Function Zamkni(Tabulka As Type, Oid As Guid, lAplikaciaData As AplikaciaData) As Boolean

        Dim zamok As Boolean
        Dim RetZamok2 As tZamok = Nothing
        Dim Opakovanie As Integer = 0
        Do
            zamok = JeZamknuty(Tabulka, Oid, RetZamok2, lAplikaciaData)
            If zamok Then
                Opakovanie += 1
                Threading.Thread.Sleep(1000)
            End If
        Loop Until zamok = False Or Opakovanie >= PocetOpakovani
        If zamok Then
            Zamkni = False
        Else
            ZapisZamkni(Tabulka, Oid, lAplikaciaData)
        End If
    End Function
    ''' <summary>
    ''' Turns the enum into the upper-case trimmed name that ZamkniModul stores, so both sides match
    ''' the same Tabulka value.
    ''' </summary>
    Public Shared Sub OdomkniModul(Modul As eAplikaciaTyp, ModId As String, lAplikaciaData As AplikaciaData)
        ZapisOdomkniModul(Modul.ToString.ToUpper.Trim, ModId, lAplikaciaData)
    End Sub
    ''' <summary>
    ''' Passes the name unchanged, so it must already be in the upper-case form ZamkniModul writes.
    ''' </summary>
    Public Shared Sub OdomkniModul(Modul As String, ModId As String, lAplikaciaData As AplikaciaData)
        ZapisOdomkniModul(Modul, ModId, lAplikaciaData)
    End Sub
    ''' <summary>
    ''' Returns how many openings of this module the current user now holds. A live existing lock
    ''' has its counter raised inside JeZamknutyModul and that value is returned, for example 2 on
    ''' the second opening. Otherwise, including after a stale lock was deleted, a new row is
    ''' written and 1 is returned.
    ''' </summary>
    Public Shared Function ZamkniModul(Modul As eAplikaciaTyp, ModId As String, lAplikaciaData As AplikaciaData) As Integer
        Dim ZamokNavrat As tZamok = Nothing
        Dim modulen As String = Modul.ToString.ToUpper.Trim
        JeZamknutyModul(modulen, ModId, ZamokNavrat, lAplikaciaData, True)
        If ZamokNavrat IsNot Nothing Then
            Return ZamokNavrat.PocetInstancii
        Else
            ZapisZamkniModul(modulen, ModId, lAplikaciaData)
            Return 1
        End If
    End Function
    Public Shared Function Odomkni(Zaznam As XPObjectBase, lAplikaciaData As AplikaciaData) As Boolean
        Return Odomkni(Zaznam.GetType, Zaznam.Oid, lAplikaciaData)
    End Function
    ''' <summary>
    ''' Returns True once ZapisOdomkni completes; an exception from its fallback path propagates
    ''' instead.
    ''' </summary>
    Public Shared Function Odomkni(Tabulka As Type, Oid As Guid, lAplikaciaData As AplikaciaData) As Boolean
        ZapisOdomkni(Tabulka, Oid, lAplikaciaData)
        Odomkni = True
    End Function

    ''' <summary>
    ''' Passes Prihlasovanie True, so UzivatelZije skips its same-user, other-instance test and only
    ''' the heartbeat decides.
    ''' </summary>
    Public Shared Function JeZamknutyUzivatel(Tabulka As Type, Zaznam As XPObjectObneDor, lAplikaciaData As AplikaciaData) As Boolean
        Dim ZamokNavrat As tZamok = Nothing
        JeZamknutyUzivatel = JeZamknuty(Tabulka, Zaznam.Oid, ZamokNavrat, lAplikaciaData, True)

    End Function
    Public Shared Function JeZamknuty(Zaznam As XPObjectObneDor, lAplikaciaData As AplikaciaData) As Boolean
        Dim ZamokNavrat As tZamok = Nothing
        Return JeZamknuty(Zaznam.GetType, Zaznam.Oid, ZamokNavrat, lAplikaciaData)
    End Function
    Public Shared Function JeZamknutyMnou(Zaznam As XPObjectObneDor, lAplikaciaData As AplikaciaData) As Boolean
        Dim ZamokNavrat As tZamok = Nothing
        Return JeZamknutyMnou(Zaznam.GetType, Zaznam.Oid, ZamokNavrat, lAplikaciaData)
    End Function

    ''' <summary>
    ''' Looks only at the current user's lock for this module and ModId, so AktualnyUzivatel must be
    ''' set. With a live owner it returns True and hands the row back, first adding one instance and
    ''' committing when zamykam is True. With a dead owner all matching rows are deleted and it
    ''' returns False, as it also does when the row has no user.
    ''' </summary>
    Public Shared Function JeZamknutyModul(Modul As String, ModiId As String, ByRef ZamokNavrat As tZamok, lAplikaciaData As AplikaciaData, zamykam As Boolean) As Boolean
        Dim ZamkovaKolekcia As XPCollection(Of tZamok)
        Dim zamok As tZamok
        Using uowZistiZamok As New UnitOfWorkSun(lAplikaciaData)

            ZamkovaKolekcia = New XPCollection(Of tZamok)(uowZistiZamok,
                                        CriteriaOperator.Parse("[DruhZamku] = ? And [Tabulka] = ? And [Uzivatel] = ? ",
                                            ModiId, Modul, lAplikaciaData.AktualnyUzivatel.Oid))
            If ZamkovaKolekcia.Count = 0 Then Return False
            zamok = ZamkovaKolekcia.Item(0)
            If zamok.Uzivatel IsNot Nothing Then
                If UzivatelZije(zamok.Uzivatel.Oid, zamok.Instancia, lAplikaciaData) Then
                    ' ak zamykam modul znamena ze si uraz nastavujem dalsiu instanciu
                    If zamykam Then
                        zamok.PocetInstancii += 1
                        uowZistiZamok.CommitChanges()
                    End If
                    ' The row stays attached to a unit of work that is disposed on return;
                    ' ZamkniModul only reads PocetInstancii from it.
                    ZamokNavrat = zamok
                    Return True
                Else
                    uowZistiZamok.Delete(ZamkovaKolekcia)
                    uowZistiZamok.CommitChanges()
                End If
            End If
        End Using

    End Function
    ''' <summary>
    ''' Returns True and hands back the row when the first lock row for this record has a user with
    ''' a recent heartbeat, whoever that user is, the current one included. If the owner is dead,
    ''' every lock row of the record is deleted and it returns False, as it does when there is no
    ''' row or the row has no user.
    ''' </summary>
    Public Shared Function JeZamknuty(Tabulka As Type, Oid As Guid, ByRef ZamokNavrat As tZamok, lAplikaciaData As AplikaciaData, Optional Prihlasovanie As Boolean = False) As Boolean
        Dim ZamkovaKolekcia As XPCollection(Of tZamok)
        Dim zamok As tZamok

        Using uowZistiZamok As New UnitOfWorkSun(lAplikaciaData)

            ZamkovaKolekcia = New XPCollection(Of tZamok)(uowZistiZamok,
                                            CriteriaOperator.Parse("[ObjektOid] = ? And [Tabulka] = ?",
                                             Oid, Tabulka.Name))
            If ZamkovaKolekcia.Count = 0 Then Return False
            zamok = ZamkovaKolekcia.Item(0)
            If zamok.Uzivatel IsNot Nothing Then
                If UzivatelZije(zamok.Uzivatel.Oid, zamok.Instancia, lAplikaciaData, Prihlasovanie) Then
                    ZamokNavrat = zamok
                    Return True
                Else
                    uowZistiZamok.Delete(ZamkovaKolekcia)
                    uowZistiZamok.CommitChanges()
                    SqlDataHelper.Pack(GetType(tZamok), uowZistiZamok)
                End If
            End If
        End Using

    End Function
    ''' <summary>
    ''' Works like JeZamknuty, but first returns True without setting ZamokNavrat when the first
    ''' lock row belongs to the current user. A lock held by another live user also yields True.
    ''' </summary>
    Public Shared Function JeZamknutyMnou(Tabulka As Type, Oid As Guid, ByRef ZamokNavrat As tZamok, lAplikaciaData As AplikaciaData, Optional Prihlasovanie As Boolean = False) As Boolean
        Dim ZamkovaKolekcia As XPCollection(Of tZamok)
        Dim zamok As tZamok

        Using uowZistiZamok As New UnitOfWorkSun(lAplikaciaData)

            ZamkovaKolekcia = New XPCollection(Of tZamok)(uowZistiZamok,
                                            CriteriaOperator.Parse("[ObjektOid] = ? And [Tabulka] = ?",
                                             Oid, Tabulka.Name))
            If ZamkovaKolekcia.Count = 0 Then Return False
            zamok = ZamkovaKolekcia.Item(0)
            ' Is compares references, and both sides come from the same unit of work.
            If zamok.Uzivatel Is lAplikaciaData.AktualnyUzivatel(uowZistiZamok) Then
                Return True
            End If
            If zamok.Uzivatel IsNot Nothing Then
                If UzivatelZije(zamok.Uzivatel.Oid, zamok.Instancia, lAplikaciaData, Prihlasovanie) Then
                    ZamokNavrat = zamok
                    Return True
                Else
                    uowZistiZamok.Delete(ZamkovaKolekcia)
                    uowZistiZamok.CommitChanges()
                    SqlDataHelper.Pack(GetType(tZamok), uowZistiZamok)
                End If
            End If
        End Using

    End Function

    ''' <summary>
    ''' Reports whether the user's first heartbeat row is at most 60 seconds older than server time,
    ''' and returns False when there is no heartbeat row. Example: a heartbeat 45 seconds old gives
    ''' CakanyCas 45 and True, while one 61 seconds old gives False. Every path at 60 seconds or
    ''' less ends in True, and the Instancia argument does not choose which row is read.
    ''' </summary>
    Public Shared Function UzivatelZije(UzivatelOid As Guid, Instancia As Guid, lAplikaciaData As AplikaciaData, Optional Prihlasovanie As Boolean = False) As Boolean
        Dim HeartBv As tHeartBeat
        Dim heartbeatKolekcia As XPCollection(Of tHeartBeat)

        Using uowZistiUzivatelaZije As New UnitOfWorkSun(lAplikaciaData)

            heartbeatKolekcia = New XPCollection(Of tHeartBeat)(uowZistiUzivatelaZije,
                            CriteriaOperator.Parse("[UzivatelOid] = ?", UzivatelOid))
            CakanyCas = 0
            If heartbeatKolekcia.Count = 0 Then Return False
            HeartBv = heartbeatKolekcia.Item(0)
            CakanyCas = (VratServerDatumCas(uowZistiUzivatelaZije) - HeartBv.DatumCas).TotalSeconds
            If CakanyCas <= 60 Then
                If Prihlasovanie = False Then
                    If UzivatelOid.Equals(lAplikaciaData.AktualnyUzivatel.Oid) And Not Instancia.Equals(HeartBeat.Instancia) Then
                        Return True
                    End If
                End If
            Else
                Return False
            End If
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Applies the same upper-case trimmed name as ZamkniModul before counting.
    ''' </summary>
    Public Shared Function PocetZamkovModulu(Modul As eAplikaciaTyp, ModId As String, lAplikaciaData As AplikaciaData) As Integer
        Return PocetZamkovModulu(Modul.ToString.ToUpper.Trim, ModId, lAplikaciaData)
    End Function
    ''' <summary>
    ''' Counts module lock rows for this name and ModId across all users and instances with a
    ''' server-side Count() aggregate, and returns 0 when there is no current user.
    ''' </summary>
    Public Shared Function PocetZamkovModulu(Modul As String, ModId As String, lAplikaciaData As AplikaciaData) As Integer
        PocetZamkovModulu = 0

        If lAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            Using uowPocetMod As New UnitOfWorkSun(lAplikaciaData)
                Dim filter As CriteriaOperator = CriteriaOperator.Parse(" [DruhZamku] = ? And [Tabulka] = ? ", ModId, Modul)
                PocetZamkovModulu = CInt(uowPocetMod.Evaluate(Of tZamok)(CriteriaOperator.Parse("Count()"), filter))
            End Using
        End If

    End Function

    ''' <summary>
    ''' Counts heartbeat rows written in the last 30 seconds of server time, so a user with two
    ''' recent rows counts twice. Only when that count reaches kolkoMax is each row rechecked with
    ''' UzivatelZije's 60-second test and the live ones counted, so with the default kolkoMax the
    ''' raw count is returned. Example: with kolkoMax 5, three recent rows return 3 directly, while
    ''' six rows are rechecked one by one.
    ''' </summary>
    Public Shared Function KolkoUzivatelovZije(lAplikaciaData As AplikaciaData, Optional kolkoMax As Integer = Integer.MaxValue) As Integer
        Dim tmpCas As Date
        Dim HeartbeatCollekcia As XPCollection(Of tHeartBeat)
        Dim pocitadlo As Integer
        Using unitZjistiKolkoUzivatelovZije As New UnitOfWorkSun(lAplikaciaData)
            tmpCas = VratServerDatumCas(unitZjistiKolkoUzivatelovZije).AddSeconds(-30)
            HeartbeatCollekcia = New XPCollection(Of tHeartBeat)(unitZjistiKolkoUzivatelovZije,
            CriteriaOperator.Parse("DatumCas >=  ?", tmpCas))
            If HeartbeatCollekcia.Count = 0 Then Return 0

            If HeartbeatCollekcia.Count >= kolkoMax Then

                For Each heartBeatZaznam As tHeartBeat In HeartbeatCollekcia


                    pocitadlo += If(UzivatelZije(heartBeatZaznam.UzivatelOid, HeartBeat.Instancia, lAplikaciaData), 1, 0)

                Next

                Return pocitadlo
            End If
            Return HeartbeatCollekcia.Count
        End Using
    End Function

End Class

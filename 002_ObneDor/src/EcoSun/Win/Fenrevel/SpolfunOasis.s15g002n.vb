' Locks and unlocks a document by writing the current user's Oid into ZamknutyDoklad, or
' Guid.Empty to release it. The document's counter-document follows when it is free or already
' held by the same user. Both helpers look the document up by key and type in the given unit of
' work, change the flags and commit once. They report the outcome through EnumOznamZamykania.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel

    ' s15g002n: the document lock of UzamkniDoklad / Odomknidoklad (tDoklad.ZamknutyDoklad holds the Oid of the user who
    ' locked it; the validators refuse changes by anyone else). The counter-document (PI <-> VI) follows the document.
    Partial Public Class SpolfunOasis

        ''' <summary>Locks the document (and its counter-document) for the current user.</summary>
        Private Shared Function ZamokDokladu(lUow As UnitOfWorkSun, lOid As Object, lTyp As Type) As EnumOznamZamykania
            Dim lDoklad As tDoklad = TryCast(lUow.GetObjectByKey(lTyp, lOid), tDoklad)
            Dim lUzivatel As Guid = lUow.AplikaciaData.AktualnyUzivatelFromUnit(lUow).Oid
            ' Fails when the document is missing or held by another user. A document the current
            ' user already holds passes, so locking it again succeeds.
            If lDoklad Is Nothing OrElse (lDoklad.ZamknutyDoklad <> Guid.Empty AndAlso lDoklad.ZamknutyDoklad <> lUzivatel) Then Return EnumOznamZamykania.Neúspešné_uzamknutie
            lDoklad.ZamknutyDoklad = lUzivatel
            Dim lProtidoklad As tDoklad = Protidoklad(lDoklad)
            ' The result starts as "no counter-document" or "counter-document not locked". It is
            ' raised only if the counter-document is free or already this user's.
            Dim lVysledok As EnumOznamZamykania = If(lProtidoklad Is Nothing, EnumOznamZamykania.Doklad_Uzamknuty, EnumOznamZamykania.Doklad_Uzamknuty_Protidoklad_Nie)
            If lProtidoklad IsNot Nothing AndAlso (lProtidoklad.ZamknutyDoklad = Guid.Empty OrElse lProtidoklad.ZamknutyDoklad = lUzivatel) Then
                lProtidoklad.ZamknutyDoklad = lUzivatel
                lVysledok = EnumOznamZamykania.Doklad_aj_protidoklad_uzamknuty
            End If
            ' A single commit saves the document's lock and its counter-document's lock together.
            lUow.CommitChanges()
            Return lVysledok
        End Function

        ''' <summary>Unlocks the document (and its counter-document); only the user who locked it may.</summary>
        Private Shared Function ZrusenieZamkuDokladu(lUow As UnitOfWorkSun, lOid As Object, lTyp As Type) As EnumOznamZamykania
            Dim lDoklad As tDoklad = TryCast(lUow.GetObjectByKey(lTyp, lOid), tDoklad)
            If lDoklad Is Nothing Then Return EnumOznamZamykania.Neúspečné_odomknutie
            Dim lUzivatel As Guid = lUow.AplikaciaData.AktualnyUzivatelFromUnit(lUow).Oid
            ' A document with no lock (Guid.Empty) passes this check, so unlocking it still
            ' succeeds and still releases the counter-document.
            If lDoklad.ZamknutyDoklad <> Guid.Empty AndAlso lDoklad.ZamknutyDoklad <> lUzivatel Then Return EnumOznamZamykania.Nepovolené_Zrusenie_Zamku
            lDoklad.ZamknutyDoklad = Guid.Empty
            Dim lProtidoklad As tDoklad = Protidoklad(lDoklad)
            Dim lVysledok As EnumOznamZamykania = If(lProtidoklad Is Nothing, EnumOznamZamykania.Doklad_Odomknuty, EnumOznamZamykania.Doklad_odomknuty_Protidoklad_Nie)
            ' A counter-document held by another user stays locked, and the result reports
            ' Doklad_odomknuty_Protidoklad_Nie.
            If lProtidoklad IsNot Nothing AndAlso (lProtidoklad.ZamknutyDoklad = Guid.Empty OrElse lProtidoklad.ZamknutyDoklad = lUzivatel) Then
                lProtidoklad.ZamknutyDoklad = Guid.Empty
                lVysledok = EnumOznamZamykania.Doklad_aj_protidoklad_odomknuty
            End If
            lUow.CommitChanges()
            Return lVysledok
        End Function

        ''' <summary>
        ''' Only PI and VI documents have a counter-document. Every other type yields Nothing, so
        ''' the lock covers the document alone.
        ''' </summary>
        Private Shared Function Protidoklad(lDoklad As tDoklad) As tDoklad
            If TypeOf lDoklad Is tDokladPI Then Return DirectCast(lDoklad, tDokladPI).Protidoklad
            If TypeOf lDoklad Is tDokladVI Then Return DirectCast(lDoklad, tDokladVI).Protidoklad
            Return Nothing
        End Function

    End Class

End Namespace

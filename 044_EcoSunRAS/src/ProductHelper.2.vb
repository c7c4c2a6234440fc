' Builds expression predicates that select catalogs, or cards through their catalog, created or
' changed after a given time. When the flag is true, created or changed parameter rows also count.
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Dto
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Imports System.Math

Partial Public Class ProductHelper

    Inherits ProductHelperBase

#Region "Metódy pre API"

#End Region

#Region "Privátne/Pomocné funkcie"

    Private Shared Function DajWhereDatumuZmenyPreKarty(ByVal datum As DateTime, ByVal ExistujuParametre As Boolean) As Expressions.Expression(Of Func(Of tKarta, Boolean))
        If ExistujuParametre = True Then
            ' The comparison is strict, so a record stamped exactly at datum does not match; for
            ' example, with datum 10:00, a change logged at 10:00 is excluded.
            Return Function(x) (x.Katalog.LogDatumVytvorenia > datum Or x.Katalog.LogDatumZmeny > datum) Or
                               x.Katalog.Parametre.Any(Function(p) p.LogDatumVytvorenia > datum) Or
                               x.Katalog.Parametre.Any(Function(p) p.LogDatumZmeny > datum)
        Else
            ' Only the catalog's own timestamps are tested, so edits to its parameters alone are
            ' not picked up.
            Return Function(x) (x.Katalog.LogDatumVytvorenia > datum Or x.Katalog.LogDatumZmeny > datum)
        End If
    End Function

    ''' <summary>
    ''' Mirrors the card predicate, but tests the catalog directly instead of going through a card.
    ''' </summary>
    Private Shared Function DajWhereDatumuZmenyPreKatalog(ByVal datum As DateTime, ByVal ExistujuParametre As Boolean) As Expressions.Expression(Of Func(Of tKatalog, Boolean))
        If ExistujuParametre = True Then
            Return Function(x) (x.LogDatumVytvorenia > datum Or x.LogDatumZmeny > datum) Or
                               x.Parametre.Any(Function(p) p.LogDatumVytvorenia > datum) Or
                               x.Parametre.Any(Function(p) p.LogDatumZmeny > datum)
        Else
            Return Function(x) (x.LogDatumVytvorenia > datum Or x.LogDatumZmeny > datum)
        End If
    End Function

#End Region

End Class

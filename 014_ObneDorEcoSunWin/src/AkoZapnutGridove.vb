''' <summary>
''' Holds a grid record-type choice and two flags, all set by the only constructor, which overwrites
''' the field initializers, so ChcemVsetky defaults to False, not True.
''' </summary>
Public Class AkoZapnutGridove


    Public Sub New(lAkyTypDat As ObneDor.Fw.Win.eAkeZaznamyGridu, Optional lChcemVsetky As Boolean = False, Optional lChcemLenVsetky As Boolean = False)

        Me.AkyTypMaDat = lAkyTypDat
        Me.ChcemVsetky = lChcemVsetky
        Me.ChcemLenVsetky = lChcemLenVsetky

    End Sub



    Public AkyTypMaDat As ObneDor.Fw.Win.eAkeZaznamyGridu = ObneDor.Fw.Win.eAkeZaznamyGridu._StandardneZaznamy
    Public ChcemVsetky As Boolean = True
    Public ChcemLenVsetky As Boolean = False


End Class

' Declares an empty, obsolete class that has no members or behavior.
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Data.Fenrevel.Helpers

Namespace SelneRix.Win.Fenrevel
    ''' <summary>
    ''' Using this class compiles with only a warning, since the error flag isn't set.
    ''' </summary>
    <Obsolete("Prehodené z win na data. Použi PrepojenieOBRAREL.vb")>
    Public Class GenerovanieOBRAREL


    End Class

End Namespace

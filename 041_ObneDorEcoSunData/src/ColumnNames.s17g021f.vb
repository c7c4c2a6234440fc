' s17 g021f: the column names 021's VFP import (ImportVfpFENREVEL.18) finds records by (another version calls this class
' Pole; as ColumnNames.s15g003h.vb): each is the member's own name.
Partial Public Class tZlavaMnozstevna
    Public NotInheritable Class ColumnNames
        Public Const Nazov As String = NameOf(tZlavaMnozstevna.Nazov)
    End Class
End Class

Partial Public Class tZlavaObratova
    Public NotInheritable Class ColumnNames
        Public Const Nazov As String = NameOf(tZlavaObratova.Nazov)
    End Class
End Class

Partial Public Class tDoprava
    Public NotInheritable Class ColumnNames
        Public Const Nazov As String = NameOf(tDoprava.Nazov)
    End Class
End Class

Partial Public Class tPredkontHs
    Public NotInheritable Class ColumnNames
        Public Const Kod As String = NameOf(tPredkontHs.Kod)
    End Class
End Class

Partial Public Class tPredkontUcet
    Public NotInheritable Class ColumnNames
        Public Const Kod As String = NameOf(tPredkontUcet.Kod)
    End Class
End Class

Partial Public Class tDokladTyp
    Public NotInheritable Class ColumnNames
        Public Const Kod As String = NameOf(tDokladTyp.Kod)
        Public Const TextSpodny As String = NameOf(tDokladTyp.TextSpodny)
        Public Const TextVrchny As String = NameOf(tDokladTyp.TextVrchny)
        Public Const VfpKod As String = NameOf(tDokladTyp.VfpKod)
    End Class
End Class

' Declares Properties33, a property holder nested inside the partial class SocPoist_B2B_API; it
' holds no logic, only twelve auto-implemented properties, each typed with its own class rather
' than a primitive.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.XPO

Namespace EcoSun.Data.Pam
    Partial Public Class SocPoist_B2B_API

        Partial Public Class Properties33
            Public Property id As Id3
            Public Property ipNeplatiDB As Ipneplatidb
            Public Property ipZec As Ipzec
            Public Property ipZel As Ipzel
            Public Property npZec As Npzec
            Public Property npZel As Npzel
            Public Property pocetDeti As Pocetdeti
            Public Property pocetKalDni As Pocetkaldni
            Public Property poradoveCislo As Poradovecislo
            Public Property pvnZec As Pvnzec
            Public Property pvnZel As Pvnzel
            ''' <summary>
            ''' Like id, this property uses a type whose name adds a numeric suffix to the property
            ''' name.
            ''' </summary>
            Public Property rodneCislo As Rodnecislo2
        End Class

    End Class
End Namespace

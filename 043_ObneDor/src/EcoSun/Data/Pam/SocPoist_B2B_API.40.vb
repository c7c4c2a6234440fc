' Declares a data holder nested in SocPoist_B2B_API, where Properties47 carries eighteen
' auto-implemented properties and no logic of its own.
Namespace EcoSun.Data.Pam

    Partial Public Class SocPoist_B2B_API

        Partial Public Class Properties47
            ''' <summary>
            ''' Each property is typed by its own class rather than a primitive, and each starts as
            ''' Nothing until assigned.
            ''' </summary>
            Public Property id As Id12
            Public Property ipNeplatiDB As Ipneplatidb1
            Public Property ipZec As Ipzec1
            Public Property ipZel As Ipzel1
            Public Property npZec As Npzec1
            Public Property npZel As Npzel1
            Public Property pocetDeti As Pocetdeti1
            Public Property pocetKalDni As Pocetkaldni1
            ''' <summary>
            ''' This is the only property whose type name has no numeric suffix.
            ''' </summary>
            Public Property pocetDniStrajku As Pocetdnistrajku
            Public Property poradoveCislo As Poradovecislo1
            Public Property pvnZec As Pvnzec1
            Public Property pvnZel As Pvnzel1
            Public Property rodneCislo As Rodnecislo5
            Public Property rozsahSp As Rozsahsp1
            Public Property spZec As Spzec1
            Public Property spZel As Spzel1
            Public Property upZel As Upzel1
            Public Property vynimkaVz As Vynimkavz1
        End Class
    End Class
End Namespace

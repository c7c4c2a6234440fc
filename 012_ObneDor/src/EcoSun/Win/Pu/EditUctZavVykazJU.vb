' Declares two private fields, a DataTable and a Boolean flag, that every part of the partial
' class EditUctZavVykazJU can use.
#Region " Imports "

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Xpo
Imports ObneDor.Fw.Data.accessForm

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting



#End Region

Namespace EcoSun.Win.Pu
Partial Public Class EditUctZavVykazJU

#Region " Declarations "
    ''' <summary>
    ''' Dim at class level makes this field Private, and it stays Nothing until assigned.
    ''' </summary>
    Dim dtObdobia As DataTable

#End Region


#Region "Na pocet hospodarskeho vysledku"
    ''' <summary>
    ''' A Boolean field starts as False.
    ''' </summary>
    Dim napocet As Boolean 'Indikuje ci je spustena procedura na pocet

#End Region


End Class
End Namespace

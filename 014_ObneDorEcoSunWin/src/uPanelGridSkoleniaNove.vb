' Creates a type-selection helper for BarEditItemVyberTypu during PoInit, before the base
' initialization runs.
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.cGlobal
Imports ObneDor.Fw.Win.cSS
Imports ObneDor.EcoSun.Data

Public Class uPanelGridSkoleniaNove


    ''' <summary>
    ''' Stays Nothing until PoInit runs.
    ''' </summary>
    Public VyberTypuSkolenia As VyberTypuHelper

    Public Overrides Sub PoInit()
        VyberTypuSkolenia = New VyberTypuHelper(Me, BarEditItemVyberTypu)
        MyBase.PoInit()
    End Sub


End Class

' Builds the servis edit form on EditPripadBase, setting its own bar background color after base
' initialization.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class EditPripadServis
    Inherits EditPripadBase

    Public Sub New(EDP As EditDetailParametre)
        ' The base receives the detail parameters before InitializeComponent runs.
        MyBase.New(EDP)

        InitializeComponent()

        InitProperties()

        InitBaseControls()

        '   farba pozadia vkladana z konstant
        MyBase.BarBackgroundColor = Konstanty.BackColorPripadServis

    End Sub

End Class

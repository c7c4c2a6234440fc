#If UsePropGrid Then
Imports DevExpress.XtraEditors

Imports ObneDor.Fw.Base
Imports ObneDor

Partial Class cblPropertyGrid
    Inherits bForm

    ''' <summary> 
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing

End Class
#End If

' Loads the image at the given file path into a picture box when the control is constructed, and
' passes any load exception's message to Info.Zakaz.
Imports System.IO
Imports ObneDor.Fw.Base

Public Class ButtonEditObrazokNahlad


    Sub New()
        InitializeComponent()
    End Sub
    Sub New(lAplikaciaWin As AplikaciaWin, pCesta As String)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Cesta = pCesta
        ' In design mode the path is stored, but no file is read.
        If Systemove.IsDesignMode Then Return
        NahrajObrazok()
    End Sub

    Private Cesta As String
    Private Sub NahrajObrazok()
        Dim lInfo As FileInfo
        Dim lChyba As String = String.Empty
        ' An empty path or a missing file leaves the picture empty and shows no message.
        If Cesta.IsEmpty Then Return

        lInfo = New FileInfo(Cesta)
        If Not lInfo.Exists Then Return

        Try
            BPictureEditObrazok.Image = Graficke.ImageFromFile(lInfo.FullName)
        Catch ex As Exception
            lChyba = ex.Message
        End Try
        If lChyba.IsNotEmpty Then Info.Zakaz("Chyba zobrazenia!", lChyba)
    End Sub
End Class

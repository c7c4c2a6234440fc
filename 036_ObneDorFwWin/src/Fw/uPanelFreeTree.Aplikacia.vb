' The tree panels' application, under the names the program's tree panels and their designers use
' (AplikaciaWin/AplikaciaData); they are the same as oAplikaciaWin/oAplikaciaData.
Partial Public Class uPanelFreeTree

    ''' <summary>The application window the panel works in (oAplikaciaWin).</summary>
    Public Property AplikaciaWin As AplikaciaWin
        Get
            Return oAplikaciaWin
        End Get
        Set(value As AplikaciaWin)
            oAplikaciaWin = value
        End Set
    End Property

    ''' <summary>The application data the panel works with (oAplikaciaData).</summary>
    Public Property AplikaciaData As AplikaciaData
        Get
            Return oAplikaciaData
        End Get
        Set(value As AplikaciaData)
            oAplikaciaData = value
        End Set
    End Property

End Class

Partial Public Class uPanelResourceTree

    ''' <summary>The application window the panel works in (oAplikaciaWin).</summary>
    Public Property AplikaciaWin As AplikaciaWin
        Get
            Return oAplikaciaWin
        End Get
        Set(value As AplikaciaWin)
            oAplikaciaWin = value
        End Set
    End Property

    ''' <summary>The application data the panel works with (oAplikaciaData).</summary>
    Public Property AplikaciaData As Fw.Data.AplikaciaData
        Get
            Return oAplikaciaData
        End Get
        Set(value As Fw.Data.AplikaciaData)
            oAplikaciaData = value
        End Set
    End Property

End Class

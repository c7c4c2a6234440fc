' Written from its caller (014 frmMDIEcoSunMain.DajInitTextNovyRok: which text the menu shows for the next year).
Partial Public Class AppRok

    ''' <summary> The year's initialization state for the ledger of the application: PU, JU or FENREVEL; Ziadna for others. </summary>
    Public Function Inicializacia(ByVal pTyp As eAplikaciaTyp) As eInicializaciaRoka
        Select Case pTyp
            Case eAplikaciaTyp.Pu
                Return InicializaciaPU
            Case eAplikaciaTyp.Ju
                Return InicializaciaJU
            Case eAplikaciaTyp.Fenrevel
                Return InicializaciaFENREVEL
            Case Else
                Return eInicializaciaRoka.Ziadna
        End Select
    End Function
End Class

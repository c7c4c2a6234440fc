Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
Public Class EditSposobCestovania
    ''' <summary>
    ''' This constructor binds no fields; only the constructor taking parameters calls
    ''' InitProperties.
    ''' </summary>
    Sub New()
        ' TÁTO CESTA JE DÔLEŽITÁ A MALO BY VOLANÁ V KAŽDEJ FORME
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    'parmetrami vo volaní sa určuju to či touje nová/existujúca položka
    'možný je aj nejaký iný objekt ako napríklad množstvo....
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, which creates the text edits being bound here.
    ''' </summary>
    Private Sub InitProperties()
        ' ak mám objekt v edite, navaž ho
        BindXpoTextEdit(BTextEditSposobCestovaniaKod, tSposobCestovania.Fields.SposobCestovaniaKod.PropertyName)
        BindXpoTextEdit(BTextEditSposobCestovaniaNazov, tSposobCestovania.Fields.SposobCestovaniaNazov.PropertyName)
        InitPanels()
    End Sub

End Class
End Namespace

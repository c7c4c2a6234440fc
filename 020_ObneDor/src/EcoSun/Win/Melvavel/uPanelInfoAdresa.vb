Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Melvavel
Public Class uPanelInfoAdresa

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Nabinduj controly, ktore su na PANELI
    ''' </summary>
    ''' <param name="lofrmEditDetail">Fomrular v ktorom bude panel(1)</param>
    ''' <param name="lxpobject">Xpobject na ktory sa napoji panel(1)</param>
    Public Overrides Sub Nabinduj(ByVal lofrmEditDetail As _frmEditDetail, ByVal lxpobject As String, _
                                  ByVal luPanelInfoParametre As uPanelInfoParametre)
        ' lxpobject is prepended verbatim to every field name, so it must carry its own trailing
        ' separator, e.g. "Adresa." gives "Adresa.Ulica".
        lofrmEditDetail.BindXpoTextEdit(BTextEditUlica, lxpobject & "Ulica")
        lofrmEditDetail.BindXpoTextEdit(BTextEdiPopisneCis, lxpobject & "Supisne")
        lofrmEditDetail.BindXpoTextEdit(BTextEditPSC, lxpobject & "PSC")
        lofrmEditDetail.BindXpoTextEdit(BTextEditMesto, lxpobject & "Mesto")
        lofrmEditDetail.BindXpoTextEdit(BTextEditOkres, lxpobject & "Okres")
        lofrmEditDetail.BindXpoTextEdit(BTextEditKraj, lxpobject & "Kraj")
        lofrmEditDetail.BindXpoTextEdit(BTextEditPopis, lxpobject & "Popis")

        ' Country items come from luPanelInfoParametre, so it must not be Nothing here.
        lofrmEditDetail.BindXpoLookup(BLookUpStat, "Stat", luPanelInfoParametre.lNewXPCollectionSunStat, lxpobject & "Stat!", New String() {"Stat"})

    End Sub


End Class
End Namespace

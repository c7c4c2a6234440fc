Imports ObneDor.EcoSun.Win.Rozpocet
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.My.Resources
Imports ObneDor.EcoSun.Win.Pam


Namespace EcoSun.Win.Pam
Partial Public Class TlacakVykazySP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun


    Public Property NoMainCollection As Boolean = False 'True ak netreba naplnat hlavnu Collection: hlv objekt, poloziky. 


    ''' <summary>
    ''' Takes the data from oAplikaciaWin and only builds the designer controls, without the print
    ''' setup done by the parameterized constructor.
    ''' </summary>
    Public Sub New()

        AplikaciaData = oAplikaciaWin.AplikaciaData

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Uses the passed data instead of oAplikaciaWin and also skips the print setup.
    ''' </summary>
    Public Sub New(ByRef in_aplikaciaData As AplikaciaData)

        AplikaciaData = in_aplikaciaData

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Only this constructor prepares the panel for printing: sort order, output type, temp folder,
    ''' data session, PDF export and layout year.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        AplikaciaData = oAplikaciaWin.AplikaciaData

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        MyBase.SetParams(BEnumGridLookUpEditTriedenie, Nothing, Nothing, GetType(enumTriedenieCisloZamestRC))
        ' Default sort is by period, then employee number.
        BEnumGridLookUpEditTriedenie.EditValue = enumTriedenieCisloZamestRC.ObdobieCisloZamestnanca
        TypTlacenia = eTypTlaceniaTlacak.Report 'XtraReportVykazCerpaniaMzdovychProstriedkov

        ' The temp folder is the default shared by all users, not a per-user folder.
        tempDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.TempDir, EnumDefDir.AllUsers)
        ' The session is built from oAplikaciaWin.AplikaciaData, the same object assigned above,
        ' so the panel and its session work on the same application data.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        ' Each panel gets its own PDF form exporter.
        lExportPDF = New ExportToFDFVykazy

        ' Fiscal years from 2016 on use the "2016" form layout and earlier years use "2014", so
        ' 2015 gives "2014" and 2019 gives "2016". A new layout year needs another branch here.
        If CInt(AplikaciaData.ROT.AppRok.Rok) >= 2016 Then
            suffixRok = "2016"
        Else
            suffixRok = "2014"
        End If

    End Sub


    Private sortProp As New DevExpress.Xpo.SortingCollection
    ''' <summary>
    ''' Starts empty and is set only by the constructor that takes print parameters, so the other
    ''' two constructors leave it empty.
    ''' </summary>
    Private suffixRok As String = String.Empty  'preto ze sa nola doraabajuvsetko 2 kat s vykazyvani pre zmena naos ako v pam (to rok sa otvara) 

End Class
End Namespace

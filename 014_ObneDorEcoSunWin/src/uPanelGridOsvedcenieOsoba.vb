' A grid panel that filters its rows by a document-type selector and sets tab visibility according
' to the running application type. PoInit creates the selector helper first, then builds the panel
' criteria, then runs the base initialisation. The criteria are built only in the ADM application
' and only outside browse and column-selection modes.
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.LINQ
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DEV = DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports DevExpress.Utils.KeyboardHandler

Public Class uPanelGridOsvedcenieOsoba
    Inherits uPanelGrid


    Public VyberDruhOsvedcenia As VyberDruhOsvedceniaHelper
    ''' <summary>
    ''' Stays Nothing unless NastavCriteriaPanelu builds it in the ADM application.
    ''' </summary>
    Public CriteriaOsvedcenia As DevExpress.Data.Filtering.CriteriaOperator = Nothing

    Public Sub New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().

    End Sub

    Overrides Sub PoInit()

        ' Skipping at design time keeps the designer from creating the helper or reading
        ' application data.
        If DesignMode = True Then Exit Sub
        ' The helper must exist before NastavCriteriaPanelu runs, because that method reads its
        ' CriteriaVyber.
        VyberDruhOsvedcenia = New VyberDruhOsvedceniaHelper(Me, BarEditItemDruhOsvedcenia)
        NastavCriteriaPanelu()
        MyBase.PoInit()
    End Sub

    Public Overridable Sub NastavCriteriaPanelu()

        If Not (Rezim = ePanelRezim.Prechadzanie Or Rezim = ePanelRezim.VyberStlpcov) Then
            If oAplikaciaData.ROT.Aplikacia = eAplikaciaTyp.ADM Then
                ' Keeps rows with no type, or whose type is not flagged as holding personal data.
                CriteriaOsvedcenia = DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhOsvedcenia IS NULL Or DruhOsvedcenia.ObsahujeOsobneUdaje = ?", False)
                CriteriaOsvedcenia = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, CriteriaOsvedcenia, VyberDruhOsvedcenia.CriteriaVyber)
                ' FixCriteria is assigned only for this server-mode source; for any other source
                ' the criteria stay only in the field.
                If TypeOf DataSource Is XPServerCollectionSourceSun Then
                    FixCriteria = CriteriaOsvedcenia
                End If
            End If
            ' Runs in every non-browse mode, including outside ADM.
            ObnovStatusBar()
        End If

    End Sub

    Overrides Sub NastavViditelnostZalozky(koho As String)

        If oAplikaciaData.ROT.Aplikacia = eAplikaciaTyp.PAM Then
            Dim data As New UnitOfWorkEcoSun(oAplikaciaData)
            ' Finds the global settings row whose month and year match the current period; if
            ' there is none, visibility is left unchanged.
            Dim nastavenie As tNastaveniaPamGlobal = data.FindObject(Of tNastaveniaPamGlobal)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tNastaveniaPamGlobal.Mesiac)}=? And {NameOf(tNastaveniaPamGlobal.Rok)}=?", oAplikaciaData.ROT.Obdobie, CInt(oAplikaciaData.ROT.AppRok.Rok)))
            If nastavenie IsNot Nothing Then
                MyBase.NastavViditelnostZalozkyPAM(NameOf(nastavenie.ZobrazovatOsvedcenia))
            End If
        Else
            If oAplikaciaData.ROT.Aplikacia = eAplikaciaTyp.ESWPRO Then
                MyBase.NastavViditelnostZalozky("ProModulyOsvedcenia")
            Else
                MyBase.NastavViditelnostZalozky("VtzModulyOsvedcenia")
            End If
        End If

    End Sub

End Class

' A parameter form for a report built from tOdpisovanyMajetok data. Its constructor creates the
' unit of work, fills empty period and year editors with the application's current period and
' year, and then fills their pick lists. Helper functions turn form input into report values: the
' grouping radio index becomes an eZoskupenieMajetku value, checked combo items become text, and
' year and period ranges come from the application's year settings.
Imports System.ComponentModel
Imports DevExpress.Data.Svg
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel.FENREVEL_ZR12
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.MasterDetail
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.TlacakForm


Namespace EcoSun.Win.Pu

    Partial Public Class TlacakPuMajetok
        Inherits TlacakEcoSun

        Sub New()
            ' Initializes Me.lAplikaciaData.
            Me.lAplikaciaData = Me.oAplikaciaWin.AplikaciaData
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)
        End Sub

        Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
            MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

            ' Nastavuje Me.lAplikaciaData.
            Me.lAplikaciaData = Me.oAplikaciaWin.AplikaciaData

            ' In this overload the unit of work is created before InitializeComponent. The
            ' parameterless constructor creates it afterwards.
            Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)

            ' This call is required by the designer.
            InitializeComponent()

            ' The range start period always defaults to 1. Values restored by the designer are not
            ' checked here.
            Me.EditVyberObdobieOd.EditValue = 1

            Select Case oTlacakTree.ParentIndex
                Case 902, 903, 908
                    Me.EditZaJednoObdobie.Text = "vybrané"
            End Select

            ' Each default is written only when the editor is still empty, so any value already
            ' set is kept.
            If Me.EditVyberZaJednoObdobie.EditValue Is Nothing Then
                Me.EditVyberZaJednoObdobie.EditValue = Me.Uow.AplikaciaData.ROT.Obdobie
            End If

            If Me.EditVyberObdobieDo.EditValue Is Nothing Then
                Me.EditVyberObdobieDo.EditValue = Me.Uow.AplikaciaData.ROT.Obdobie
            End If

            If Me.EditRokObdobia.EditValue Is Nothing Then
                Me.EditRokObdobia.EditValue = Me.Uow.AplikaciaData.ROT.AppRok.Rok
            End If
            If Me.EditRokObdobi.EditValue Is Nothing Then
                Me.EditRokObdobi.EditValue = Me.Uow.AplikaciaData.ROT.AppRok.Rok
            End If


            ' The yearly lookup is filled only when the application year is not a calendar year.
            If Me.LookUpEditRocne.EditValue Is Nothing AndAlso
               Not Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                Me.LookUpEditRocne.EditValue = Me.Uow.AplikaciaData.ROT.AppRok.Rok

            End If

            ' The lists are filled after the defaults are set.
            NastavaObdobia(Me.EditVyberZaJednoObdobie)
            NastavaObdobia(Me.EditVyberObdobieOd)
            NastavaObdobia(Me.EditVyberObdobieDo)

            NastavZoznamRokov(Me.EditRokObdobia)
            NastavZoznamRokov(Me.EditRokObdobi)
            NastavZoznamRokov(Me.LookUpEditRocne)


        End Sub

        ''' <summary>
        ''' The radio index is parsed as text, so any integer parses, even one with no matching
        ''' member. For example, index 2 gives the member with value 2. The TryParse result is
        ''' ignored, and a failed parse returns the enum's zero value.
        ''' </summary>
        Private Function DajTypZoskupenia() As eZoskupenieMajetku
            Dim typZoskupenia As Integer = Me.BRadioGroupData.SelectedIndex
            Dim zoskupenieMajetku As eZoskupenieMajetku

            Dim enConversionSuccessful As Boolean = [Enum].TryParse(typZoskupenia.ToString(), zoskupenieMajetku)
            Return zoskupenieMajetku
        End Function

        ''' <summary>
        ''' Returns "Všetky" when no checked-value list comes back or when every item is checked.
        ''' Otherwise it joins the checked descriptions, so items A and C out of three give "A,C".
        ''' </summary>
        Private Function GetCollection(ByVal lBCheckedComboBoxEdit As bCheckedComboBoxEdit) As String
            GetCollection = String.Empty
            If lBCheckedComboBoxEdit.GetCheckedValues(True, False, False) Is Nothing OrElse
               lBCheckedComboBoxEdit.GetCheckedValues(True, False, False)?.Count = lBCheckedComboBoxEdit.Properties.Items.Count Then
                GetCollection = "Všetky"
            Else
                ' toto je naviac po poslednej aktualizácií DevExpress-u. Bez toho to nefunguje

                ' Filter checked items, then join their descriptions with commas
                GetCollection = String.Join(",",
                            From hs In lBCheckedComboBoxEdit.Properties.Items
                            Where hs.CheckState = CheckState.Checked
                            Select hs.Description)
            End If
        End Function

        ''' <summary>
        ''' Returns 20 consecutive years starting 11 below the application year. For year R, that is
        ''' R-11 through R+8.
        ''' </summary>
        Private Function DajZoznamRokov(ByVal zoznamMajetku As List(Of tOdpisovanyMajetok)) As [Array]
            Dim vstupnyRok As Integer = CInt(Uow.AplikaciaData.ROT.AppRok.Rok)
            Return Enumerable.Range(vstupnyRok - 11, 20).ToArray()
        End Function

        ''' <summary>
        ''' A calendar year gives periods 1 to 12. Otherwise the range is 1 to PocetObdobi, which is
        ''' empty when that is 0 and throws when it is negative.
        ''' </summary>
        Private Function DajZoznamObdobi() As [Array]
            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                Return Enumerable.Range(1, 12).ToArray()
            Else
                Return Enumerable.Range(1, Uow.AplikaciaData.ROT.AppRok.PocetObdobi).ToArray()
            End If
        End Function


    End Class
End Namespace

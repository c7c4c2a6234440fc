' Edits a stock item that moves goods from one warehouse position to another, on top of a base
' edit-detail form. The constructor lets the designer build the controls and then hands them to
' the base class. It binds the old and new position lookups and the second (Proti) quantity and
' unit editors, and finally sets the bar colour. Picking a counter unit stores its conversion
' record and updates the unit-quantity row. It then queues zmenMJ, which recalculates
' Prijem_mjProti from PrijemProti. Picking a card sets the original position and clears the issue
' quantities.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.Design
Imports ObneDor.EcoSun.Data.Konstanty
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
Public Class EditPolVIPozicieSarze
    ''' <summary>
    ''' Konstruktor bez paramatra pre designer
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované projektantom formulárov Windows.
        InitializeComponent()

        ' Vložte prosím všetok inicializačný kód do funkcie InitializeComponent() po volaní funkcie InitializeComponent().

    End Sub

    ''' <summary>
    ''' Konštruktor s EDP paramatrom
    ''' </summary>
    ''' <param name="EDP"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        ' The base constructor gets the parameters first. InitProperties must follow
        ' InitializeComponent, because the controls it reads exist only after that call.
        MyBase.New(EDP)

        ' Toto volanie je vyžadované projektantom formulárov Windows.
        InitializeComponent()

        ' Vložte prosím všetok inicializačný kód do funkcie InitializeComponent() po volaní funkcie InitializeComponent().

        InitProperties()

        InitPolControls()


        Me.BarBackgroundColor = BackColorVI


    End Sub

    Private Sub BLookUpEditMJ1_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditMJ1.EditValueChanged
        NastavMJPVProti()
        NastavMJVisibilityProti()
    End Sub

    Private Sub EditPolVI_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Copies the designer controls into the base form's p-prefixed properties so that shared base
    ''' logic works on this form's controls. InitPolControls runs after this in the constructor.
    ''' </summary>
    Private Sub InitProperties()
        Me.pLayVyrCisla = LayoutControlItemVyrCisla
        Me.pbSimpleButtonVyrobneCisla = Me.bSimpleButtonVyrobneCisla
        Me.pbSearchLookUpEditKarta = Me.BSearchLookUpEditKarta
        Me.pbLookUpEditXpcSklad = Me.BLookUpEditXpcSklad

        Me.pbTextEditNazov = Me.BTextEditNazov
        Me.pbLookUpEditMJ = Me.BLookUpEditMJ
        Me.pbCalcEditKusy = Me.BCalcEditKusy
        Me.pbCalcEditKusyMJ = Me.BCalcEditKusyMJ
        Me.pLayEditKusyMJ = layEditKusyMJ
        Me.plblMJ = lblMJ
        Me.pbButtonEditVyhladat = Me.BButtonEditVyhladat
        Me.pbRTFpanel = Me.RTFpanelPol
        Me.TabbedControlGroupPol = Me.TabbedControlGroup1
        Me.GroupTextPol = Me.GroupText
        Me.GroupPolozkaPol = Me.GroupPolozka
        pbLayTagNum1 = Me.bLayTagNum1
        pbCalcEditTagNum1 = Me.bCalcEditTagNum1

        ' A new item starts with a counter quantity of 1 and an empty unit label.
        If Me.EditMod = EditMod.Novy Then
            lblMJ1.Text = ""
            EditPolozkaFS.PrijemProti = 1
        End If

        Dim xpcSklady As New XPCollectionSun(Me.EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tSklad))
        ' A single query helper over all tSkladovaPozicia objects in the item's unit of work feeds
        ' both position lookups.
        Dim QHPozicie As New QueryHelper(New DevExpress.Xpo.XPQuery(Of tSkladovaPozicia)(Me.EditPolozka.Uow), Nothing, "New(Oid)", "", "")
        BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqPoziciaStara, GetType(tSkladovaPozicia), "Nazov", QHPozicie, "SkladovaPoziciaPovodna!", New String() {"Nazov"}, 500, 0)
        BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqPoziciaNova, GetType(tSkladovaPozicia), "Nazov", QHPozicie, "SkladovaPoziciaNova!", New String() {"Nazov"}, 500, 0)

        If BCalcEditKusy1 IsNot Nothing Then Me.BindXpoTextEdit(BCalcEditKusy1, "PrijemProti")
        If BCalcEditKusyMJ1 IsNot Nothing Then Me.BindXpoTextEdit(BCalcEditKusyMJ1, "Prijem_mjProti")
        If BLookUpEditMJ1 IsNot Nothing Then
            With BLookUpEditMJ1
                .Properties.DisplayMember = "MJ.Kod"
                .Properties.ValueMember = "MJ"
                ' OnPropertyChanged writes the chosen unit back to the bound collection as soon as
                ' the value changes, not only when the editor loses focus.
                .DataBindings.Add("EditValue", EditCollection, "MJProti!", True, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)
                .Properties.Columns.Add(New LookUpColumnInfo("MJ.Kod", "Kód"))
            End With
            ' The unit-quantity row stays hidden until NastavMJVisibilityProti finds a conversion
            ' record to show it for.
            If layEditKusyMJ1 IsNot Nothing Then layEditKusyMJ1.ContentVisible = False
        End If

        lblMJ1.Visible = False

        ' With the FenrevelModulyViacnasobnePozicie setting off, the whole second quantity row is
        ' hidden.
        If AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulyViacnasobnePozicie = False Then
            layBlabel1.ContentVisible = False
            layEditKusy1.ContentVisible = False
            layEditKusyMJ1.ContentVisible = False
            layEditMJ1.ContentVisible = False
        End If

    End Sub

    Private Sub pbSearchLookUpEditKarta_EditValueChanged(sender As Object, e As EventArgs) _
        Handles pbSearchLookUpEditKarta.EditValueChanged
        ' The card's stock position is copied as the original position only after the form has
        ' loaded and a card is chosen. Vydaj and Vydaj_mj are zeroed on every change, even when
        ' the card is cleared.
        If Loaded And DataSpolFun.MaHodnotu(pbSearchLookUpEditKarta.EditValue) Then Call EditPolozka.SetMemberValue("SkladovaPoziciaPovodna", DirectCast(pbSearchLookUpEditKarta.EditValueObject, tKarta).SkladovaPozicia)
        EditPolozka.Vydaj = 0
        EditPolozka.Vydaj_mj = 0
    End Sub

    Private Sub NastavMJPVProti()

        ' Looks up the selected unit in the lookup's list by Oid and stores that entry's MJpv. For
        ' example, if the list holds ks and bal and bal is selected, bal's MJpv becomes MJPVProti.
        ' If the form is loaded, the list is not empty and no unit is selected, the first entry
        ' and its MJpv are chosen.
        If BLookUpEditMJ1.Properties.DataSource IsNot Nothing Then
            Dim list As List(Of MJPVforList)
            list = BLookUpEditMJ1.Properties.DataSource

            For Each mjPolozka In list
                If DataSpolFun.MaHodnotu(Me.BLookUpEditMJ1.EditValue) Then
                    If DirectCast(Me.BLookUpEditMJ1.EditValue, tMJ).Oid = mjPolozka.MJ?.Oid Then
                        Me.EditPolozkaFS.MJPVProti = mjPolozka.MJpv
                    End If
                End If
            Next
            If Me.Loaded Then
                If list.Count > 0 Then
                    If Not DataSpolFun.MaHodnotu(Me.BLookUpEditMJ1.EditValue) Then
                        Me.BLookUpEditMJ1.EditValue = list(0).MJ
                        Me.EditPolozkaFS.MJPVProti = list(0).MJpv
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub NastavMJVisibilityProti()
        ' With no conversion record, the row is hidden and the label cleared. With type Ostatna,
        ' the row is shown but the quantity can be typed only when ZadavatObeMJ is set. With any
        ' other type, the quantity is editable unless the type is Radadecimalna. Whenever the row
        ' is shown, the label shows the catalog's base unit code.
        If Me.EditPolozkaFS?.MJPVProti Is Nothing OrElse Me.EditPolozkaFS?.MJPVProti.Typ = eTypMJ.Ostatna Then

            If layEditKusyMJ1 IsNot Nothing Then

                If Me.EditPolozkaFS?.MJPVProti Is Nothing Then
                    Me.layEditKusyMJ1.ContentVisible = False
                    Me.lblMJ1.Text = ""
                Else
                    Me.layEditKusyMJ1.ContentVisible = True

                    Me.BCalcEditKusyMJ1.Enabled = False
                    If Me.EditPolozkaFS?.MJPVProti.ZadavatObeMJ Then Me.BCalcEditKusyMJ1.Enabled = True

                    Me.lblMJ1.Text = $"{Me.EditPolozkaFS.SkladKartaProti.Katalog.MJ.Kod}"

                End If

            End If

        Else
            Me.layEditKusyMJ1.ContentVisible = True

            Me.BCalcEditKusyMJ1.Enabled = Not (Me.EditPolozkaFS.MJPVProti.Typ = eTypMJ.Radadecimalna)

            Me.lblMJ1.Text = $"{Me.EditPolozkaFS.SkladKartaProti.Katalog.MJ.Kod}"

        End If

        ' BeginInvoke runs zmenMJ only after the current event handling has finished, so the new
        ' unit has already reached the item.
        Me.BeginInvoke(New EditPol.InvokeDelegate(AddressOf zmenMJ))

    End Sub

    Private Sub ZapniSkladovePozicie(ByVal mamZapnut As Boolean)

        ' The global visibility setting overrides the argument, so the old-position row stays
        ' hidden while the setting is off.
        If Not AplikaciaData.DajViditelnost("FenrevelModulyViacnasobnePozicie") Then mamZapnut = False
        Me.layPoziciaStara.Visibility = If(mamZapnut, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    Private Sub zmenMJ()

        ' Committing the pending edit first makes sure PrijemProti holds the last value typed.
        ' Without a conversion record, the unit quantity just copies the base quantity, so a
        ' PrijemProti of 5 gives a Prijem_mjProti of 5.
        BindingContext.Item(EditCollection).EndCurrentEdit()
        If EditPolozkaFS.MJPVProti IsNot Nothing Then
            EditPolozkaFS.Prijem_mjProti = EditPolozkaFS.MJPVProti.PrepocitajMJ(EditPolozkaFS.PrijemProti, False)
        Else
            EditPolozkaFS.Prijem_mjProti = EditPolozkaFS.PrijemProti
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing when the item, counter card or catalog is missing.
    ''' </summary>
    Private ReadOnly Property MJProti As DevExpress.Xpo.XPCollection(Of tMjPV)
        Get

            Return EditPolozkaFS?.SkladKartaProti?.Katalog?.PrijmoveMJ
        End Get
    End Property

    Private ReadOnly Property ParentDokladVI As tDokladVI
        Get
            Return DirectCast(ParentDoklad, tDokladVI)
        End Get
    End Property


#Region " Vyhledávat jinak "

    ''' <summary>
    ''' The base setup runs first. Then all five search slots are taken from the user's Odbyt
    ''' settings, and the agenda is set to VI.
    ''' </summary>
    Protected Overrides Sub InitHladanie()
        MyBase.InitHladanie()
        Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Hladanie5 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5
        HladanieNastavenieOdkaz = eHladanieOdkaz.Odbyt
        HladanieLayout = "Odbyt"
        Agenda = "VI"

    End Sub
#End Region

End Class
End Namespace

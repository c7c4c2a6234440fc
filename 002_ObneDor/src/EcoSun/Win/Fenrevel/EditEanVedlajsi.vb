' Edits one secondary EAN record of a catalog item: the code and description fields are bound to
' the edited object, and the EAN button gets the unit of work plus three type and property pairs
' for where EANs are stored. Before saving, the EAN is checked for duplicates. The check looks
' first among the catalog's own secondary EANs, then at any other secondary EAN record, then at
' catalog main EANs, and the first hit wins. Option Compare Text makes these string equalities
' case-insensitive.
Option Compare Text

Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel

Public Class EditEanVedlajsi
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Properties"

    Public ReadOnly Property EditObjectEanKarty As tEANKarty
        Get
            Return EditObject
        End Get
    End Property

#End Region

#Region "Konstruktory"

    Public Sub New()
        ' In design mode the constructor stops before InitializeComponent and the bindings, so the
        ' designer never reaches EditObject.
        If Systemove.IsDesignMode Then Exit Sub

        InitializeComponent()
        NastavKomponenty()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        If Systemove.IsDesignMode Then Exit Sub

        InitializeComponent()
        NastavKomponenty()
    End Sub

#End Region

#Region "Metody formu"

    Private Sub NastavKomponenty()
        ' Existing buttons are removed before the field is bound and initialized.
        ButtonEanKod.Properties.Buttons.Clear()
        SpolFun.BindXpoTextEdit(ButtonEanKod, "Ean", EditObjectEanKarty, EditObjectEanKarty, False)
        SpolFun.BindXpoTextEdit(ButtonEanPopis, "PopisEANu", EditObjectEanKarty, EditObjectEanKarty, False)

        ButtonEanKod.Inicializacia(EditUnitOfWork, New Tuple(Of Type, String)(GetType(tKatalog), "EAN"), New Tuple(Of Type, String)(GetType(tEANKarty), "Ean"), New Tuple(Of Type, String)(GetType(tMjPV), "Ean"))
    End Sub

    Protected Overloads Overrides Function ValidaciaDat(Optional ByVal Tabulky() As Type = Nothing) As Boolean
        ' A fresh Oid is assigned on every validation pass, so the loop below skips only an entry
        ' carrying this same new Oid.
        Me.EditObjectEanKarty.Oid = Guid.NewGuid

        Dim Sprava As String = DajOtazkuDuplicity(EditObjectEanKarty)

        ' The user is asked only when the duplicate-EAN setting is on; otherwise the duplicate
        ' message is not used and base validation decides.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolitDuplicityEAN Then
            If Not Sprava Is String.Empty Then
                ' Answering yes falls through to base validation; answering no returns False and
                ' blocks the save.
                If Info.Yn(Sprava & ", chcete ho aj napriek tomu uložiť?") Then
                Else
                    Return False
                End If
            End If
        End If

        Return MyBase.ValidaciaDat()
    End Function

    Private Function DajOtazkuDuplicity(ByVal ean As tEANKarty) As String
        With ean
            With .Uow
                For Each vedlajsiEan As tEANKarty In ean.Katalog.EANy
                    If vedlajsiEan.Oid = ean.Oid Then Continue For

                    If vedlajsiEan.Ean = ean.Ean Then Return $"Duplicitný vedľajší EAN vlastnej karty ""{vedlajsiEan.Ean}"""
                Next

                ' This searches through the unit of work, so it reaches records beyond the current
                ' catalog.
                Dim dupEan As tEANKarty = .FindObject(Of tEANKarty)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Ean = ?", ean.Ean))

                If Not dupEan Is Nothing Then Return $"Duplicitný vedľajší EAN ""{dupEan.Ean}"" (Karta: {dupEan.Katalog.CisloNazov})"

                Dim dupEan2 As tKatalog = .FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("EAN = ?", ean.Ean))

                If Not dupEan2 Is Nothing Then Return $"Duplicitný hlavný EAN ""{dupEan2.EAN}"" (Karta: {dupEan2.CisloNazov})"

                Return String.Empty
            End With
        End With
    End Function

    Private Sub EditEanVedlajsi_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ButtonEanKod.Select()
    End Sub

    Private Sub ButtonEanKod_NacitajKatalog() Handles ButtonEanKod.nacitajNeulozeneEany
        ' Runs when the button raises its event and treats ParentObject as the owning catalog.
        ButtonEanKod.neulozeneEany = DajNeulozeneEany(ParentObject)
    End Sub

    Private Function DajNeulozeneEany(ByVal katalog As tKatalog) As List(Of String)
        Dim resultList As New List(Of String)

        ' Gathers the main EAN, then the secondary EANs, then every unit's EAN, keeping repeats
        ' and empty values unchanged.
        resultList.Add(katalog.EAN)

        For Each vedlajsiEan As tEANKarty In katalog.EANy
            resultList.Add(vedlajsiEan.Ean)
        Next

        For Each vedlajsiMJ As tMjPV In katalog.VsetkyMJ
            resultList.Add(vedlajsiMJ.Ean)
        Next

        Return resultList
    End Function

#End Region

End Class
End Namespace

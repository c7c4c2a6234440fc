' Sets up a parameter panel for statistics settings. On load it takes the settings unit of work
' and makes the global settings object the edit object of the hosting parameters form. It then
' binds lookups and combo boxes to that object. Lookup sources are XPO collections of code tables
' in that unit of work, plus a collection filled by a bridge call. The local BindXpoLookup
' overload forwards to the shared helper with a fixed last argument of 0.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parPamStatistiky
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Always returns True, so this panel adds no validation of its own.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Every lookup collection created on load uses this same unit of work.
    ''' </summary>
    Public EditUnitOfWork As UnitOfWorkEcoSun
    Private Sub parPamStatistiky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EditUnitOfWork = ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow
        Dim lNastaveniaPamGlobal As tNastaveniaPamGlobal = Me.NastaveniaPamGlobal
        ' CType assumes the containing form is a ParametreBase and throws InvalidCastException
        ' otherwise; the edit object is set before any binding.
        CType(Me.Parent.FindForm, ParametreBase).EditObject = lNastaveniaPamGlobal


        BindXpoLookup(BLookUpEditOkec, tOkec.Fields.OkecKod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tOkec)), "Okec!", {tOkec.Fields.OkecKod.PropertyName, tOkec.Fields.OkecNazov.PropertyName}, lNastaveniaPamGlobal)
        BindXpoLookup(BLookUpEditDruhVlastnictva, "DruhVlastnictvaKod", New XPCollectionSun(EditUnitOfWork, GetType(tDruhVlastnictva)), "DruhVlastnictva!", {"DruhVlastnictvaKod", "DruhVlastnictva"}, lNastaveniaPamGlobal)
        BindXpoLookup(BLookUpEditOkres, "OkresKod", New XPCollectionSun(EditUnitOfWork, GetType(tOkres)), "Okres!", {"OkresKod", "Okres"}, lNastaveniaPamGlobal)

        BindXpoLookup(BLookUpEditOdvetvie, tOdvetvie.Fields.Kod.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tOdvetvie)), "Odvetvie!", {tOdvetvie.Fields.Kod.PropertyName, tOdvetvie.Fields.Nazov.PropertyName}, lNastaveniaPamGlobal)

        Dim lMostikDataParams As New MostikDataParams With {.UnitOfWorkSun = EditUnitOfWork}
        ' XPKolekcia is read right after this call, so the call must fill it before the binding
        ' below.
        MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(EditUnitOfWork.AplikaciaData, 1300, lMostikDataParams)
        BindXpoLookup(BLookUpEditOdborovyZvaz, "Nazov", lMostikDataParams.XPKolekcia, "OdborZvaz!", {"Nazov"}, lNastaveniaPamGlobal)

        ' NameOf keeps the bound property names in step with the settings class when it is
        ' renamed.
        SetParams(ComboBoxTrhVyrobkov, lNastaveniaPamGlobal, NameOf(lNastaveniaPamGlobal.TrhVyrobkov), GetType(enumTrhVyrobkov))
        SetParams(ComboBoxKolektivnaZmluva, lNastaveniaPamGlobal, NameOf(lNastaveniaPamGlobal.KolektivnaZmluva), GetType(enumKolektivnaZmluva))

        ' Runs last, after all editors are bound.
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub


    ''' <summary>
    ''' Passes every argument through unchanged and adds 0 as the helper's final argument.
    ''' </summary>
    Public Overloads Sub BindXpoLookup(lLookUpEdit As ObneDor.Fw.Win.bLookUpEditBase, lDisplayMember As String, lDataSource As Object, lDataMember As String, lStlpce() As String, lEditCollection As Object)
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, lEditCollection, 0)
    End Sub

End Class

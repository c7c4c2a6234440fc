' Shows the document-type list, filtered by the form parameters and by the modules that the global
' settings enable. On load it builds the server collection from the parameter criteria and seeds
' the panel's fixed criteria with the same criteria. NastavenieCriteriiPodlaModulov then ANDs the
' module filters onto them before InitAsParent binds the panel, so this order must stay.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering

Public Class GridTypDokladu
    Inherits bXtraFormEcoSun

    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Private Sub GridTypPohybu_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot("Typy dokladov", True)

        Dim mUow As New UnitOfWorkEcoSun(AplikaciaData)
        ' The collection itself gets only the parameter criteria, and the module filters reach the
        ' grid through FixCriteria.
        Dim mSourceTypDokladu As New XPServerCollectionSourceSun(mUow, GetType(tDokladTyp), GridFormParam.Criteria, False)
        UPanelGridEcoSunCiselnikTypDokladu.FixCriteria = GridFormParam.Criteria

        NastavenieCriteriiPodlaModulov()
        UPanelGridEcoSunCiselnikTypDokladu.InitAsParent(mSourceTypDokladu, GetType(EditTypDokladu), AplikaciaWin, False, False)

    End Sub

    Private Sub NastavenieCriteriiPodlaModulov()
        Dim mNastavenia As tNastaveniaEcoSunGlobal = AplikaciaDataEcoSun.Nastavenia.Global
        Dim mCriteriaDokladyCpcd As CriteriaOperator = Nothing
        Dim mCriteriaDokladyObjPf As CriteriaOperator = Nothing
        ' All codes collected here are excluded together. A code can be added twice, as 700 to 702
        ' are when both production settings are off, which only repeats it in the IN list.
        Dim mListDokladyEsw = New List(Of Integer)    'pohyby ktore esw nepotrebuje

        'pohyby urcite, ktore sa zobrazia PRI NEJAKOM MODULE
        If mNastavenia.FenrevelModulyVyroba = False Then
            mListDokladyEsw.Add(152)
            mListDokladyEsw.Add(156)
            mListDokladyEsw.Add(257)
            mListDokladyEsw.Add(700)
            mListDokladyEsw.Add(701)
            mListDokladyEsw.Add(702)
        End If
        If mNastavenia.FenrevelModulyRozsirenaVyroba = False Then
            mListDokladyEsw.Add(700)
            mListDokladyEsw.Add(701)
            mListDokladyEsw.Add(702)
        End If
        If mNastavenia.FenrevelModulyZapozicky = False Then
            mListDokladyEsw.Add(154)
            mListDokladyEsw.Add(155)
        End If
        If mNastavenia.FenrevelModulyZberFA = False Then
            mListDokladyEsw.Add(101)
            mListDokladyEsw.Add(201)
        End If
        If mNastavenia.FenrevelModulyKomis = False Then
            mListDokladyEsw.Add(103)
            mListDokladyEsw.Add(105)
            mListDokladyEsw.Add(205)

        End If
        If mNastavenia.FenrevelModulySklad = False Then
            mListDokladyEsw.Add(150)
            mListDokladyEsw.Add(151)
            mListDokladyEsw.Add(153)
            mListDokladyEsw.Add(250)
            mListDokladyEsw.Add(251)
            mListDokladyEsw.Add(253)
            mListDokladyEsw.Add(600)
        End If

        ' The 400 to 499 range is hidden only when both modules are off. With either one enabled,
        ' for example Obj on and PF off, those codes stay visible.
        If mNastavenia.FenrevelModulyObj = False And mNastavenia.FenrevelModulyPF = False Then  'pohyby urcite, ktore sa zobrazia PRI MODULE OBJ ale aj PF
            mCriteriaDokladyObjPf = CriteriaOperator.Parse("not (TypPohybu.Kod>=400 and TypPohybu.Kod<500)")
        End If
        If mNastavenia.FenrevelModulyCPCD = False Then  'pohyby ktore sa zobrazia PRI MODULE CPCD
            mCriteriaDokladyCpcd = CriteriaOperator.Parse("not (TypPohybu.Kod>=500 and TypPohybu.Kod<600)")
        End If
        ' Example: with only Sklad off, the list is 150, 151, 153, 250, 251, 253 and 600, so a row
        ' whose TypPohybu.Kod is 250 is dropped.
        Dim mCriteriaDokladyEswt As CriteriaOperator = New NotOperator(New InOperator("TypPohybu.Kod", mListDokladyEsw))

        ' CriteriaOperator.And skips criteria left as Nothing, so each range filter applies only
        ' when its module is off.
        UPanelGridEcoSunCiselnikTypDokladu.FixCriteria = CriteriaOperator.And(UPanelGridEcoSunCiselnikTypDokladu.FixCriteria, mCriteriaDokladyEswt, mCriteriaDokladyCpcd, mCriteriaDokladyObjPf)

    End Sub

End Class

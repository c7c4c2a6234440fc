' Declares the controls and layout items of the EditPol line-item edit form as WithEvents fields,
' so that event handlers can be bound to them with Handles clauses. It also adds read-only
' properties that return the base form's application, parent and edited objects under EcoSun
' types. One flag combines application data, the form's runtime type and the parent document's
' type to decide how the VAT calculation runs. Nothing here holds state of its own except the
' oZlavyHelperWinOasis property.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditPol
        Inherits ObneDor.Fw.Win._frmEditDetail

        ''' <summary>
        ''' Each field is declared WithEvents, so assigning a new control detaches handlers from the
        ''' old one and attaches them to the new one. Protected fields are reachable from forms
        ''' derived from EditPol.
        ''' </summary>
        Protected WithEvents pbCheckEditKomin As ObneDor.Fw.Win.bCheckEdit
        Protected WithEvents pbTextEditNazov As ObneDor.Fw.Win.bTextEdit
        Protected WithEvents pbTextEditCisloPovodnejFA As ObneDor.Fw.Win.bButtonEditEx
        Protected WithEvents pbSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
        Protected WithEvents pSearchLookUpEditLinqZariadenie As ObneDor.Fw.Win.bSearchLookUpEditLinq
        Protected WithEvents pbTextEditText As ObneDor.Fw.Win.bTextEdit
        Protected WithEvents pbRTFpanel As ObneDor.Fw.Win.RTFpanel
        Protected WithEvents pbLookUpEditDph As bLookUpEditDphPol
        Protected WithEvents pLayCenaZah As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLayCenaZahDph As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pBLayoutTuezemskeSamo As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLaySumaBezZah As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLaySumaDPHZah As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLaySumaDoklBezZah As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLaySumaDoklDPHZah As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLaySumaDPH As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLaySumaDoklDPH As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLayoutSposobPriradenia As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLayVyrCisla As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLayDph As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pLayCenaDph As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pbLayCisloPovodnejFA As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pbLayZakazka As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pbSimpleButtonVyrobneCisla As ObneDor.Fw.Win.bSimpleButton
        Protected WithEvents puPanelZlavy As uPanelZlavy
        Protected WithEvents plblMnozstvoDalsieMJ As ObneDor.Fw.Win.bLabel
        Protected WithEvents pbButtonEditVyhladat As ObneDor.Fw.Win.bButtonEdit
        Protected WithEvents TabbedControlGroupPol As DevExpress.XtraLayout.TabbedControlGroup
        Protected WithEvents GroupPolozkaPol As ObneDor.Fw.Win.bLayoutControlGroup
        Protected WithEvents GroupTextPol As ObneDor.Fw.Win.bLayoutControlGroup
        Protected WithEvents pBCheckEditTuzemskeSamo As ObneDor.Fw.Win.bCheckEdit
        Protected WithEvents pBLayoutSarze As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pBLayoutHS As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pbLayClenenie As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pbSimpleButtonSarze As ObneDor.Fw.Win.bSimpleButton
        ''' <summary>
        ''' From here the Public fields can also be read and replaced by code outside the form's
        ''' class hierarchy. Replacing one moves its WithEvents handlers to the new control.
        ''' </summary>
        Public WithEvents pBImageComboSposobPriradenia As ObneDor.Fw.Win.bImageComboBoxEdit
        Public WithEvents pBLabelControlStav As ObneDor.Fw.Win.bLabelControl
        Public WithEvents pBLabelControlStavy As ObneDor.Fw.Win.bLabelControl
        Public WithEvents pBLabelControlPovodCeny As ObneDor.Fw.Win.bLabelControl
        Public WithEvents pBLabelControlJCD As ObneDor.Fw.Win.bLabelControl
        Public WithEvents pLayEditTempZlava As DevExpress.XtraLayout.LayoutControlItem
        Public WithEvents pBCalcTempIndividZlava As ObneDor.Fw.Win.bCalcEdit
        Public WithEvents pbCalcEditTagNum1 As ObneDor.Fw.Win.bCalcEdit
        Public WithEvents pbLayTagNum1 As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pbCalcEditPC1 As bCalcEditPC
        Public WithEvents pbLabelInfo As ObneDor.Fw.Win.bLabelControl
        Protected WithEvents pbLayNezapocitavatDoSumaru As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pbCheckEditNezapocitavatDoSumaru As ObneDor.Fw.Win.bCheckEdit
        Protected WithEvents pBTextEditTag As ObneDor.Fw.Win.bTextEdit
        Protected WithEvents pBTextEditTag2 As ObneDor.Fw.Win.bTextEdit
        Protected WithEvents pBLayoutControlItemTag As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pBLayoutControlItemTag2 As DevExpress.XtraLayout.LayoutControlItem
        Public WithEvents pBLayoutControlItemNeuplanitZlavu As DevExpress.XtraLayout.LayoutControlItem
        Protected WithEvents pBCheckEditNeuplatnitTOZlavu As ObneDor.Fw.Win.bCheckEdit
        Protected WithEvents pBCheckEditNerobitRezervaciuKontrahovane As ObneDor.Fw.Win.bCheckEdit

        ''' <summary>
        ''' A plain auto-property with no logic of its own. It stays Nothing until something assigns
        ''' it, so callers must set it before use.
        ''' </summary>
        Public Property oZlavyHelperWinOasis As ZlavyHelperWinOasis

        ''' <summary>
        ''' Returns the base form's AplikaciaWin as AplikaciaWinEcoSun, so that EcoSun members can
        ''' be called without a cast at each use.
        ''' </summary>
        Public ReadOnly Property AplikaciaWinEcoSun As AplikaciaWinEcoSun
            Get
                Return AplikaciaWin
            End Get
        End Property

        ''' <summary>
        ''' Returns the inherited AplikaciaData typed as AplikaciaDataEcosun. DphVypocetVynutitZdola
        ''' below reads the untyped base member directly instead.
        ''' </summary>
        Public ReadOnly Property AplikaciaDataEcoSun As AplikaciaDataEcosun
            Get
                Return AplikaciaData
            End Get
        End Property

        ''' <summary>
        ''' Gives the base form's ParentObject as a tDoklad. DphVypocetVynutitZdola reads this
        ''' property, so the parent must be a tDoklad whenever that flag is evaluated.
        ''' </summary>
        Public ReadOnly Property ParentDoklad As tDoklad
            Get
                Return ParentObject
            End Get
        End Property

        ''' <summary>
        ''' Gives the base form's EditObject, the record being edited, as a tPol.
        ''' </summary>
        Public ReadOnly Property EditPolozka As tPol
            Get
                Return EditObject
            End Get
        End Property

        ''' <summary>
        ''' True only when all three conditions hold: the Benzol setting is on, the form is an
        ''' EditPolVE or derives from it, and the parent document type's TypPohybu.Kod equals 202.
        ''' AndAlso stops at the first False, so a plain EditPol never reads ParentDoklad.
        ''' ParentDoklad and its Typ must be set once the first two conditions pass.
        ''' </summary>
        Public ReadOnly Property DphVypocetVynutitZdola As Boolean
            Get
                Return AplikaciaData.SpolocneAppData.Benzol AndAlso TypeOf Me Is EditPolVE AndAlso ParentDoklad.Typ.TypPohybu.Kod = 202
            End Get
        End Property

    End Class
End Namespace

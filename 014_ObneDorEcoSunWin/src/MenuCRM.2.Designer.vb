Partial Class MenuCRM

    Inherits ObneDor.Fw.Win.MenuMain

    Friend WithEvents BarNadpisCRM As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarCrmAgendy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCrmAgendyCentrum As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyOsoby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyPrevadzky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyCisla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyKonkurencia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyMedialneVysielanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyKomodity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyObchodnePripady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyObchodnePripadyStrom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyServisnePripady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyProjekty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyZakazky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCRMButtonItemSchvalovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCRMButtonItemReklamacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyZasahy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyUlohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyDennik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendySprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCRMButtonItemVykazPrac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyKalendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyZariadenia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemMailingCRM As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCrmAgendyEMailingy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyDistribucneZoznamy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyPostMailing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemPostaCRM As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCrmAgendyPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmInPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmOutPosta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyDokumenty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPasanti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendySubItemDochadzka As DevExpress.XtraBars.BarSubItem

End Class

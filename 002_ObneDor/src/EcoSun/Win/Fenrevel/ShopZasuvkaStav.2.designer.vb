Namespace EcoSun.Win.Fenrevel
Partial Class ShopZasuvkaStav
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButtonZatvorit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTlac As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem23 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem22 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataTrzbaP As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataHotovostP As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataPlatobneKartyP As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataGastroListkyP As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataPoukazkyP As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataKuponyP As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataTrzbaV As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataHotovostV As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataPlatobneKartyV As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataGastroListkyV As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataPoukazkyV As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataKuponyV As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem27 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem28 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem29 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataTrzbaC As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataHotovostC As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataPlatobneKartyC As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataGastroListkyC As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataPoukazkyC As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataKuponyC As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataVkladVyberV As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataVkladVyberP As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataVkladVyberC As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItemDataCelkomC As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace

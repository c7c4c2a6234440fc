''' <summary>
''' Enumerations shared across the program, with no behaviour of their own; several set explicit,
''' non-contiguous values, so any code that stores or compares them as integers depends on those
''' exact numbers.
''' </summary>
Public Enum CustomerType
    Citizen
    Company
End Enum

''' <summary>
''' Numbering starts at 1, so an unassigned Gender field holds 0, which matches no named member.
''' </summary>
Public Enum Gender
    Male = 1
    Female = 2
End Enum

''' <summary>
''' Values 6 to 8 and 11 to 19 are unnamed, so casting an arbitrary integer can give a status with
''' no name.
''' </summary>
Public Enum OrderStatus
    Created = 0
    Accepted = 1

    Dispatched = 2
    Delivered = 3
    Cancelled = 4
    AwaitingFulfillment = 5

    Unconfirmed = 9
    Confirmed = 10
    Prepared = 20
End Enum


Public Enum CategoryDisplayStyle
    Products = 0
    ChildCategories = 1
End Enum

Public Enum ProductValidity
    Valid = 0
    Invalid = 1
    InvalidSoldOut = 2
    'Uloží se do PAMy a nejde objednávat.
    DoNotOrder = 3
End Enum

Public Enum eUnitType
    Unit = 0
    UnitPack = 1
    Packaging = 2
    NonRemovablePackaging = 3
End Enum

Public Enum PriceListType
    CustomerPriceList = 0
    CommonPriceList = 10
    PurchasePriceList = 20
    ''' <summary>
    ''' ProductPrice is the only negative member, so it sorts before every other list type when
    ''' compared numerically.
    ''' </summary>
    ProductPrice = -1
End Enum

Public Enum ProductPriceType
    Standard = 0
    Discount = 1
    Sale = 2
    Introduction = 3
End Enum


Public Enum eProductStatus
    Nonexist = 0
    [New] = 1
    Active = 2
    Passive = 3
End Enum

Public Enum ProductParameterType
    Text
    Number
    DateTime
    Logical
End Enum

Public Enum eErrorCode
    OK = 0
    MissingProduct = 1
    DifferentTotalPrice = 2
    OrderExists = 3
    Unexpected = 9
    CustomerCardExists = 10
    CustomerCardNumber = 11
    CustomerCardCompany = 12
    MissingCustomer = 13
    EmptyObject = 14
End Enum

Public Enum ePaymentMethod
    BankTransfer = 0
    Cash = 10
    CashOnDelivery = 20
    Card = 71
    OnlinePaid = 90
    OnlineBankTransfer = 91
    Other = 99
End Enum

Public Enum eProductChange
    All
    Properties
    Stock
End Enum

Public Enum eKonverziaKodovania
    Nič
    UTF_CP1250
End Enum

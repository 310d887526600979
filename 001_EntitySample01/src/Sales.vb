' Entity types of the Sales schema that the part names only: each holds its key, nothing more.

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Currency is keyed by a String code, so its setter rejects Nothing with a ConstraintException but
''' accepts an empty string.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Currency"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Currency
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CurrencyCode() As String
        Get
            Return Me._CurrencyCode
        End Get
        Set
            Me.ReportPropertyChanging("CurrencyCode")
            ' Only Nothing is refused; a code of any length, including "", passes SetValidValue
            ' unchanged.
            Me._CurrencyCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CurrencyCode")
        End Set
    End Property
    ''' <summary>
    ''' Holds Nothing until assigned, so reading CurrencyCode on a new instance gives Nothing.
    ''' </summary>
    Private _CurrencyCode As String
End Class

''' <summary>
''' CurrencyRate has a single Integer key, CurrencyRateID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="CurrencyRate"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class CurrencyRate
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CurrencyRateID() As Integer
        Get
            Return Me._CurrencyRateID
        End Get
        Set
            Me.ReportPropertyChanging("CurrencyRateID")
            Me._CurrencyRateID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CurrencyRateID")
        End Set
    End Property
    Private _CurrencyRateID As Integer
End Class

''' <summary>
''' Customer has a single Integer key. Store, StoreContact, CustomerAddress and several view types
''' also declare a CustomerID Integer, but each belongs to a different entity type and set, so equal
''' values do not collide.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Customer"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Customer
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set
            Me.ReportPropertyChanging("CustomerID")
            Me._CustomerID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As Integer
End Class

''' <summary>
''' CustomerID and AddressID together form the key. One customer can therefore hold many AddressIDs,
''' and a repeated (CustomerID, AddressID) pair is a duplicate identity.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="CustomerAddress"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class CustomerAddress
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set
            Me.ReportPropertyChanging("CustomerID")
            Me._CustomerID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressID() As Integer
        Get
            Return Me._AddressID
        End Get
        Set
            Me.ReportPropertyChanging("AddressID")
            Me._AddressID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("AddressID")
        End Set
    End Property
    Private _AddressID As Integer
End Class

''' <summary>
''' SalesOrderID and SalesReasonID together form the key. SalesReasonID has the same Integer type as
''' the single key of SalesReason.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesOrderHeaderSalesReason"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SalesOrderHeaderSalesReason
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesOrderID() As Integer
        Get
            Return Me._SalesOrderID
        End Get
        Set
            Me.ReportPropertyChanging("SalesOrderID")
            Me._SalesOrderID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesOrderID")
        End Set
    End Property
    Private _SalesOrderID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesReasonID() As Integer
        Get
            Return Me._SalesReasonID
        End Get
        Set
            Me.ReportPropertyChanging("SalesReasonID")
            Me._SalesReasonID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesReasonID")
        End Set
    End Property
    Private _SalesReasonID As Integer
End Class

''' <summary>
''' SalesPerson has a single Integer key, SalesPersonID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesPerson"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SalesPerson
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesPersonID() As Integer
        Get
            Return Me._SalesPersonID
        End Get
        Set
            Me.ReportPropertyChanging("SalesPersonID")
            Me._SalesPersonID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesPersonID")
        End Set
    End Property
    Private _SalesPersonID As Integer
End Class

''' <summary>
''' SalesPersonID plus QuotaDate form the key. One person gets one entity per distinct Date value,
''' with the time of day included in the comparison.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesPersonQuotaHistory"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SalesPersonQuotaHistory
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesPersonID() As Integer
        Get
            Return Me._SalesPersonID
        End Get
        Set
            Me.ReportPropertyChanging("SalesPersonID")
            Me._SalesPersonID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesPersonID")
        End Set
    End Property
    Private _SalesPersonID As Integer

    ''' <summary>
    ''' As a key member, QuotaDate cannot be changed on a tracked, unchanged instance. Its Date
    ''' default stands until assigned.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property QuotaDate() As Date
        Get
            Return Me._QuotaDate
        End Get
        Set
            Me.ReportPropertyChanging("QuotaDate")
            ' For a Date, SetValidValue returns the value as given, so no normalisation to
            ' midnight happens before it becomes part of the key.
            Me._QuotaDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("QuotaDate")
        End Set
    End Property
    Private _QuotaDate As Date
End Class

''' <summary>
''' SalesReason has a single Integer key, SalesReasonID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesReason"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SalesReason
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesReasonID() As Integer
        Get
            Return Me._SalesReasonID
        End Get
        Set
            Me.ReportPropertyChanging("SalesReasonID")
            Me._SalesReasonID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesReasonID")
        End Set
    End Property
    Private _SalesReasonID As Integer
End Class

''' <summary>
''' SalesTaxRate has a single Integer key, SalesTaxRateID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesTaxRate"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SalesTaxRate
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesTaxRateID() As Integer
        Get
            Return Me._SalesTaxRateID
        End Get
        Set
            Me.ReportPropertyChanging("SalesTaxRateID")
            Me._SalesTaxRateID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesTaxRateID")
        End Set
    End Property
    Private _SalesTaxRateID As Integer
End Class

''' <summary>
''' SalesTerritory has a single Integer key, TerritoryID. SalesTerritoryHistory reuses that name and
''' type.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesTerritory"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SalesTerritory
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TerritoryID() As Integer
        Get
            Return Me._TerritoryID
        End Get
        Set
            Me.ReportPropertyChanging("TerritoryID")
            Me._TerritoryID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("TerritoryID")
        End Set
    End Property
    Private _TerritoryID As Integer
End Class

''' <summary>
''' The key has three members: SalesPersonID, TerritoryID and StartDate. The same person in the same
''' territory with two different start values yields two entities. Only an exact repeat of all three
''' collides.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesTerritoryHistory"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SalesTerritoryHistory
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesPersonID() As Integer
        Get
            Return Me._SalesPersonID
        End Get
        Set
            Me.ReportPropertyChanging("SalesPersonID")
            Me._SalesPersonID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesPersonID")
        End Set
    End Property
    Private _SalesPersonID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TerritoryID() As Integer
        Get
            Return Me._TerritoryID
        End Get
        Set
            Me.ReportPropertyChanging("TerritoryID")
            Me._TerritoryID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("TerritoryID")
        End Set
    End Property
    Private _TerritoryID As Integer

    ''' <summary>
    ''' StartDate completes the three-part key. A value that differs by even a second from an
    ''' existing one creates a new identity rather than matching it.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StartDate() As Date
        Get
            Return Me._StartDate
        End Get
        Set
            Me.ReportPropertyChanging("StartDate")
            Me._StartDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StartDate")
        End Set
    End Property
    Private _StartDate As Date
End Class

''' <summary>
''' ShoppingCartItem has a single Integer key, ShoppingCartItemID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ShoppingCartItem"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ShoppingCartItem
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ShoppingCartItemID() As Integer
        Get
            Return Me._ShoppingCartItemID
        End Get
        Set
            Me.ReportPropertyChanging("ShoppingCartItemID")
            Me._ShoppingCartItemID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ShoppingCartItemID")
        End Set
    End Property
    Private _ShoppingCartItemID As Integer
End Class

''' <summary>
''' SpecialOffer has a single Integer key. SpecialOfferProduct declares a SpecialOfferID of the same
''' name and type.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SpecialOffer"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SpecialOffer
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SpecialOfferID() As Integer
        Get
            Return Me._SpecialOfferID
        End Get
        Set
            Me.ReportPropertyChanging("SpecialOfferID")
            Me._SpecialOfferID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SpecialOfferID")
        End Set
    End Property
    Private _SpecialOfferID As Integer
End Class

''' <summary>
''' SpecialOfferID and ProductID together form the key. One offer pairs with many products, and each
''' (offer, product) pair is a single entity.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SpecialOfferProduct"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class SpecialOfferProduct
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SpecialOfferID() As Integer
        Get
            Return Me._SpecialOfferID
        End Get
        Set
            Me.ReportPropertyChanging("SpecialOfferID")
            Me._SpecialOfferID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SpecialOfferID")
        End Set
    End Property
    Private _SpecialOfferID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductID() As Integer
        Get
            Return Me._ProductID
        End Get
        Set
            Me.ReportPropertyChanging("ProductID")
            Me._ProductID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductID")
        End Set
    End Property
    Private _ProductID As Integer
End Class

''' <summary>
''' Store is keyed by CustomerID rather than by a property of its own name. Its identity is scoped
''' to the Store type, so Store 1 and Customer 1 are separate keys.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Store"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Store
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set
            Me.ReportPropertyChanging("CustomerID")
            Me._CustomerID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As Integer
End Class

''' <summary>
''' CustomerID and ContactID together form the key. Changing either on a tracked instance is a key
''' change and is rejected by the tracker.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="StoreContact"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class StoreContact
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set
            Me.ReportPropertyChanging("CustomerID")
            Me._CustomerID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ContactID() As Integer
        Get
            Return Me._ContactID
        End Get
        Set
            Me.ReportPropertyChanging("ContactID")
            Me._ContactID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ContactID")
        End Set
    End Property
    Private _ContactID As Integer
End Class

''' <summary>
''' All ten properties are key members, so identity is the full combination of CustomerID, names,
''' EmailPromotion and address fields. Two rows for the same CustomerID with different AddressType
''' values are two entities. Any setter call on a tracked, unchanged instance fails.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vIndividualCustomer"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vIndividualCustomer
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set
            Me.ReportPropertyChanging("CustomerID")
            Me._CustomerID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As Integer

    ''' <summary>
    ''' The first of the String key members. Its setter, like theirs, throws a ConstraintException
    ''' on Nothing, so every one of them must be set before the object is usable as a full key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set
            Me.ReportPropertyChanging("FirstName")
            Me._FirstName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("FirstName")
        End Set
    End Property
    Private _FirstName As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set
            Me.ReportPropertyChanging("LastName")
            Me._LastName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("LastName")
        End Set
    End Property
    Private _LastName As String

    ''' <summary>
    ''' An Integer key member with no range check: SetValidValue stores any Integer, so 0, 1 and
    ''' negative values all pass.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmailPromotion() As Integer
        Get
            Return Me._EmailPromotion
        End Get
        Set
            Me.ReportPropertyChanging("EmailPromotion")
            Me._EmailPromotion = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmailPromotion")
        End Set
    End Property
    Private _EmailPromotion As Integer

    ''' <summary>
    ''' Part of the key, so two addresses of different types for one customer stay distinct
    ''' entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressType() As String
        Get
            Return Me._AddressType
        End Get
        Set
            Me.ReportPropertyChanging("AddressType")
            Me._AddressType = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("AddressType")
        End Set
    End Property
    Private _AddressType As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressLine1() As String
        Get
            Return Me._AddressLine1
        End Get
        Set
            Me.ReportPropertyChanging("AddressLine1")
            Me._AddressLine1 = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("AddressLine1")
        End Set
    End Property
    Private _AddressLine1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            Me.ReportPropertyChanging("City")
            ' City keeps the same non-null rule; "" is accepted as a key value, Nothing is not.
            Me._City = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("City")
        End Set
    End Property
    Private _City As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StateProvinceName() As String
        Get
            Return Me._StateProvinceName
        End Get
        Set
            Me.ReportPropertyChanging("StateProvinceName")
            Me._StateProvinceName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("StateProvinceName")
        End Set
    End Property
    Private _StateProvinceName As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set
            Me.ReportPropertyChanging("PostalCode")
            ' PostalCode is kept as text, so "01234" keeps its leading zero and differs from
            ' "1234" as a key.
            Me._PostalCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("PostalCode")
        End Set
    End Property
    Private _PostalCode As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CountryRegionName() As String
        Get
            Return Me._CountryRegionName
        End Get
        Set
            Me.ReportPropertyChanging("CountryRegionName")
            Me._CountryRegionName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CountryRegionName")
        End Set
    End Property
    ''' <summary>
    ''' Like every String field here, it starts as Nothing, so an instance built in code but not
    ''' fully assigned holds key members the setters would never accept.
    ''' </summary>
    Private _CountryRegionName As String
End Class

''' <summary>
''' vIndividualDemographics has a single Integer key, CustomerID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vIndividualDemographics"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vIndividualDemographics
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set
            Me.ReportPropertyChanging("CustomerID")
            Me._CustomerID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As Integer
End Class

''' <summary>
''' All twelve properties are key members, including the two Decimal sales figures. Identity
''' therefore changes whenever any figure or address field differs, and no property can be
''' reassigned on a tracked instance that is not newly added.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vSalesPerson"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vSalesPerson
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesPersonID() As Integer
        Get
            Return Me._SalesPersonID
        End Get
        Set
            Me.ReportPropertyChanging("SalesPersonID")
            Me._SalesPersonID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesPersonID")
        End Set
    End Property
    Private _SalesPersonID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set
            Me.ReportPropertyChanging("FirstName")
            Me._FirstName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("FirstName")
        End Set
    End Property
    Private _FirstName As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set
            Me.ReportPropertyChanging("LastName")
            Me._LastName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("LastName")
        End Set
    End Property
    Private _LastName As String

    ''' <summary>
    ''' JobTitle is a String key member, so Nothing throws a ConstraintException and "" is stored.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property JobTitle() As String
        Get
            Return Me._JobTitle
        End Get
        Set
            Me.ReportPropertyChanging("JobTitle")
            Me._JobTitle = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("JobTitle")
        End Set
    End Property
    Private _JobTitle As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmailPromotion() As Integer
        Get
            Return Me._EmailPromotion
        End Get
        Set
            Me.ReportPropertyChanging("EmailPromotion")
            Me._EmailPromotion = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmailPromotion")
        End Set
    End Property
    Private _EmailPromotion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressLine1() As String
        Get
            Return Me._AddressLine1
        End Get
        Set
            Me.ReportPropertyChanging("AddressLine1")
            Me._AddressLine1 = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("AddressLine1")
        End Set
    End Property
    Private _AddressLine1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            Me.ReportPropertyChanging("City")
            Me._City = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("City")
        End Set
    End Property
    Private _City As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StateProvinceName() As String
        Get
            Return Me._StateProvinceName
        End Get
        Set
            Me.ReportPropertyChanging("StateProvinceName")
            Me._StateProvinceName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("StateProvinceName")
        End Set
    End Property
    Private _StateProvinceName As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set
            Me.ReportPropertyChanging("PostalCode")
            Me._PostalCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("PostalCode")
        End Set
    End Property
    Private _PostalCode As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CountryRegionName() As String
        Get
            Return Me._CountryRegionName
        End Get
        Set
            Me.ReportPropertyChanging("CountryRegionName")
            Me._CountryRegionName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CountryRegionName")
        End Set
    End Property
    Private _CountryRegionName As String

    ''' <summary>
    ''' A Decimal key member. Decimal equality ignores trailing zeros, so 1.5D and 1.50D compare
    ''' equal and would match as the same key value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesYTD() As Decimal
        Get
            Return Me._SalesYTD
        End Get
        Set
            Me.ReportPropertyChanging("SalesYTD")
            ' For a Decimal, SetValidValue returns the value as passed, with no rounding or scale
            ' adjustment before it joins the key.
            Me._SalesYTD = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesYTD")
        End Set
    End Property
    Private _SalesYTD As Decimal

    ''' <summary>
    ''' The twelfth key member. Together with SalesYTD, it makes identity depend on figures that a
    ''' re-query can return with new values.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesLastYear() As Decimal
        Get
            Return Me._SalesLastYear
        End Get
        Set
            Me.ReportPropertyChanging("SalesLastYear")
            Me._SalesLastYear = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesLastYear")
        End Set
    End Property
    Private _SalesLastYear As Decimal
End Class

''' <summary>
''' Keyed by two Strings, Title and SalesTerritory, with no numeric member. Both must be
''' non-Nothing, and a repeated pair is one identity.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vSalesPersonSalesByFiscalYears"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vSalesPersonSalesByFiscalYears
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Title() As String
        Get
            Return Me._Title
        End Get
        Set
            Me.ReportPropertyChanging("Title")
            Me._Title = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Title")
        End Set
    End Property
    Private _Title As String

    ''' <summary>
    ''' The String property SalesTerritory has the same name as the SalesTerritory class. In this
    ''' type it is only a text key member.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SalesTerritory() As String
        Get
            Return Me._SalesTerritory
        End Get
        Set
            Me.ReportPropertyChanging("SalesTerritory")
            ' Nothing raises a ConstraintException after ReportPropertyChanging has run, so the
            ' field keeps its old value.
            Me._SalesTerritory = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("SalesTerritory")
        End Set
    End Property
    Private _SalesTerritory As String
End Class

''' <summary>
''' All twelve properties are key members, mixing one Integer CustomerID, one Integer EmailPromotion
''' and ten Strings. Each String setter rejects Nothing, and every member takes part in identity.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vStoreWithDemographics"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vStoreWithDemographics
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set
            Me.ReportPropertyChanging("CustomerID")
            Me._CustomerID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            Me.ReportPropertyChanging("Name")
            Me._Name = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    ''' <summary>
    ''' ContactType joins the key, so the same store and contact under two contact types give two
    ''' entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ContactType() As String
        Get
            Return Me._ContactType
        End Get
        Set
            Me.ReportPropertyChanging("ContactType")
            Me._ContactType = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("ContactType")
        End Set
    End Property
    Private _ContactType As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set
            Me.ReportPropertyChanging("FirstName")
            Me._FirstName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("FirstName")
        End Set
    End Property
    Private _FirstName As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set
            Me.ReportPropertyChanging("LastName")
            Me._LastName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("LastName")
        End Set
    End Property
    Private _LastName As String

    ''' <summary>
    ''' An Integer key member with no range check; any Integer, 0 included, is stored by
    ''' SetValidValue.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmailPromotion() As Integer
        Get
            Return Me._EmailPromotion
        End Get
        Set
            Me.ReportPropertyChanging("EmailPromotion")
            Me._EmailPromotion = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmailPromotion")
        End Set
    End Property
    Private _EmailPromotion As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressType() As String
        Get
            Return Me._AddressType
        End Get
        Set
            Me.ReportPropertyChanging("AddressType")
            Me._AddressType = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("AddressType")
        End Set
    End Property
    Private _AddressType As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressLine1() As String
        Get
            Return Me._AddressLine1
        End Get
        Set
            Me.ReportPropertyChanging("AddressLine1")
            ' Only Nothing is refused; an empty AddressLine1 is a valid key value here.
            Me._AddressLine1 = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("AddressLine1")
        End Set
    End Property
    Private _AddressLine1 As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            Me.ReportPropertyChanging("City")
            Me._City = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("City")
        End Set
    End Property
    Private _City As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StateProvinceName() As String
        Get
            Return Me._StateProvinceName
        End Get
        Set
            Me.ReportPropertyChanging("StateProvinceName")
            Me._StateProvinceName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("StateProvinceName")
        End Set
    End Property
    Private _StateProvinceName As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set
            Me.ReportPropertyChanging("PostalCode")
            Me._PostalCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("PostalCode")
        End Set
    End Property
    Private _PostalCode As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CountryRegionName() As String
        Get
            Return Me._CountryRegionName
        End Get
        Set
            Me.ReportPropertyChanging("CountryRegionName")
            ' Last of the twelve key members. Adding a property to this class with
            ' EntityKeyProperty:=true would widen the identity again, so any new non-key column
            ' needs that flag left false.
            Me._CountryRegionName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CountryRegionName")
        End Set
    End Property
    Private _CountryRegionName As String
End Class

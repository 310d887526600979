Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="VendorAddress"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class VendorAddress
    Inherits EntityObject
    
    Public Shared Function CreateVendorAddress(ByVal vendorID As Integer, ByVal addressID As Integer, ByVal modifiedDate As Date) As VendorAddress
        Dim newVendorAddress As VendorAddress = New VendorAddress()
        newVendorAddress.VendorID = vendorID
        newVendorAddress.AddressID = addressID
        newVendorAddress.ModifiedDate = modifiedDate
        Return newVendorAddress
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set
            Me.ReportPropertyChanging("VendorID")
            Me._VendorID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("VendorID")
        End Set
    End Property
    Private _VendorID As Integer
    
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
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorAddress_Address_AddressID", "Address"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Address() As Address
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property AddressReference() As EntityReference(Of Address)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Address)("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address", value)
            End If
        End Set
    End Property
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorAddress_AddressType_AddressTypeID", "AddressType"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property AddressType() As AddressType
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of AddressType)("AdventureWorksModel.FK_VendorAddress_AddressType_AddressTypeID", "AddressType").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of AddressType)("AdventureWorksModel.FK_VendorAddress_AddressType_AddressTypeID", "AddressType").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property AddressTypeReference() As EntityReference(Of AddressType)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of AddressType)("AdventureWorksModel.FK_VendorAddress_AddressType_AddressTypeID", "AddressType")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of AddressType)("AdventureWorksModel.FK_VendorAddress_AddressType_AddressTypeID", "AddressType", value)
            End If
        End Set
    End Property
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorAddress_Vendor_VendorID", "Vendor"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Vendor() As Vendor
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property VendorReference() As EntityReference(Of Vendor)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor", value)
            End If
        End Set
    End Property
End Class

<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="VendorContact"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class VendorContact
    Inherits EntityObject
    
    Public Shared Function CreateVendorContact(ByVal vendorID As Integer, ByVal contactID As Integer, ByVal modifiedDate As Date) As VendorContact
        Dim newVendorContact As VendorContact = New VendorContact()
        newVendorContact.VendorID = vendorID
        newVendorContact.ContactID = contactID
        newVendorContact.ModifiedDate = modifiedDate
        Return newVendorContact
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set
            Me.ReportPropertyChanging("VendorID")
            Me._VendorID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("VendorID")
        End Set
    End Property
    Private _VendorID As Integer
    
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
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorContact_Contact_ContactID", "Contact"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Contact() As Contact
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_VendorContact_Contact_ContactID", "Contact").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_VendorContact_Contact_ContactID", "Contact").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ContactReference() As EntityReference(Of Contact)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_VendorContact_Contact_ContactID", "Contact")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Contact)("AdventureWorksModel.FK_VendorContact_Contact_ContactID", "Contact", value)
            End If
        End Set
    End Property
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorContact_ContactType_ContactTypeID", "ContactType"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ContactType() As ContactType
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ContactType)("AdventureWorksModel.FK_VendorContact_ContactType_ContactTypeID", "ContactType").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ContactType)("AdventureWorksModel.FK_VendorContact_ContactType_ContactTypeID", "ContactType").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ContactTypeReference() As EntityReference(Of ContactType)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ContactType)("AdventureWorksModel.FK_VendorContact_ContactType_ContactTypeID", "ContactType")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ContactType)("AdventureWorksModel.FK_VendorContact_ContactType_ContactTypeID", "ContactType", value)
            End If
        End Set
    End Property
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_VendorContact_Vendor_VendorID", "Vendor"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Vendor() As Vendor
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorContact_Vendor_VendorID", "Vendor").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorContact_Vendor_VendorID", "Vendor").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property VendorReference() As EntityReference(Of Vendor)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorContact_Vendor_VendorID", "Vendor")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Vendor)("AdventureWorksModel.FK_VendorContact_Vendor_VendorID", "Vendor", value)
            End If
        End Set
    End Property
End Class

<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ContactCreditCard"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ContactCreditCard
    Inherits EntityObject
    
    Public Shared Function CreateContactCreditCard(ByVal contactID As Integer, ByVal creditCardID As Integer, ByVal modifiedDate As Date) As ContactCreditCard
        Dim newContactCreditCard As ContactCreditCard = New ContactCreditCard()
        newContactCreditCard.ContactID = contactID
        newContactCreditCard.CreditCardID = creditCardID
        newContactCreditCard.ModifiedDate = modifiedDate
        Return newContactCreditCard
    End Function
    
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
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CreditCardID() As Integer
        Get
            Return Me._CreditCardID
        End Get
        Set
            Me.ReportPropertyChanging("CreditCardID")
            Me._CreditCardID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CreditCardID")
        End Set
    End Property
    Private _CreditCardID As Integer
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_ContactCreditCard_Contact_ContactID", "Contact"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Contact() As Contact
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_ContactCreditCard_Contact_ContactID", "Contact").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_ContactCreditCard_Contact_ContactID", "Contact").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ContactReference() As EntityReference(Of Contact)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_ContactCreditCard_Contact_ContactID", "Contact")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Contact)("AdventureWorksModel.FK_ContactCreditCard_Contact_ContactID", "Contact", value)
            End If
        End Set
    End Property
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_ContactCreditCard_CreditCard_CreditCardID", "CreditCard"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property CreditCard() As CreditCard
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CreditCard)("AdventureWorksModel.FK_ContactCreditCard_CreditCard_CreditCardID", "CreditCard").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CreditCard)("AdventureWorksModel.FK_ContactCreditCard_CreditCard_CreditCardID", "CreditCard").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CreditCardReference() As EntityReference(Of CreditCard)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CreditCard)("AdventureWorksModel.FK_ContactCreditCard_CreditCard_CreditCardID", "CreditCard")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of CreditCard)("AdventureWorksModel.FK_ContactCreditCard_CreditCard_CreditCardID", "CreditCard", value)
            End If
        End Set
    End Property
End Class

<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="CountryRegionCurrency"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class CountryRegionCurrency
    Inherits EntityObject
    
    Public Shared Function CreateCountryRegionCurrency(ByVal countryRegionCode As String, ByVal currencyCode As String, ByVal modifiedDate As Date) As CountryRegionCurrency
        Dim newCountryRegionCurrency As CountryRegionCurrency = New CountryRegionCurrency()
        newCountryRegionCurrency.CountryRegionCode = countryRegionCode
        newCountryRegionCurrency.CurrencyCode = currencyCode
        newCountryRegionCurrency.ModifiedDate = modifiedDate
        Return newCountryRegionCurrency
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CountryRegionCode() As String
        Get
            Return Me._CountryRegionCode
        End Get
        Set
            Me.ReportPropertyChanging("CountryRegionCode")
            Me._CountryRegionCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CountryRegionCode")
        End Set
    End Property
    Private _CountryRegionCode As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CurrencyCode() As String
        Get
            Return Me._CurrencyCode
        End Get
        Set
            Me.ReportPropertyChanging("CurrencyCode")
            Me._CurrencyCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CurrencyCode")
        End Set
    End Property
    Private _CurrencyCode As String
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_CountryRegionCurrency_CountryRegion_CountryRegionCode", "CountryRegion"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property CountryRegion() As CountryRegion
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CountryRegion)("AdventureWorksModel.FK_CountryRegionCurrency_CountryRegion_CountryRegionCode", "CountryRegion").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CountryRegion)("AdventureWorksModel.FK_CountryRegionCurrency_CountryRegion_CountryRegionCode", "CountryRegion").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CountryRegionReference() As EntityReference(Of CountryRegion)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CountryRegion)("AdventureWorksModel.FK_CountryRegionCurrency_CountryRegion_CountryRegionCode", "CountryRegion")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of CountryRegion)("AdventureWorksModel.FK_CountryRegionCurrency_CountryRegion_CountryRegionCode", "CountryRegion", value)
            End If
        End Set
    End Property
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_CountryRegionCurrency_Currency_CurrencyCode", "Currency"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Currency() As Currency
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Currency)("AdventureWorksModel.FK_CountryRegionCurrency_Currency_CurrencyCode", "Currency").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Currency)("AdventureWorksModel.FK_CountryRegionCurrency_Currency_CurrencyCode", "Currency").Value = value
        End Set
    End Property
    
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property CurrencyReference() As EntityReference(Of Currency)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Currency)("AdventureWorksModel.FK_CountryRegionCurrency_Currency_CurrencyCode", "Currency")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Currency)("AdventureWorksModel.FK_CountryRegionCurrency_Currency_CurrencyCode", "Currency", value)
            End If
        End Set
    End Property
End Class

<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="CreditCard"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class CreditCard
    Inherits EntityObject
    
    Public Shared Function CreateCreditCard(ByVal creditCardID As Integer, ByVal cardType As String, ByVal cardNumber As String, ByVal expMonth As Byte, ByVal expYear As Short, ByVal modifiedDate As Date) As CreditCard
        Dim newCreditCard As CreditCard = New CreditCard()
        newCreditCard.CreditCardID = creditCardID
        newCreditCard.CardType = cardType
        newCreditCard.CardNumber = cardNumber
        newCreditCard.ExpMonth = expMonth
        newCreditCard.ExpYear = expYear
        newCreditCard.ModifiedDate = modifiedDate
        Return newCreditCard
    End Function
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CreditCardID() As Integer
        Get
            Return Me._CreditCardID
        End Get
        Set
            Me.ReportPropertyChanging("CreditCardID")
            Me._CreditCardID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CreditCardID")
        End Set
    End Property
    Private _CreditCardID As Integer
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CardType() As String
        Get
            Return Me._CardType
        End Get
        Set
            Me.ReportPropertyChanging("CardType")
            Me._CardType = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CardType")
        End Set
    End Property
    Private _CardType As String
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CardNumber() As String
        Get
            Return Me._CardNumber
        End Get
        Set
            Me.ReportPropertyChanging("CardNumber")
            Me._CardNumber = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CardNumber")
        End Set
    End Property
    Private _CardNumber As String
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ExpMonth() As Byte
        Get
            Return Me._ExpMonth
        End Get
        Set
            Me.ReportPropertyChanging("ExpMonth")
            Me._ExpMonth = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ExpMonth")
        End Set
    End Property
    Private _ExpMonth As Byte
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ExpYear() As Short
        Get
            Return Me._ExpYear
        End Get
        Set
            Me.ReportPropertyChanging("ExpYear")
            Me._ExpYear = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ExpYear")
        End Set
    End Property
    Private _ExpYear As Short
    
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_ContactCreditCard_CreditCard_CreditCardID", "ContactCreditCard"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ContactCreditCard() As EntityCollection(Of ContactCreditCard)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ContactCreditCard)("AdventureWorksModel.FK_ContactCreditCard_CreditCard_CreditCardID", "ContactCreditCard")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ContactCreditCard)("AdventureWorksModel.FK_ContactCreditCard_CreditCard_CreditCardID", "ContactCreditCard", value)
            End If
        End Set
    End Property
    
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_CreditCard_CreditCardID", "SalesOrderHeader"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property SalesOrderHeader() As EntityCollection(Of SalesOrderHeader)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of SalesOrderHeader)("AdventureWorksModel.FK_SalesOrderHeader_CreditCard_CreditCardID", "SalesOrderHeader")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of SalesOrderHeader)("AdventureWorksModel.FK_SalesOrderHeader_CreditCard_CreditCardID", "SalesOrderHeader", value)
            End If
        End Set
    End Property
End Class

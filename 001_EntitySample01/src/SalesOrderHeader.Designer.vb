
'''<summary>
'''There are no comments for SalesOrderHeader in the schema.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesOrderHeader")>  _
Public Class SalesOrderHeader
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''Create a new SalesOrderHeader object.
    '''</summary>
    '''<param name="salesOrderID">Initial value of the SalesOrderID property.</param>
    '''<param name="revisionNumber">Initial value of the RevisionNumber property.</param>
    '''<param name="orderDate">Initial value of the OrderDate property.</param>
    '''<param name="dueDate">Initial value of the DueDate property.</param>
    '''<param name="status">Initial value of the Status property.</param>
    '''<param name="onlineOrderFlag">Initial value of the OnlineOrderFlag property.</param>
    '''<param name="salesOrderNumber">Initial value of the SalesOrderNumber property.</param>
    '''<param name="subTotal">Initial value of the SubTotal property.</param>
    '''<param name="taxAmt">Initial value of the TaxAmt property.</param>
    '''<param name="freight">Initial value of the Freight property.</param>
    '''<param name="totalDue">Initial value of the TotalDue property.</param>
    '''<param name="rowguid">Initial value of the rowguid property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateSalesOrderHeader(ByVal salesOrderID As Integer, ByVal revisionNumber As Byte, _
                    ByVal orderDate As Date, ByVal dueDate As Date, ByVal status As Byte, _
                    ByVal onlineOrderFlag As Boolean, ByVal salesOrderNumber As String, ByVal subTotal As Decimal, _
                     ByVal taxAmt As Decimal, ByVal freight As Decimal, ByVal totalDue As Decimal, _
                     ByVal rowguid As Global.System.Guid, ByVal modifiedDate As Date) As SalesOrderHeader
        Dim orderHeader As SalesOrderHeader = New SalesOrderHeader()
        orderHeader.SalesOrderID = salesOrderID
        orderHeader.RevisionNumber = revisionNumber
        orderHeader.OrderDate = orderDate
        orderHeader.DueDate = dueDate
        orderHeader.Status = status
        orderHeader.OnlineOrderFlag = onlineOrderFlag
        orderHeader.SalesOrderNumber = salesOrderNumber
        orderHeader.SubTotal = subTotal
        orderHeader.TaxAmt = taxAmt
        orderHeader.Freight = freight
        orderHeader.TotalDue = totalDue
        orderHeader.rowguid = rowguid
        orderHeader.ModifiedDate = modifiedDate
        Return orderHeader
    End Function

#Region " Primitive Properties "
    
    '''<summary>
    '''There are no comments for Property SalesOrderID in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SalesOrderID() As Integer
        Get
            Return Me._SalesOrderID
        End Get
        Set
            Me.ReportPropertyChanging("SalesOrderID")
            Me._SalesOrderID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesOrderID")
        End Set
    End Property
    Private _SalesOrderID As Integer
    
    '''<summary>
    '''There are no comments for Property RevisionNumber in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RevisionNumber() As Byte
        Get
            Return Me._RevisionNumber
        End Get
        Set
            Me.ReportPropertyChanging("RevisionNumber")
            Me._RevisionNumber = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("RevisionNumber")
        End Set
    End Property
    Private _RevisionNumber As Byte
    
    '''<summary>
    '''There are no comments for Property OrderDate in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property OrderDate() As Date
        Get
            Return Me._OrderDate
        End Get
        Set
            Me.ReportPropertyChanging("OrderDate")
            Me._OrderDate = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("OrderDate")
        End Set
    End Property
    Private _OrderDate As Date
    
    '''<summary>
    '''There are no comments for Property DueDate in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DueDate() As Date
        Get
            Return Me._DueDate
        End Get
        Set
            Me.ReportPropertyChanging("DueDate")
            Me._DueDate = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DueDate")
        End Set
    End Property
    Private _DueDate As Date
    
    '''<summary>
    '''There are no comments for Property ShipDate in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ShipDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._ShipDate
        End Get
        Set
            Me.ReportPropertyChanging("ShipDate")
            Me._ShipDate = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ShipDate")
        End Set
    End Property
    Private _ShipDate As Global.System.Nullable(Of Date)
    
    '''<summary>
    '''There are no comments for Property Status in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Status() As Byte
        Get
            Return Me._Status
        End Get
        Set
            Me.ReportPropertyChanging("Status")
            Me._Status = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Status")
        End Set
    End Property
    Private _Status As Byte
    
    '''<summary>
    '''There are no comments for Property OnlineOrderFlag in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property OnlineOrderFlag() As Boolean
        Get
            Return Me._OnlineOrderFlag
        End Get
        Set
            Me.ReportPropertyChanging("OnlineOrderFlag")
            Me._OnlineOrderFlag = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("OnlineOrderFlag")
        End Set
    End Property
    Private _OnlineOrderFlag As Boolean
    
    '''<summary>
    '''There are no comments for Property SalesOrderNumber in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SalesOrderNumber() As String
        Get
            Return Me._SalesOrderNumber
        End Get
        Set
            Me.ReportPropertyChanging("SalesOrderNumber")
            Me._SalesOrderNumber = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("SalesOrderNumber")
        End Set
    End Property
    Private _SalesOrderNumber As String
    
    '''<summary>
    '''There are no comments for Property PurchaseOrderNumber in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property PurchaseOrderNumber() As String
        Get
            Return Me._PurchaseOrderNumber
        End Get
        Set
            Me.ReportPropertyChanging("PurchaseOrderNumber")
            Me._PurchaseOrderNumber = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("PurchaseOrderNumber")
        End Set
    End Property
    Private _PurchaseOrderNumber As String
    
    '''<summary>
    '''There are no comments for Property AccountNumber in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property AccountNumber() As String
        Get
            Return Me._AccountNumber
        End Get
        Set
            Me.ReportPropertyChanging("AccountNumber")
            Me._AccountNumber = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("AccountNumber")
        End Set
    End Property
    Private _AccountNumber As String
    
    '''<summary>
    '''There are no comments for Property CreditCardApprovalCode in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CreditCardApprovalCode() As String
        Get
            Return Me._CreditCardApprovalCode
        End Get
        Set
            Me.ReportPropertyChanging("CreditCardApprovalCode")
            Me._CreditCardApprovalCode = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("CreditCardApprovalCode")
        End Set
    End Property
    Private _CreditCardApprovalCode As String
    
    '''<summary>
    '''There are no comments for Property SubTotal in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SubTotal() As Decimal
        Get
            Return Me._SubTotal
        End Get
        Set
            Me.ReportPropertyChanging("SubTotal")
            Me._SubTotal = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SubTotal")
        End Set
    End Property
    Private _SubTotal As Decimal
    
    '''<summary>
    '''There are no comments for Property TaxAmt in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TaxAmt() As Decimal
        Get
            Return Me._TaxAmt
        End Get
        Set
            Me.ReportPropertyChanging("TaxAmt")
            Me._TaxAmt = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("TaxAmt")
        End Set
    End Property
    Private _TaxAmt As Decimal
    
    '''<summary>
    '''There are no comments for Property Freight in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Freight() As Decimal
        Get
            Return Me._Freight
        End Get
        Set
            Me.ReportPropertyChanging("Freight")
            Me._Freight = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Freight")
        End Set
    End Property
    Private _Freight As Decimal
    
    '''<summary>
    '''There are no comments for Property TotalDue in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TotalDue() As Decimal
        Get
            Return Me._TotalDue
        End Get
        Set
            Me.ReportPropertyChanging("TotalDue")
            Me._TotalDue = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("TotalDue")
        End Set
    End Property
    Private _TotalDue As Decimal
    
    '''<summary>
    '''There are no comments for Property Comment in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set
            Me.ReportPropertyChanging("Comment")
            Me._Comment = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Comment")
        End Set
    End Property
    Private _Comment As String
    
    '''<summary>
    '''There are no comments for Property rowguid in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property rowguid() As Global.System.Guid
        Get
            Return Me._rowguid
        End Get
        Set
            Me.ReportPropertyChanging("rowguid")
            Me._rowguid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rowguid")
        End Set
    End Property
    Private _rowguid As Global.System.Guid
    
    '''<summary>
    '''There are no comments for Property ModifiedDate in the schema.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date

#End Region

#Region " Navigation Properties "
    
    '''<summary>
    '''There are no comments for Address in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_Address_BillToAddressID", "Address"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Address() As Address
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_SalesOrderHeader_Address_BillToAddressID", "Address").Value,Address)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_SalesOrderHeader_Address_BillToAddressID", "Address").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Address in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property AddressReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Address)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_SalesOrderHeader_Address_BillToAddressID", "Address")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Address)("AdventureWorksModel.FK_SalesOrderHeader_Address_BillToAddressID", "Address", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Address1 in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_Address_ShipToAddressID", "Address"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Address1() As Address
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_SalesOrderHeader_Address_ShipToAddressID", "Address").Value,Address)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_SalesOrderHeader_Address_ShipToAddressID", "Address").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Address1 in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Address1Reference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Address)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Address)("AdventureWorksModel.FK_SalesOrderHeader_Address_ShipToAddressID", "Address")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Address)("AdventureWorksModel.FK_SalesOrderHeader_Address_ShipToAddressID", "Address", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Contact in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_Contact_ContactID", "Contact"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Contact() As Contact
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_SalesOrderHeader_Contact_ContactID", "Contact").Value,Contact)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_SalesOrderHeader_Contact_ContactID", "Contact").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Contact in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ContactReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Contact)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_SalesOrderHeader_Contact_ContactID", "Contact")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Contact)("AdventureWorksModel.FK_SalesOrderHeader_Contact_ContactID", "Contact", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for ShipMethod in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_ShipMethod_ShipMethodID", "ShipMethod"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ShipMethod() As ShipMethod
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ShipMethod)("AdventureWorksModel.FK_SalesOrderHeader_ShipMethod_ShipMethodID", "ShipMethod").Value,ShipMethod)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ShipMethod)("AdventureWorksModel.FK_SalesOrderHeader_ShipMethod_ShipMethodID", "ShipMethod").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for ShipMethod in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ShipMethodReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of ShipMethod)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ShipMethod)("AdventureWorksModel.FK_SalesOrderHeader_ShipMethod_ShipMethodID", "ShipMethod")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ShipMethod)("AdventureWorksModel.FK_SalesOrderHeader_ShipMethod_ShipMethodID", "ShipMethod", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for CreditCard in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_CreditCard_CreditCardID", "CreditCard"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CreditCard() As CreditCard
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CreditCard)("AdventureWorksModel.FK_SalesOrderHeader_CreditCard_CreditCardID", "CreditCard").Value,CreditCard)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CreditCard)("AdventureWorksModel.FK_SalesOrderHeader_CreditCard_CreditCardID", "CreditCard").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for CreditCard in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CreditCardReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of CreditCard)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CreditCard)("AdventureWorksModel.FK_SalesOrderHeader_CreditCard_CreditCardID", "CreditCard")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of CreditCard)("AdventureWorksModel.FK_SalesOrderHeader_CreditCard_CreditCardID", "CreditCard", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for CurrencyRate in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_CurrencyRate_CurrencyRateID", "CurrencyRate"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CurrencyRate() As CurrencyRate
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CurrencyRate)("AdventureWorksModel.FK_SalesOrderHeader_CurrencyRate_CurrencyRateID", "CurrencyRate").Value,CurrencyRate)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CurrencyRate)("AdventureWorksModel.FK_SalesOrderHeader_CurrencyRate_CurrencyRateID", "CurrencyRate").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for CurrencyRate in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CurrencyRateReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of CurrencyRate)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CurrencyRate)("AdventureWorksModel.FK_SalesOrderHeader_CurrencyRate_CurrencyRateID", "CurrencyRate")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of CurrencyRate)("AdventureWorksModel.FK_SalesOrderHeader_CurrencyRate_CurrencyRateID", "CurrencyRate", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Customer in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_Customer_CustomerID", "Customer"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Customer() As Customer
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("AdventureWorksModel.FK_SalesOrderHeader_Customer_CustomerID", "Customer").Value,Customer)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("AdventureWorksModel.FK_SalesOrderHeader_Customer_CustomerID", "Customer").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for Customer in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CustomerReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Customer)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("AdventureWorksModel.FK_SalesOrderHeader_Customer_CustomerID", "Customer")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Customer)("AdventureWorksModel.FK_SalesOrderHeader_Customer_CustomerID", "Customer", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for SalesOrderDetail in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderDetail_SalesOrderHeader_SalesOrderID", "SalesOrderDetail"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SalesOrderDetail() As Global.System.Data.Objects.DataClasses.EntityCollection(Of SalesOrderDetail)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of SalesOrderDetail)("AdventureWorksModel.FK_SalesOrderDetail_SalesOrderHeader_SalesOrderID", "SalesOrderDetail")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of SalesOrderDetail)("AdventureWorksModel.FK_SalesOrderDetail_SalesOrderHeader_SalesOrderID", "SalesOrderDetail", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for SalesPerson in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_SalesPerson_SalesPersonID", "SalesPerson"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SalesPerson() As SalesPerson
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesPerson)("AdventureWorksModel.FK_SalesOrderHeader_SalesPerson_SalesPersonID", "SalesPerson").Value,SalesPerson)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesPerson)("AdventureWorksModel.FK_SalesOrderHeader_SalesPerson_SalesPersonID", "SalesPerson").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for SalesPerson in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SalesPersonReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of SalesPerson)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesPerson)("AdventureWorksModel.FK_SalesOrderHeader_SalesPerson_SalesPersonID", "SalesPerson")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of SalesPerson)("AdventureWorksModel.FK_SalesOrderHeader_SalesPerson_SalesPersonID", "SalesPerson", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for SalesTerritory in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeader_SalesTerritory_TerritoryID", "SalesTerritory"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SalesTerritory() As SalesTerritory
        Get
            Return CType(CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesTerritory)("AdventureWorksModel.FK_SalesOrderHeader_SalesTerritory_TerritoryID", "SalesTerritory").Value,SalesTerritory)
        End Get
        Set
            CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesTerritory)("AdventureWorksModel.FK_SalesOrderHeader_SalesTerritory_TerritoryID", "SalesTerritory").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for SalesTerritory in the schema.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SalesTerritoryReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of SalesTerritory)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesTerritory)("AdventureWorksModel.FK_SalesOrderHeader_SalesTerritory_TerritoryID", "SalesTerritory")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of SalesTerritory)("AdventureWorksModel.FK_SalesOrderHeader_SalesTerritory_TerritoryID", "SalesTerritory", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for SalesOrderHeaderSalesReason in the schema.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderHeaderSalesReason_SalesOrderHeader_SalesOrderID", "SalesOrderHeaderSalesReason"),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SalesOrderHeaderSalesReason() As Global.System.Data.Objects.DataClasses.EntityCollection(Of SalesOrderHeaderSalesReason)
        Get
            Return CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of SalesOrderHeaderSalesReason)("AdventureWorksModel.FK_SalesOrderHeaderSalesReason_SalesOrderHeader_SalesOrderID", "SalesOrderHeaderSalesReason")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of SalesOrderHeaderSalesReason)("AdventureWorksModel.FK_SalesOrderHeaderSalesReason_SalesOrderHeader_SalesOrderID", "SalesOrderHeaderSalesReason", value)
            End If
        End Set
    End Property

#End Region

End Class

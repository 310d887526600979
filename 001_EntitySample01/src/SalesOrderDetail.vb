' Represents one sales order line as an Entity Framework object whose key is the pair SalesOrderID
' and SalesOrderDetailID. Each scalar property stores into its own private field between
' ReportPropertyChanging and ReportPropertyChanged calls, which feed the change tracker and
' property-change events. The order header and the special-offer product have no fields here. Each
' is reached only through the relationship manager and is exposed both as the related entity and
' as its EntityReference. CreateSalesOrderDetail sets every non-nullable column through the
' setters and leaves CarrierTrackingNumber as Nothing.
Option Strict Off
Option Explicit On

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(),
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="SalesOrderDetail"),
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class SalesOrderDetail
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Create a new SalesOrderDetail object.
    '''</summary>
    '''<param name="salesOrderID">Initial value of the SalesOrderID property.</param>
    '''<param name="salesOrderDetailID">Initial value of the SalesOrderDetailID property.</param>
    '''<param name="orderQty">Initial value of the OrderQty property.</param>
    '''<param name="unitPrice">Initial value of the UnitPrice property.</param>
    '''<param name="unitPriceDiscount">Initial value of the UnitPriceDiscount property.</param>
    '''<param name="lineTotal">Initial value of the LineTotal property.</param>
    '''<param name="rowguid">Initial value of the rowguid property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateSalesOrderDetail(ByVal salesOrderID As Integer, ByVal salesOrderDetailID As Integer, ByVal orderQty As Short, ByVal unitPrice As Decimal, ByVal unitPriceDiscount As Decimal, ByVal lineTotal As Decimal, ByVal rowguid As Global.System.Guid, ByVal modifiedDate As Date) As SalesOrderDetail
        ' LineTotal is taken as given and not computed from quantity, price and discount. For
        ' example, passing orderQty 2, unitPrice 10 and lineTotal 0 stores 0. Each assignment goes
        ' through its setter, so the new object raises change notifications for every column it
        ' fills.
        Dim newSalesOrderDetail As SalesOrderDetail = New SalesOrderDetail
        newSalesOrderDetail.SalesOrderID = salesOrderID
        newSalesOrderDetail.SalesOrderDetailID = salesOrderDetailID
        newSalesOrderDetail.OrderQty = orderQty
        newSalesOrderDetail.UnitPrice = unitPrice
        newSalesOrderDetail.UnitPriceDiscount = unitPriceDiscount
        newSalesOrderDetail.LineTotal = lineTotal
        ' Nothing here generates the Guid; whatever the caller passes is stored.
        newSalesOrderDetail.rowguid = rowguid
        newSalesOrderDetail.ModifiedDate = modifiedDate
        Return newSalesOrderDetail
    End Function

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SalesOrderID() As Integer
        Get
            Return Me._SalesOrderID
        End Get
        Set(ByVal value As Integer)
            ' SalesOrderID is one half of the composite key. Announcing the change before the
            ' write and confirming it after lets the tracker capture both the old and the new
            ' value.
            Me.ReportPropertyChanging("SalesOrderID")
            Me._SalesOrderID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesOrderID")
        End Set
    End Property
    Private _SalesOrderID As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), 
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SalesOrderDetailID() As Integer
        Get
            Return Me._SalesOrderDetailID
        End Get
        Set(ByVal value As Integer)
            ' This is the second half of the key, so an entity is identified only by both IDs
            ' together. Two details that share a SalesOrderDetailID but belong to different
            ' SalesOrderIDs therefore have distinct keys.
            Me.ReportPropertyChanging("SalesOrderDetailID")
            Me._SalesOrderDetailID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SalesOrderDetailID")
        End Set
    End Property
    Private _SalesOrderDetailID As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute()> _
    Public Property CarrierTrackingNumber() As String
        Get
            Return Me._CarrierTrackingNumber
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CarrierTrackingNumber")
            ' The True argument makes this the one nullable scalar here, so Nothing is accepted
            ' and stored; the factory leaves it unset for that reason.
            Me._CarrierTrackingNumber = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("CarrierTrackingNumber")
        End Set
    End Property
    Private _CarrierTrackingNumber As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property OrderQty() As Short
        Get
            Return Me._OrderQty
        End Get
        Set(ByVal value As Short)
            ' The value is held as a Short. With Option Strict Off, a caller passing an Integer is
            ' narrowed implicitly, and a value outside -32768 to 32767 throws OverflowException at
            ' that conversion, before this setter runs.
            Me.ReportPropertyChanging("OrderQty")
            Me._OrderQty = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("OrderQty")
        End Set
    End Property
    Private _OrderQty As Short

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UnitPrice() As Decimal
        Get
            Return Me._UnitPrice
        End Get
        Set(ByVal value As Decimal)
            Me.ReportPropertyChanging("UnitPrice")
            ' SetValidValue does no range check for Decimal, so zero or negative prices are stored
            ' unchanged.
            Me._UnitPrice = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("UnitPrice")
        End Set
    End Property
    Private _UnitPrice As Decimal

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property UnitPriceDiscount() As Decimal
        Get
            Return Me._UnitPriceDiscount
        End Get
        Set(ByVal value As Decimal)
            Me.ReportPropertyChanging("UnitPriceDiscount")
            ' The discount is stored apart from UnitPrice and LineTotal; none of the three setters
            ' reads the others, so keeping them consistent is up to the caller.
            Me._UnitPriceDiscount = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("UnitPriceDiscount")
        End Set
    End Property
    Private _UnitPriceDiscount As Decimal

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), 
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property LineTotal() As Decimal
        Get
            Return Me._LineTotal
        End Get
        Set(ByVal value As Decimal)
            Me.ReportPropertyChanging("LineTotal")
            ' Setting LineTotal directly does not update OrderQty, UnitPrice or UnitPriceDiscount,
            ' and changing those does not update it.
            Me._LineTotal = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("LineTotal")
        End Set
    End Property
    Private _LineTotal As Decimal

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property rowguid() As Global.System.Guid
        Get
            Return Me._rowguid
        End Get
        Set(ByVal value As Global.System.Guid)
            ' The string passed must equal the property name exactly, including its lowercase
            ' spelling, because the tracker looks the member up by that name.
            Me.ReportPropertyChanging("rowguid")
            Me._rowguid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rowguid")
        End Set
    End Property
    Private _rowguid As Global.System.Guid

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As Date)
            ' This follows the same Changing, write, Changed order as the other scalars; the value
            ' is stored exactly as the caller supplies it.
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderDetail_SalesOrderHeader_SalesOrderID", "SalesOrderHeader"), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()> _
    Public Property SalesOrderHeader() As SalesOrderHeader
        Get
            ' The header is reached through the relationship manager on each access. Value is
            ' Nothing when no header is attached or it has not been loaded. The association and
            ' role strings must match the model and the ones in SalesOrderHeaderReference.
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesOrderHeader)("AdventureWorksModel.FK_SalesOrderDetail_SalesOrderHeader_SalesOrderID", "SalesOrderHeader").Value
        End Get
        Set(ByVal value As SalesOrderHeader)
            ' Assigning Nothing detaches the header. The SalesOrderID field is not touched here,
            ' so the scalar key and the navigation can disagree until something else reconciles
            ' them.
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesOrderHeader)("AdventureWorksModel.FK_SalesOrderDetail_SalesOrderHeader_SalesOrderID", "SalesOrderHeader").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property SalesOrderHeaderReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of SalesOrderHeader)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SalesOrderHeader)("AdventureWorksModel.FK_SalesOrderDetail_SalesOrderHeader_SalesOrderID", "SalesOrderHeader")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of SalesOrderHeader))
            ' A Nothing value is skipped and the current reference is kept. Because the property
            ' carries DataMember, a data-contract deserializer can pass a reference in, and
            ' InitializeRelatedReference binds it to this entity.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of SalesOrderHeader)("AdventureWorksModel.FK_SalesOrderDetail_SalesOrderHeader_SalesOrderID", "SalesOrderHeader", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(), _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_SalesOrderDetail_SpecialOfferProduct_SpecialOfferIDProductID", "SpecialOfferProduct"), _
     Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()> _
    Public Property SpecialOfferProduct() As SpecialOfferProduct
        Get
            ' This uses the same access pattern on the special-offer product association;
            ' XmlIgnore and SoapIgnore keep the XML serializers from following it, while
            ' DataMember leaves it in data-contract serialization.
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SpecialOfferProduct)("AdventureWorksModel.FK_SalesOrderDetail_SpecialOfferProduct_SpecialOfferIDProductID", "SpecialOfferProduct").Value
        End Get
        Set(ByVal value As SpecialOfferProduct)
            ' Replacing the product goes through the same EntityReference that
            ' SpecialOfferProductReference returns, so both properties always see the same related
            ' object.
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SpecialOfferProduct)("AdventureWorksModel.FK_SalesOrderDetail_SpecialOfferProduct_SpecialOfferIDProductID", "SpecialOfferProduct").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property SpecialOfferProductReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of SpecialOfferProduct)
        Get
            ' BrowsableAttribute(False) hides this from designer property grids; code still uses
            ' it to check whether the reference is loaded or to load it.
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of SpecialOfferProduct)("AdventureWorksModel.FK_SalesOrderDetail_SpecialOfferProduct_SpecialOfferIDProductID", "SpecialOfferProduct")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of SpecialOfferProduct))
            ' As with the header reference, passing Nothing leaves the existing reference in place
            ' rather than clearing it.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of SpecialOfferProduct)("AdventureWorksModel.FK_SalesOrderDetail_SpecialOfferProduct_SpecialOfferIDProductID", "SpecialOfferProduct", value)
            End If
        End Set
    End Property

End Class

' Entity types of the Purchasing schema that the part names only: each holds its key, nothing more.

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' ProductVendor is keyed by the pair of ProductID and VendorID, both Integers. One ProductID can
''' therefore appear with many VendorIDs, and each pair is one entity. VendorID has the same name
''' and type as the single key of Vendor.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductVendor"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductVendor
    Inherits EntityObject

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
End Class

''' <summary>
''' PurchaseOrderID and PurchaseOrderDetailID together form the key. Identity needs both, so detail
''' 1 under order 10 and detail 1 under order 11 are different entities. PurchaseOrderID matches the
''' Integer key of PurchaseOrderHeader.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="PurchaseOrderDetail"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class PurchaseOrderDetail
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PurchaseOrderID() As Integer
        Get
            Return Me._PurchaseOrderID
        End Get
        Set
            Me.ReportPropertyChanging("PurchaseOrderID")
            Me._PurchaseOrderID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("PurchaseOrderID")
        End Set
    End Property
    Private _PurchaseOrderID As Integer

    ''' <summary>
    ''' On its own this value does not identify a PurchaseOrderDetail; only the pair with
    ''' PurchaseOrderID does.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PurchaseOrderDetailID() As Integer
        Get
            Return Me._PurchaseOrderDetailID
        End Get
        Set
            Me.ReportPropertyChanging("PurchaseOrderDetailID")
            Me._PurchaseOrderDetailID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("PurchaseOrderDetailID")
        End Set
    End Property
    Private _PurchaseOrderDetailID As Integer
End Class

''' <summary>
''' PurchaseOrderHeader is keyed by an Integer PurchaseOrderID. A tracked header with ID 10 blocks
''' tracking a second header object with ID 10.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="PurchaseOrderHeader"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class PurchaseOrderHeader
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PurchaseOrderID() As Integer
        Get
            Return Me._PurchaseOrderID
        End Get
        Set
            Me.ReportPropertyChanging("PurchaseOrderID")
            Me._PurchaseOrderID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("PurchaseOrderID")
        End Set
    End Property
    Private _PurchaseOrderID As Integer
End Class

''' <summary>
''' ShipMethod has a single Integer key, ShipMethodID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ShipMethod"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ShipMethod
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ShipMethodID() As Integer
        Get
            Return Me._ShipMethodID
        End Get
        Set
            Me.ReportPropertyChanging("ShipMethodID")
            Me._ShipMethodID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ShipMethodID")
        End Set
    End Property
    Private _ShipMethodID As Integer
End Class

''' <summary>
''' Vendor has a single Integer key. Because an EntityKey includes its entity set, Vendor 5 and
''' ProductVendor's VendorID 5 do not clash as identities.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Vendor"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Vendor
    Inherits EntityObject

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
End Class

' An Entity Framework entity for a work order: an integer key, ordered, stocked and scrapped
' quantities, start, end, due and modification dates, and relationship properties to one product,
' one scrap reason and many routing rows. Scalar setters wrap each write to a private field in
' changing and changed reports to the inherited EntityObject, so an attached context can capture
' the original value and flag the property modified. Each single-valued link is exposed twice, as
' the related entity and as the EntityReference that carries it. Both are read from the
' relationship manager under the same relationship name, so they agree. CreateWorkOrder fills the
' required scalars of a new, detached instance.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

''' <summary>
''' IsReference keeps object identity in DataContract serialization, which matters because a work
''' order and its routing rows point at each other.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="WorkOrder"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class WorkOrder
    Inherits EntityObject
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property WorkOrderID() As Integer
        Get
            ' Plain read of the backing field; 0 until a value is assigned.
            Return Me._WorkOrderID
        End Get
        Set (value As Integer)
            ' Reported first so the tracker keeps the old key; for an attached entity that is not
            ' newly added, the tracker rejects a key change here.
            Me.ReportPropertyChanging("WorkOrderID")
            ' For an Integer, SetValidValue performs no check and returns the value unchanged.
            Me._WorkOrderID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("WorkOrderID")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key.
    ''' </summary>
    Private _WorkOrderID As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property OrderQty() As Integer
        Get
            Return Me._OrderQty
        End Get
        Set (value As Integer)
            Me.ReportPropertyChanging("OrderQty")
            ' No range check is done: zero or negative quantities are stored as given, and any
            ' limit is left to the caller or the store.
            Me._OrderQty = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("OrderQty")
        End Set
    End Property
    Private _OrderQty As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StockedQty() As Integer
        Get
            Return Me._StockedQty
        End Get
        Set (value As Integer)
            Me.ReportPropertyChanging("StockedQty")
            ' The quantities are not compared with each other in this class.
            Me._StockedQty = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StockedQty")
        End Set
    End Property
    Private _StockedQty As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ScrappedQty() As Short
        Get
            ' Unlike the other quantities this is a Short, so it holds only -32768 to 32767; an
            ' Integer passed in is narrowed by VB conversion, and an out-of-range value throws
            ' OverflowException before the setter runs.
            Return Me._ScrappedQty
        End Get
        Set (value As Short)
            Me.ReportPropertyChanging("ScrappedQty")
            Me._ScrappedQty = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ScrappedQty")
        End Set
    End Property
    Private _ScrappedQty As Short
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StartDate() As Date
        Get
            Return Me._StartDate
        End Get
        Set (value As Date)
            Me.ReportPropertyChanging("StartDate")
            Me._StartDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StartDate")
        End Set
    End Property
    Private _StartDate As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property EndDate() As Nullable(Of Date)
        Get
            ' EndDate is the only nullable scalar here; Nothing is a valid value.
            Return Me._EndDate
        End Get
        Set (value As Nullable(Of Date))
            Me.ReportPropertyChanging("EndDate")
            ' The Nullable overload has no null flag, so Nothing is stored without complaint.
            Me._EndDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EndDate")
        End Set
    End Property
    Private _EndDate As Nullable(Of Date)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property DueDate() As Date
        Get
            ' No order against StartDate is enforced; a due date earlier than the start is stored
            ' as given.
            Return Me._DueDate
        End Get
        Set (value As Date)
            Me.ReportPropertyChanging("DueDate")
            Me._DueDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DueDate")
        End Set
    End Property
    Private _DueDate As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set (value As Date)
            Me.ReportPropertyChanging("ModifiedDate")
            ' No other setter updates ModifiedDate; callers must set it themselves.
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_WorkOrder_Product_ProductID", "Product"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Product() As Product
        Get
            ' Returns the related Product held by the reference, or Nothing when none is related
            ' or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_WorkOrder_Product_ProductID", "Product").Value
        End Get
        Set
            ' Assigning replaces the related product, and assigning Nothing clears it; because the
            ' manager is shared, the ProductReference value changes with it.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_WorkOrder_Product_ProductID", "Product").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ProductReference() As EntityReference(Of Product)
        Get
            ' Returns the EntityReference itself, which offers Load and the related EntityKey;
            ' Browsable(false) hides it from designer property grids.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_WorkOrder_Product_ProductID", "Product")
        End Get
        Set
            ' Nothing is ignored; a non-null reference is installed as this entity's end of the
            ' product relationship, as happens during deserialization.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Product)("AdventureWorksModel.FK_WorkOrder_Product_ProductID", "Product", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_WorkOrder_ScrapReason_ScrapReasonID", "ScrapReason"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ScrapReason() As ScrapReason
        Get
            ' Same pattern as Product, for the scrap reason; Nothing means none is related or
            ' loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ScrapReason)("AdventureWorksModel.FK_WorkOrder_ScrapReason_ScrapReasonID", "ScrapReason").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ScrapReason)("AdventureWorksModel.FK_WorkOrder_ScrapReason_ScrapReasonID", "ScrapReason").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ScrapReasonReference() As EntityReference(Of ScrapReason)
        Get
            ' Reference object for the scrap-reason relationship, the same one that ScrapReason
            ' reads its value from.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ScrapReason)("AdventureWorksModel.FK_WorkOrder_ScrapReason_ScrapReasonID", "ScrapReason")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ScrapReason)("AdventureWorksModel.FK_WorkOrder_ScrapReason_ScrapReasonID", "ScrapReason", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_WorkOrderRouting_WorkOrder_WorkOrderID", "WorkOrderRouting"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property WorkOrderRouting() As EntityCollection(Of WorkOrderRouting)
        Get
            ' Routing rows whose WorkOrder property uses this same relationship name; the manager
            ' keeps both ends in step, so adding a row here sets that row's WorkOrder, and the
            ' reverse.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of WorkOrderRouting)("AdventureWorksModel.FK_WorkOrderRouting_WorkOrder_WorkOrderID", "WorkOrderRouting")
        End Get
        Set
            ' Nothing is ignored; a non-null collection becomes this order's end of the routing
            ' relationship.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of WorkOrderRouting)("AdventureWorksModel.FK_WorkOrderRouting_WorkOrder_WorkOrderID", "WorkOrderRouting", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' Create a new WorkOrder object.
    '''</summary>
    '''<param name="workOrderID">Initial value of the WorkOrderID property.</param>
    '''<param name="orderQty">Initial value of the OrderQty property.</param>
    '''<param name="stockedQty">Initial value of the StockedQty property.</param>
    '''<param name="scrappedQty">Initial value of the ScrappedQty property.</param>
    '''<param name="startDate">Initial value of the StartDate property.</param>
    '''<param name="dueDate">Initial value of the DueDate property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateWorkOrder(workOrderID As Integer, orderQty As Integer, stockedQty As Integer, scrappedQty As Short, startDate As Date, dueDate As Date, modifiedDate As Date) As WorkOrder
        ' Sets the seven non-nullable scalars through their setters; EndDate stays Nothing and the
        ' product, scrap-reason and routing links stay empty. The quantities are not checked
        ' against each other: CreateWorkOrder(1, 10, 9, 3, s, due, now) stores 10, 9 and 3 even
        ' though 9 + 3 exceeds 10.
        Dim workOrder As WorkOrder = New WorkOrder
        workOrder.WorkOrderID = workOrderID
        workOrder.OrderQty = orderQty
        workOrder.StockedQty = stockedQty
        workOrder.ScrappedQty = scrappedQty
        workOrder.StartDate = startDate
        workOrder.DueDate = dueDate
        workOrder.ModifiedDate = modifiedDate
        Return workOrder
    End Function
End Class

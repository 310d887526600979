' An Entity Framework entity for one routing step of a work order, identified by the combination
' of work-order ID, product ID and operation sequence. It carries scheduled and actual dates,
' actual resource hours, planned and actual cost and a modification date. Every scalar setter
' reports the change to the inherited EntityObject, passes the value through
' StructuralObject.SetValidValue, stores it in a private field and reports completion, in that
' order. Links to a location and to the owning work order are each exposed as the entity and as
' its EntityReference, both read from the relationship manager under one relationship name.
' CreateWorkOrderRouting fills the required scalars; nullable actual values start as Nothing.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

''' <summary>
''' IsReference is needed because a routing row and its work order reference each other, and
''' DataContract serialization must preserve that cycle.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="WorkOrderRouting"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class WorkOrderRouting
    Inherits EntityObject
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property WorkOrderID() As Integer
        Get
            ' First of three key parts; it is read straight from the backing field.
            Return Me._WorkOrderID
        End Get
        Set (value As Integer)
            ' As for any key part, an attached entity that is not newly added has this change
            ' rejected by the tracker.
            Me.ReportPropertyChanging("WorkOrderID")
            Me._WorkOrderID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("WorkOrderID")
        End Set
    End Property
    ''' <summary>
    ''' Together with _ProductID and _OperationSequence this forms the entity key. Example: rows (5,
    ''' 7, 1) and (5, 7, 2) are separate entities in a context, while attaching a second (5, 7, 1)
    ''' clashes with the first.
    ''' </summary>
    Private _WorkOrderID As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductID() As Integer
        Get
            ' No Product navigation property is declared in this class; the product is identified
            ' only by this integer key part.
            Return Me._ProductID
        End Get
        Set (value As Integer)
            Me.ReportPropertyChanging("ProductID")
            ' Integer key part; SetValidValue returns it unchanged.
            Me._ProductID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductID")
        End Set
    End Property
    Private _ProductID As Integer
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property OperationSequence() As Short
        Get
            ' Third key part, a Short, so sequences are limited to -32768 to 32767; larger
            ' Integers overflow when converted.
            Return Me._OperationSequence
        End Get
        Set (value As Short)
            Me.ReportPropertyChanging("OperationSequence")
            Me._OperationSequence = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("OperationSequence")
        End Set
    End Property
    Private _OperationSequence As Short
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ScheduledStartDate() As Date
        Get
            ' Both scheduled dates are required, but no order between them is enforced; an end
            ' before the start is stored as given.
            Return Me._ScheduledStartDate
        End Get
        Set (value As Date)
            Me.ReportPropertyChanging("ScheduledStartDate")
            Me._ScheduledStartDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ScheduledStartDate")
        End Set
    End Property
    Private _ScheduledStartDate As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ScheduledEndDate() As Date
        Get
            Return Me._ScheduledEndDate
        End Get
        Set (value As Date)
            Me.ReportPropertyChanging("ScheduledEndDate")
            Me._ScheduledEndDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ScheduledEndDate")
        End Set
    End Property
    Private _ScheduledEndDate As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ActualStartDate() As Nullable(Of Date)
        Get
            ' Nothing is a valid value and is stored as is.
            Return Me._ActualStartDate
        End Get
        Set (value As Nullable(Of Date))
            Me.ReportPropertyChanging("ActualStartDate")
            Me._ActualStartDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ActualStartDate")
        End Set
    End Property
    Private _ActualStartDate As Nullable(Of Date)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ActualEndDate() As Nullable(Of Date)
        Get
            Return Me._ActualEndDate
        End Get
        Set (value As Nullable(Of Date))
            Me.ReportPropertyChanging("ActualEndDate")
            ' The actual dates are not compared with each other or with the scheduled dates.
            Me._ActualEndDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ActualEndDate")
        End Set
    End Property
    Private _ActualEndDate As Nullable(Of Date)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ActualResourceHrs() As Nullable(Of Decimal)
        Get
            ' Nullable Decimal; the overload without a null flag accepts Nothing.
            Return Me._ActualResourceHrs
        End Get
        Set (value As Nullable(Of Decimal))
            Me.ReportPropertyChanging("ActualResourceHrs")
            Me._ActualResourceHrs = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ActualResourceHrs")
        End Set
    End Property
    Private _ActualResourceHrs As Nullable(Of Decimal)
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PlannedCost() As Decimal
        Get
            ' PlannedCost is non-nullable and is required by the factory; ActualCost beside it may
            ' be Nothing, and the two are never compared.
            Return Me._PlannedCost
        End Get
        Set (value As Decimal)
            Me.ReportPropertyChanging("PlannedCost")
            Me._PlannedCost = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("PlannedCost")
        End Set
    End Property
    Private _PlannedCost As Decimal
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ActualCost() As Nullable(Of Decimal)
        Get
            Return Me._ActualCost
        End Get
        Set (value As Nullable(Of Decimal))
            Me.ReportPropertyChanging("ActualCost")
            Me._ActualCost = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ActualCost")
        End Set
    End Property
    Private _ActualCost As Nullable(Of Decimal)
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
            ' No other setter touches ModifiedDate; callers update it explicitly.
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_WorkOrderRouting_Location_LocationID", "Location"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Location() As Location
        Get
            ' Returns the related Location, or Nothing when none is related or loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Location)("AdventureWorksModel.FK_WorkOrderRouting_Location_LocationID", "Location").Value
        End Get
        Set
            ' Writing through the shared reference replaces the location, and Nothing clears it;
            ' LocationReference reflects the change.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Location)("AdventureWorksModel.FK_WorkOrderRouting_Location_LocationID", "Location").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property LocationReference() As EntityReference(Of Location)
        Get
            ' Browsable(false) keeps the raw reference out of designer grids; it offers Load and
            ' the related EntityKey.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Location)("AdventureWorksModel.FK_WorkOrderRouting_Location_LocationID", "Location")
        End Get
        Set
            ' Nothing is ignored; a non-null reference is installed as this row's end of the
            ' location relationship.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Location)("AdventureWorksModel.FK_WorkOrderRouting_Location_LocationID", "Location", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_WorkOrderRouting_WorkOrder_WorkOrderID", "WorkOrder"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property WorkOrder() As WorkOrder
        Get
            ' Opposite end of WorkOrder.WorkOrderRouting under the same relationship name, so
            ' setting a work order here adds this row to that order's collection.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of WorkOrder)("AdventureWorksModel.FK_WorkOrderRouting_WorkOrder_WorkOrderID", "WorkOrder").Value
        End Get
        Set
            ' Setting the related work order does not assign the scalar WorkOrderID in this
            ' setter; the two are written separately.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of WorkOrder)("AdventureWorksModel.FK_WorkOrderRouting_WorkOrder_WorkOrderID", "WorkOrder").Value = value
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property WorkOrderReference() As EntityReference(Of WorkOrder)
        Get
            ' Reference object for the owning work order, shared with the WorkOrder property
            ' above.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of WorkOrder)("AdventureWorksModel.FK_WorkOrderRouting_WorkOrder_WorkOrderID", "WorkOrder")
        End Get
        Set
            ' Nothing is ignored; a non-null reference becomes this row's end of the work-order
            ' relationship.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of WorkOrder)("AdventureWorksModel.FK_WorkOrderRouting_WorkOrder_WorkOrderID", "WorkOrder", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' Create a new WorkOrderRouting object.
    '''</summary>
    '''<param name="workOrderID">Initial value of the WorkOrderID property.</param>
    '''<param name="productID">Initial value of the ProductID property.</param>
    '''<param name="operationSequence">Initial value of the OperationSequence property.</param>
    '''<param name="scheduledStartDate">Initial value of the ScheduledStartDate property.</param>
    '''<param name="scheduledEndDate">Initial value of the ScheduledEndDate property.</param>
    '''<param name="plannedCost">Initial value of the PlannedCost property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateWorkOrderRouting(workOrderID As Integer, productID As Integer, operationSequence As Short, scheduledStartDate As Date, scheduledEndDate As Date, plannedCost As Decimal, modifiedDate As Date) As WorkOrderRouting
        ' Sets the three key parts and the four other required scalars through their setters; the
        ' actual dates, resource hours and cost stay Nothing, and the location and work-order
        ' links stay empty. Example: CreateWorkOrderRouting(5, 7, 1, s, e, 100D, now) yields key
        ' (5, 7, 1) with WorkOrder still Nothing.
        Dim workOrderRouting As WorkOrderRouting = New WorkOrderRouting
        workOrderRouting.WorkOrderID = workOrderID
        workOrderRouting.ProductID = productID
        workOrderRouting.OperationSequence = operationSequence
        workOrderRouting.ScheduledStartDate = scheduledStartDate
        workOrderRouting.ScheduledEndDate = scheduledEndDate
        workOrderRouting.PlannedCost = plannedCost
        workOrderRouting.ModifiedDate = modifiedDate
        Return workOrderRouting
    End Function
End Class

' An Entity Framework entity for a unit-of-measure row, keyed by a string code, with a name, a
' modification date and four navigation collections onto bill-of-materials, product and
' product-vendor rows. Each scalar setter reports the change to the inherited EntityObject before
' and after it writes the private backing field, so a context that tracks the object can keep the
' original value and mark the property modified. The navigation properties hold no state of their
' own. Each asks the relationship manager inherited from EntityObject for the collection that
' belongs to a named relationship. CreateUnitMeasure builds a detached instance through the same
' setters.
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses
Imports System.Data.EntityClient
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

''' <summary>
''' IsReference:=true makes DataContract serialization keep object identity, so the two-way links
''' between this entity and its related rows serialize without looping; Serializable covers binary
''' serialization.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="UnitMeasure"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class UnitMeasure
    Inherits EntityObject
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property UnitMeasureCode() As String
        Get
            ' Plain read of the backing field; it is Nothing until a code has been assigned.
            Return Me._UnitMeasureCode
        End Get
        Set (value As String)
            ' The change is reported before the field changes, so the tracker can still read the
            ' old value; for an attached entity that is not newly added, the tracker rejects edits
            ' to a key property at this call.
            Me.ReportPropertyChanging("UnitMeasureCode")
            ' Passing False declares the value non-nullable, so SetValidValue throws a
            ' ConstraintException for Nothing and the field keeps its previous value.
            Me._UnitMeasureCode = StructuralObject.SetValidValue(value, false)
            ' Raised after the store, so PropertyChanged listeners and the state entry see the new
            ' value.
            Me.ReportPropertyChanged("UnitMeasureCode")
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; writing it only through the property keeps every change reported.
    ''' </summary>
    Private _UnitMeasureCode As String
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set (value As String)
            Me.ReportPropertyChanging("Name")
            ' Same non-null check as the code: a Nothing name is rejected here.
            Me._Name = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String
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
            ' Date is a value type, so this overload has no null flag and stores the value as
            ' given; an unset date holds the default Date.
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_BillOfMaterials_UnitMeasure_UnitMeasureCode", "BillOfMaterials"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property BillOfMaterials() As EntityCollection(Of BillOfMaterials)
        Get
            ' The first string names the relationship and the second names the target role; the
            ' manager creates an empty collection on first access, and its contents are whatever
            ' the context has loaded or attached.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of BillOfMaterials)("AdventureWorksModel.FK_BillOfMaterials_UnitMeasure_UnitMeasureCode", "BillOfMaterials")
        End Get
        Set
            ' Assigning Nothing is ignored and leaves the current collection in place; a non-null
            ' collection is handed to the manager to become this entity's end of the relationship,
            ' as deserializers do.
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of BillOfMaterials)("AdventureWorksModel.FK_BillOfMaterials_UnitMeasure_UnitMeasureCode", "BillOfMaterials", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_Product_UnitMeasure_SizeUnitMeasureCode", "Product"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Product() As EntityCollection(Of Product)
        Get
            ' Product and Product1 both return products under the same role name; only the
            ' relationship name differs (the size-code relationship here, the weight-code one in
            ' Product1), so one product can appear in both collections of the same unit.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Product)("AdventureWorksModel.FK_Product_UnitMeasure_SizeUnitMeasureCode", "Product")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Product)("AdventureWorksModel.FK_Product_UnitMeasure_SizeUnitMeasureCode", "Product", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_Product_UnitMeasure_WeightUnitMeasureCode", "Product"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Product1() As EntityCollection(Of Product)
        Get
            ' Weight-code relationship; otherwise the same as Product.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Product)("AdventureWorksModel.FK_Product_UnitMeasure_WeightUnitMeasureCode", "Product")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Product)("AdventureWorksModel.FK_Product_UnitMeasure_WeightUnitMeasureCode", "Product", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_ProductVendor_UnitMeasure_UnitMeasureCode", "ProductVendor"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ProductVendor() As EntityCollection(Of ProductVendor)
        Get
            ' Product-vendor rows linked to this unit through its code.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ProductVendor)("AdventureWorksModel.FK_ProductVendor_UnitMeasure_UnitMeasureCode", "ProductVendor")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ProductVendor)("AdventureWorksModel.FK_ProductVendor_UnitMeasure_UnitMeasureCode", "ProductVendor", value)
            End If
        End Set
    End Property
    '''<summary>
    ''' Create a new UnitMeasure object.
    '''</summary>
    '''<param name="unitMeasureCode">Initial value of the UnitMeasureCode property.</param>
    '''<param name="name">Initial value of the Name property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateUnitMeasure(unitMeasureCode As String, name As String, modifiedDate As Date) As UnitMeasure
        ' Only the three non-nullable scalars are set, through the setters, so the null check on
        ' both strings applies; the collections stay empty and the object is attached to no
        ' context. Example: CreateUnitMeasure(Nothing, "x", d) throws at the first assignment.
        Dim unitMeasure As UnitMeasure = New UnitMeasure
        unitMeasure.UnitMeasureCode = unitMeasureCode
        unitMeasure.Name = name
        unitMeasure.ModifiedDate = modifiedDate
        Return unitMeasure
    End Function
End Class

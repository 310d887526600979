' Defines five entity classes (ProductReview, ProductSubcategory, ScrapReason, TransactionHistory
' and TransactionHistoryArchive) that the Entity Framework object layer maps to the
' AdventureWorksModel entity types named in their attributes. Each class inherits EntityObject and
' keeps every scalar value in a private backing field. Every property setter runs the same three
' steps: ReportPropertyChanging, then StructuralObject.SetValidValue, then ReportPropertyChanged,
' so an attached ObjectContext can record the original and the new value. Associations between
' entities are not stored in fields; each navigation property asks the entity's
' RelationshipManager for the end named by a relationship string and a role string. A shared
' Create factory on each class fills in only the non-nullable scalars.
Imports System
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Serializable(),  _
 DataContract(IsReference:=true),  _
 EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductReview")>  _
Public Class ProductReview
    Inherits EntityObject
    
    #Region "Factory Methods"
    
    '''<summary>
    '''Create a new ProductReview object.
    '''</summary>
    '''<param name="productReviewID">Initial value of the ProductReviewID property.</param>
    '''<param name="reviewerName">Initial value of the ReviewerName property.</param>
    '''<param name="reviewDate">Initial value of the ReviewDate property.</param>
    '''<param name="emailAddress">Initial value of the EmailAddress property.</param>
    '''<param name="rating">Initial value of the Rating property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateProductReview(productReviewID As Global.System.Int32, reviewerName As Global.System.String, reviewDate As Global.System.DateTime, emailAddress As Global.System.String, rating As Global.System.Int32, modifiedDate As Global.System.DateTime) As ProductReview
        ' The factory assigns through the public properties rather than the fields, so each value
        ' passes the same SetValidValue check as a later edit. Passing Nothing for reviewerName or
        ' emailAddress makes the matching setter throw, and no object is returned. Comments is not
        ' a parameter and starts as Nothing, which its nullable setter permits. Product is also
        ' left unset, so the review belongs to no product until Product or ProductReference is
        ' assigned.
        Dim productReview As New ProductReview()
        productReview.ProductReviewID = productReviewID
        productReview.ReviewerName = reviewerName
        productReview.ReviewDate = reviewDate
        productReview.EmailAddress = emailAddress
        productReview.Rating = rating
        productReview.ModifiedDate = modifiedDate
        Return productReview
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductReviewID() As Global.System.Int32
        Get
            Return Me._ProductReviewID
        End Get
        Set
            ' The changing notice must come before the field write so the state tracker can
            ' capture the old value first. ProductReviewID is marked as the entity key, and the
            ' framework rejects a key change through this notice once the object is tracked by a
            ' context. Set the key before attaching or adding the object.
            Me.ReportPropertyChanging("ProductReviewID")
            ' For an Int32, SetValidValue has no null case to reject and returns the value
            ' unchanged, so any integer, including zero or a negative number, is accepted here.
            Me._ProductReviewID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductReviewID")
        End Set
    End Property
    ''' <summary>
    ''' This backing field holds the entity key. It stays at 0 until the setter or the factory
    ''' assigns a value.
    ''' </summary>
    Private _ProductReviewID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ReviewerName() As Global.System.String
        Get
            Return Me._ReviewerName
        End Get
        Set
            Me.ReportPropertyChanging("ReviewerName")
            ' The False argument marks the string as non-nullable. SetValidValue throws on Nothing
            ' before the field is assigned, and because the changing notice has already been
            ' raised, the tracker can see a change start that never completes. An empty string is
            ' not Nothing and is accepted.
            Me._ReviewerName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("ReviewerName")
        End Set
    End Property
    Private _ReviewerName As Global.System.String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ReviewDate() As Global.System.DateTime
        Get
            Return Me._ReviewDate
        End Get
        Set
            Me.ReportPropertyChanging("ReviewDate")
            Me._ReviewDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ReviewDate")
        End Set
    End Property
    Private _ReviewDate As Global.System.DateTime
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmailAddress() As Global.System.String
        Get
            Return Me._EmailAddress
        End Get
        Set
            Me.ReportPropertyChanging("EmailAddress")
            ' The rule matches ReviewerName: Nothing is refused, and no check of the address
            ' format is made here. Any non-null string is stored as given.
            Me._EmailAddress = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("EmailAddress")
        End Set
    End Property
    Private _EmailAddress As Global.System.String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Rating() As Global.System.Int32
        Get
            Return Me._Rating
        End Get
        Set
            Me.ReportPropertyChanging("Rating")
            ' Rating is stored exactly as passed, with no range check in this setter. For example,
            ' 0, 5 and -1 all reach _Rating unchanged, so any limit has to be enforced elsewhere.
            Me._Rating = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Rating")
        End Set
    End Property
    Private _Rating As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Comments() As Global.System.String
        Get
            Return Me._Comments
        End Get
        Set
            Me.ReportPropertyChanging("Comments")
            ' Comments is the only string property in this class that passes True, so
            ' SetValidValue lets Nothing through. Clearing a review's comments with Comments =
            ' Nothing is therefore valid, whereas the same assignment on ReviewerName throws.
            Me._Comments = StructuralObject.SetValidValue(value, true)
            Me.ReportPropertyChanged("Comments")
        End Set
    End Property
    Private _Comments As Global.System.String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Global.System.DateTime
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            ' A DateTime is a value type, so an unset ModifiedDate holds DateTime.MinValue rather
            ' than Nothing. The factory's parameter is the only thing that gives it a meaningful
            ' value at creation.
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Global.System.DateTime
    
    #End Region
    
    #Region "Navigation Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_ProductReview_Product_ProductID", "Product"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Product() As Product
        Get
            ' The getter reads Value from the EntityReference for the Product role of the named
            ' association. It returns Nothing when no product is related or when the related
            ' product has not been loaded into memory. The relationship string and the role string
            ' must match the model exactly, or the lookup fails at run time.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_ProductReview_Product_ProductID", "Product").Value
        End Get
        Set
            ' Assigning Value changes which product this review is linked to. Assigning Nothing
            ' removes the link, so a null here detaches the review from its product rather than
            ' being ignored.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_ProductReview_Product_ProductID", "Product").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ProductReference() As EntityReference(Of Product)
        Get
            ' Returns the EntityReference itself rather than its target. Callers use it to load
            ' the related product or to inspect it without going through Value; the Product
            ' property reads and writes this same object.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_ProductReview_Product_ProductID", "Product")
        End Get
        Set
            ' A null assignment is silently ignored, so this property cannot be used to clear the
            ' relationship. Clear it by setting Product to Nothing instead.
            If Not (value Is Nothing) Then
                ' InitializeRelatedReference binds an existing EntityReference object to this
                ' entity's relationship end. The reference must not already be bound to another
                ' entity.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Product)("AdventureWorksModel.FK_ProductReview_Product_ProductID", "Product", value)
            End If
        End Set
    End Property
    
    #End Region

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductSubcategory"),  _
 DataContract(IsReference:=true)>  _
Public Class ProductSubcategory
    Inherits EntityObject
    
    #Region "Factory Methods"
    
    '''<summary>
    '''Create a new ProductSubcategory object.
    '''</summary>
    '''<param name="productSubcategoryID">Initial value of the ProductSubcategoryID property.</param>
    '''<param name="name">Initial value of the Name property.</param>
    '''<param name="rowguid">Initial value of the rowguid property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateProductSubcategory(productSubcategoryID As Global.System.Int32, name As Global.System.String, rowguid As Global.System.Guid, modifiedDate As Global.System.DateTime) As ProductSubcategory
        ' Only ID, Name, rowguid and ModifiedDate are required. The links to its category and to
        ' its products remain empty until they are set through the navigation properties after
        ' construction.
        Dim productSubcategory As New ProductSubcategory()
        productSubcategory.ProductSubcategoryID = productSubcategoryID
        productSubcategory.Name = name
        ' The lowercase name is the model's property name and is used as it stands. Renaming it
        ' would break the match with the string passed to ReportPropertyChanging and with the
        ' mapped property.
        productSubcategory.rowguid = rowguid
        productSubcategory.ModifiedDate = modifiedDate
        Return productSubcategory
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductSubcategoryID() As Global.System.Int32
        Get
            Return Me._ProductSubcategoryID
        End Get
        Set
            Me.ReportPropertyChanging("ProductSubcategoryID")
            ' ProductSubcategoryID is the entity key, so the warning on ProductReviewID applies
            ' here too: set it before the object is tracked.
            Me._ProductSubcategoryID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductSubcategoryID")
        End Set
    End Property
    Private _ProductSubcategoryID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Name() As Global.System.String
        Get
            Return Me._Name
        End Get
        Set
            Me.ReportPropertyChanging("Name")
            ' A subcategory Name may be empty but not Nothing, because SetValidValue is called
            ' with False.
            Me._Name = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As Global.System.String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property rowguid() As Global.System.Guid
        Get
            Return Me._rowguid
        End Get
        Set
            Me.ReportPropertyChanging("rowguid")
            ' A Guid is a value type and cannot be Nothing. An unassigned rowguid is Guid.Empty,
            ' which SetValidValue accepts like any other Guid.
            Me._rowguid = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rowguid")
        End Set
    End Property
    Private _rowguid As Global.System.Guid
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Global.System.DateTime
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Global.System.DateTime
    
    #End Region
    
    #Region "Navigation Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_Product_ProductSubcategory_ProductSubcategoryID", "Product"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Product() As EntityCollection(Of Product)
        Get
            ' This end of the association has many products, so the getter returns an
            ' EntityCollection rather than a single value. The same collection object comes back
            ' on each call, and callers add or remove products through it. An unloaded collection
            ' is empty, not Nothing.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Product)("AdventureWorksModel.FK_Product_ProductSubcategory_ProductSubcategoryID", "Product")
        End Get
        Set
            ' Nothing is ignored for the same reason as in the reference setters. To empty the
            ' collection, call Clear on the collection returned by the getter.
            If Not (value Is Nothing) Then
                ' Binds the supplied EntityCollection to this subcategory's Product end.
                ' InitializeRelatedCollection requires a collection that is not yet tied to
                ' another owner.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Product)("AdventureWorksModel.FK_Product_ProductSubcategory_ProductSubcategoryID", "Product", value)
            End If
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_ProductSubcategory_ProductCategory_ProductCategoryID", "ProductCategory"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property ProductCategory() As ProductCategory
        Get
            ' A subcategory has at most one category, so this reads a single Value. It returns
            ' Nothing until a category is related and loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ProductCategory)("AdventureWorksModel.FK_ProductSubcategory_ProductCategory_ProductCategoryID", "ProductCategory").Value
        End Get
        Set
            ' Setting Nothing here unlinks the subcategory from its category. Setting a category
            ' object links the two through the named association.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ProductCategory)("AdventureWorksModel.FK_ProductSubcategory_ProductCategory_ProductCategoryID", "ProductCategory").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ProductCategoryReference() As EntityReference(Of ProductCategory)
        Get
            ' ProductCategory uses this same reference object, so loading through it also makes
            ' the category visible through ProductCategory.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ProductCategory)("AdventureWorksModel.FK_ProductSubcategory_ProductCategory_ProductCategoryID", "ProductCategory")
        End Get
        Set
            ' Skips Nothing, so a null assignment leaves the existing reference and its contents
            ' in place.
            If Not (value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ProductCategory)("AdventureWorksModel.FK_ProductSubcategory_ProductCategory_ProductCategoryID", "ProductCategory", value)
            End If
        End Set
    End Property
    
    #End Region

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ScrapReason"),  _
 DataContract(IsReference:=true)>  _
Public Class ScrapReason
    Inherits EntityObject
    
    #Region "Factory Methods"
    
    '''<summary>
    '''Create a new ScrapReason object.
    '''</summary>
    '''<param name="scrapReasonID">Initial value of the ScrapReasonID property.</param>
    '''<param name="name">Initial value of the Name property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateScrapReason(scrapReasonID As Global.System.Int16, name As Global.System.String, modifiedDate As Global.System.DateTime) As ScrapReason
        ' ScrapReasonID is Int16, so the key only ranges from -32768 to 32767, unlike the Int32
        ' keys of the other classes. For example, CreateScrapReason(3, name, date) gives a valid
        ' key, while a value of 40000 held in an Integer needs an explicit conversion that
        ' overflows before this factory is ever reached.
        Dim scrapReason As New ScrapReason()
        scrapReason.ScrapReasonID = scrapReasonID
        scrapReason.Name = name
        scrapReason.ModifiedDate = modifiedDate
        Return scrapReason
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ScrapReasonID() As Global.System.Int16
        Get
            Return Me._ScrapReasonID
        End Get
        Set
            Me.ReportPropertyChanging("ScrapReasonID")
            ' SetValidValue uses its Int16 overload here. The key rules from ProductReviewID still
            ' hold: changing it on a tracked entity is rejected.
            Me._ScrapReasonID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ScrapReasonID")
        End Set
    End Property
    Private _ScrapReasonID As Global.System.Int16
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Name() As Global.System.String
        Get
            Return Me._Name
        End Get
        Set
            Me.ReportPropertyChanging("Name")
            Me._Name = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As Global.System.String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Global.System.DateTime
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Global.System.DateTime
    
    #End Region
    
    #Region "Navigation Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_WorkOrder_ScrapReason_ScrapReasonID", "WorkOrder"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property WorkOrder() As EntityCollection(Of WorkOrder)
        Get
            ' Each scrap reason may be related to many WorkOrder entities, so this returns their
            ' collection. An empty collection means none are related or none have been loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of WorkOrder)("AdventureWorksModel.FK_WorkOrder_ScrapReason_ScrapReasonID", "WorkOrder")
        End Get
        Set
            ' A null assignment is ignored, and a non-null collection is bound through
            ' InitializeRelatedCollection in the same way as ProductSubcategory.Product.
            If Not (value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of WorkOrder)("AdventureWorksModel.FK_WorkOrder_ScrapReason_ScrapReasonID", "WorkOrder", value)
            End If
        End Set
    End Property
    
    #End Region

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="TransactionHistory"),  _
 DataContract(IsReference:=true)>  _
Public Class TransactionHistory
    Inherits EntityObject
    
    #Region "Factory Methods"
    
    '''<summary>
    '''Create a new TransactionHistory object.
    '''</summary>
    '''<param name="transactionID">Initial value of the TransactionID property.</param>
    '''<param name="referenceOrderID">Initial value of the ReferenceOrderID property.</param>
    '''<param name="referenceOrderLineID">Initial value of the ReferenceOrderLineID property.</param>
    '''<param name="transactionDate">Initial value of the TransactionDate property.</param>
    '''<param name="transactionType">Initial value of the TransactionType property.</param>
    '''<param name="quantity">Initial value of the Quantity property.</param>
    '''<param name="actualCost">Initial value of the ActualCost property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateTransactionHistory(transactionID As Global.System.Int32, referenceOrderID As Global.System.Int32, referenceOrderLineID As Global.System.Int32, transactionDate As Global.System.DateTime, transactionType As Global.System.String, quantity As Global.System.Int32, actualCost As Global.System.Decimal, modifiedDate As Global.System.DateTime) As TransactionHistory
        ' All eight scalars are non-nullable and are set in the order of the parameters. The
        ' product is not a parameter, because this class links to Product only through the
        ' association, so Product must be set separately before the entity can be related to a
        ' product.
        Dim transactionHistory As New TransactionHistory()
        transactionHistory.TransactionID = transactionID
        transactionHistory.ReferenceOrderID = referenceOrderID
        transactionHistory.ReferenceOrderLineID = referenceOrderLineID
        transactionHistory.TransactionDate = transactionDate
        transactionHistory.TransactionType = transactionType
        transactionHistory.Quantity = quantity
        transactionHistory.ActualCost = actualCost
        transactionHistory.ModifiedDate = modifiedDate
        Return transactionHistory
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TransactionID() As Global.System.Int32
        Get
            Return Me._TransactionID
        End Get
        Set
            Me.ReportPropertyChanging("TransactionID")
            ' TransactionID is the key. Both this class and TransactionHistoryArchive key on a
            ' TransactionID, but they are separate entity types, and the code does not link one to
            ' the other.
            Me._TransactionID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("TransactionID")
        End Set
    End Property
    Private _TransactionID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ReferenceOrderID() As Global.System.Int32
        Get
            Return Me._ReferenceOrderID
        End Get
        Set
            Me.ReportPropertyChanging("ReferenceOrderID")
            Me._ReferenceOrderID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ReferenceOrderID")
        End Set
    End Property
    Private _ReferenceOrderID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ReferenceOrderLineID() As Global.System.Int32
        Get
            Return Me._ReferenceOrderLineID
        End Get
        Set
            Me.ReportPropertyChanging("ReferenceOrderLineID")
            Me._ReferenceOrderLineID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ReferenceOrderLineID")
        End Set
    End Property
    Private _ReferenceOrderLineID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TransactionDate() As Global.System.DateTime
        Get
            Return Me._TransactionDate
        End Get
        Set
            Me.ReportPropertyChanging("TransactionDate")
            Me._TransactionDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("TransactionDate")
        End Set
    End Property
    Private _TransactionDate As Global.System.DateTime
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TransactionType() As Global.System.String
        Get
            Return Me._TransactionType
        End Get
        Set
            Me.ReportPropertyChanging("TransactionType")
            ' TransactionType is a string that refuses Nothing. No length or value check is made
            ' here, so a string of any length reaches the field unchanged.
            Me._TransactionType = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("TransactionType")
        End Set
    End Property
    Private _TransactionType As Global.System.String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Quantity() As Global.System.Int32
        Get
            Return Me._Quantity
        End Get
        Set
            Me.ReportPropertyChanging("Quantity")
            ' Quantity takes any Int32, including zero or a negative value, with no check in the
            ' setter.
            Me._Quantity = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Quantity")
        End Set
    End Property
    Private _Quantity As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ActualCost() As Global.System.Decimal
        Get
            Return Me._ActualCost
        End Get
        Set
            Me.ReportPropertyChanging("ActualCost")
            ' ActualCost is a Decimal, so values such as 12.34 are stored exactly rather than
            ' rounded as binary floating point. SetValidValue does not limit its scale or sign.
            Me._ActualCost = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ActualCost")
        End Set
    End Property
    Private _ActualCost As Global.System.Decimal
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Global.System.DateTime
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Global.System.DateTime
    
    #End Region
    
    #Region "Navigation Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_TransactionHistory_Product_ProductID", "Product"),  _
     XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute()>  _
    Public Property Product() As Product
        Get
            ' This class has no ProductID scalar, so the related product is known only through
            ' this reference. It returns Nothing if the product has not been loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_TransactionHistory_Product_ProductID", "Product").Value
        End Get
        Set
            ' Replacing or clearing the product is done through this setter. Setting Nothing
            ' leaves the transaction with no product.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_TransactionHistory_Product_ProductID", "Product").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property ProductReference() As EntityReference(Of Product)
        Get
            ' Returns the same EntityReference that Product reads and writes, for loading or
            ' inspecting the product without dereferencing it.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Product)("AdventureWorksModel.FK_TransactionHistory_Product_ProductID", "Product")
        End Get
        Set
            ' Skips Nothing, so an assignment of Nothing neither clears nor replaces the existing
            ' reference.
            If Not (value Is Nothing) Then
                ' Binds the given reference to this transaction's Product end through the
                ' FK_TransactionHistory_Product_ProductID association.
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Product)("AdventureWorksModel.FK_TransactionHistory_Product_ProductID", "Product", value)
            End If
        End Set
    End Property
    
    #End Region

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="TransactionHistoryArchive"),  _
 DataContract(IsReference:=true)>  _
Public Class TransactionHistoryArchive
    Inherits EntityObject
    
    #Region "Factory Methods"
    
    '''<summary>
    '''Create a new TransactionHistoryArchive object.
    '''</summary>
    '''<param name="transactionID">Initial value of the TransactionID property.</param>
    '''<param name="productID">Initial value of the ProductID property.</param>
    '''<param name="referenceOrderID">Initial value of the ReferenceOrderID property.</param>
    '''<param name="referenceOrderLineID">Initial value of the ReferenceOrderLineID property.</param>
    '''<param name="transactionDate">Initial value of the TransactionDate property.</param>
    '''<param name="transactionType">Initial value of the TransactionType property.</param>
    '''<param name="quantity">Initial value of the Quantity property.</param>
    '''<param name="actualCost">Initial value of the ActualCost property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateTransactionHistoryArchive(transactionID As Global.System.Int32, productID As Global.System.Int32, referenceOrderID As Global.System.Int32, referenceOrderLineID As Global.System.Int32, transactionDate As Global.System.DateTime, transactionType As Global.System.String, quantity As Global.System.Int32, actualCost As Global.System.Decimal, modifiedDate As Global.System.DateTime) As TransactionHistoryArchive
        ' Unlike CreateTransactionHistory, this factory takes productID as a plain integer. The
        ' archive class declares no navigation property, so the product is recorded only as a
        ' number, and the code here does not check that such a product exists.
        Dim transactionHistoryArchive As New TransactionHistoryArchive()
        transactionHistoryArchive.TransactionID = transactionID
        transactionHistoryArchive.ProductID = productID
        transactionHistoryArchive.ReferenceOrderID = referenceOrderID
        transactionHistoryArchive.ReferenceOrderLineID = referenceOrderLineID
        transactionHistoryArchive.TransactionDate = transactionDate
        transactionHistoryArchive.TransactionType = transactionType
        transactionHistoryArchive.Quantity = quantity
        transactionHistoryArchive.ActualCost = actualCost
        transactionHistoryArchive.ModifiedDate = modifiedDate
        Return transactionHistoryArchive
    End Function
    
    #End Region
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TransactionID() As Global.System.Int32
        Get
            Return Me._TransactionID
        End Get
        Set
            Me.ReportPropertyChanging("TransactionID")
            Me._TransactionID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("TransactionID")
        End Set
    End Property
    Private _TransactionID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductID() As Global.System.Int32
        Get
            Return Me._ProductID
        End Get
        Set
            Me.ReportPropertyChanging("ProductID")
            ' ProductID is an ordinary non-nullable Int32 here, not a key and not tied to a
            ' RelationshipManager. Changing it alters only the stored number; no related object is
            ' loaded or re-linked.
            Me._ProductID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductID")
        End Set
    End Property
    Private _ProductID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ReferenceOrderID() As Global.System.Int32
        Get
            Return Me._ReferenceOrderID
        End Get
        Set
            Me.ReportPropertyChanging("ReferenceOrderID")
            Me._ReferenceOrderID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ReferenceOrderID")
        End Set
    End Property
    Private _ReferenceOrderID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ReferenceOrderLineID() As Global.System.Int32
        Get
            Return Me._ReferenceOrderLineID
        End Get
        Set
            Me.ReportPropertyChanging("ReferenceOrderLineID")
            Me._ReferenceOrderLineID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ReferenceOrderLineID")
        End Set
    End Property
    Private _ReferenceOrderLineID As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TransactionDate() As Global.System.DateTime
        Get
            Return Me._TransactionDate
        End Get
        Set
            Me.ReportPropertyChanging("TransactionDate")
            Me._TransactionDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("TransactionDate")
        End Set
    End Property
    Private _TransactionDate As Global.System.DateTime
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property TransactionType() As Global.System.String
        Get
            Return Me._TransactionType
        End Get
        Set
            Me.ReportPropertyChanging("TransactionType")
            ' The same non-null rule as TransactionHistory.TransactionType applies, so copying an
            ' entry whose type is Nothing into the archive throws at this setter.
            Me._TransactionType = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("TransactionType")
        End Set
    End Property
    Private _TransactionType As Global.System.String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Quantity() As Global.System.Int32
        Get
            Return Me._Quantity
        End Get
        Set
            Me.ReportPropertyChanging("Quantity")
            Me._Quantity = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Quantity")
        End Set
    End Property
    Private _Quantity As Global.System.Int32
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ActualCost() As Global.System.Decimal
        Get
            Return Me._ActualCost
        End Get
        Set
            Me.ReportPropertyChanging("ActualCost")
            ' ActualCost is kept as a Decimal, so a value copied from a TransactionHistory entity
            ' arrives without any rounding.
            Me._ActualCost = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ActualCost")
        End Set
    End Property
    Private _ActualCost As Global.System.Decimal
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <EdmScalarPropertyAttribute(IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Global.System.DateTime
        Get
            Return Me._ModifiedDate
        End Get
        Set
            Me.ReportPropertyChanging("ModifiedDate")
            ' The last setter follows the same changing, validating and changed order as every
            ' other property. The changed notice is raised only after the field has been written,
            ' so listeners read the new value.
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Global.System.DateTime
    
    #End Region

End Class

' Entity types of the Production schema that the part names only: each holds its key, nothing more.

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' EdmEntityTypeAttribute binds this class to the BillOfMaterials entity type in the
''' AdventureWorksModel conceptual namespace. Serializable allows binary serialization.
''' IsReference:=true makes DataContractSerializer write each instance once and refer back to it by
''' id, so shared or cyclic references survive a round trip. EntityObject supplies the EntityKey,
''' the entity state and the ReportPropertyChanging/ReportPropertyChanged hooks that every setter
''' here calls.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="BillOfMaterials"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class BillOfMaterials
    Inherits EntityObject

    ''' <summary>
    ''' EntityKeyProperty:=true makes this the only key member, so a context tracks at most one
    ''' BillOfMaterials per value. Attaching a second object with BillOfMaterialsID 5 while another
    ''' with 5 is already tracked fails. Before any assignment the getter returns the Integer
    ''' default, 0.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property BillOfMaterialsID() As Integer
        Get
            Return Me._BillOfMaterialsID
        End Get
        Set
            ' Must run before the field changes, because the change tracker reads the old value
            ' here. For a tracked entity that is not newly added, Entity Framework rejects a
            ' change to a key member at this call, so the assignment below is never reached.
            Me.ReportPropertyChanging("BillOfMaterialsID")
            ' For an Integer, SetValidValue returns the value as passed, so any Integer, including
            ' 0 and negatives, is stored without further checks.
            Me._BillOfMaterialsID = StructuralObject.SetValidValue(value)
            ' Runs only after the field holds the new value, so the tracker and any
            ' PropertyChanged listener see the updated key. Swapping this line with the Changing
            ' call would break the before/after pairing the tracker relies on.
            Me.ReportPropertyChanged("BillOfMaterialsID")
        End Set
    End Property
    Private _BillOfMaterialsID As Integer
End Class

''' <summary>
''' Culture is keyed by text rather than a number, so its setter checks for Nothing, which the
''' Integer-keyed setters cannot receive.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Culture"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Culture
    Inherits EntityObject

    ''' <summary>
    ''' IsNullable:=false is enforced by the setter call below as well as declared in the model
    ''' metadata.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CultureID() As String
        Get
            Return Me._CultureID
        End Get
        Set
            Me.ReportPropertyChanging("CultureID")
            ' With isNullable set to false, SetValidValue throws a ConstraintException when value
            ' is Nothing, so the field keeps its old value and ReportPropertyChanged is skipped.
            ' An empty string "" is not Nothing and is stored.
            Me._CultureID = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CultureID")
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, so a freshly constructed Culture returns Nothing from CultureID even
    ''' though the setter refuses to store Nothing.
    ''' </summary>
    Private _CultureID As String
End Class

''' <summary>
''' Document has a single Integer key. ProductDocument declares a DocumentID of the same name and
''' type as one half of its own key.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Document"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Document
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property DocumentID() As Integer
        Get
            Return Me._DocumentID
        End Get
        Set
            Me.ReportPropertyChanging("DocumentID")
            Me._DocumentID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DocumentID")
        End Set
    End Property
    Private _DocumentID As Integer
End Class

''' <summary>
''' Illustration has a single Integer key. ProductModelIllustration carries an IllustrationID of the
''' same type.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Illustration"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Illustration
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IllustrationID() As Integer
        Get
            Return Me._IllustrationID
        End Get
        Set
            Me.ReportPropertyChanging("IllustrationID")
            Me._IllustrationID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("IllustrationID")
        End Set
    End Property
    Private _IllustrationID As Integer
End Class

''' <summary>
''' Location is the only type in this file whose key is a Short rather than an Integer.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Location"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Location
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property LocationID() As Short
        Get
            Return Me._LocationID
        End Get
        Set
            Me.ReportPropertyChanging("LocationID")
            ' For a Short, SetValidValue returns the value unchanged, so 0 and negative values are
            ' kept as passed.
            Me._LocationID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("LocationID")
        End Set
    End Property
    Private _LocationID As Short
End Class

''' <summary>
''' Product is keyed by an Integer ProductID. Several composite-key types in this file declare a
''' ProductID with the same name and Integer type.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Product"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Product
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
End Class

''' <summary>
''' ProductCategory has a single Integer key, ProductCategoryID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductCategory"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductCategory
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductCategoryID() As Integer
        Get
            Return Me._ProductCategoryID
        End Get
        Set
            Me.ReportPropertyChanging("ProductCategoryID")
            Me._ProductCategoryID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductCategoryID")
        End Set
    End Property
    Private _ProductCategoryID As Integer
End Class

''' <summary>
''' Both ProductID and StartDate are key members, so identity is the pair. (707, some date) and
''' (707, the day after) are two distinct entities. A second object with the same ProductID and the
''' same StartDate cannot be tracked alongside the first.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductCostHistory"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductCostHistory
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

    ''' <summary>
    ''' A Date key includes the time of day, so two StartDate values that differ by one second are
    ''' different keys. Until assigned, the field holds Date's default value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StartDate() As Date
        Get
            Return Me._StartDate
        End Get
        Set
            Me.ReportPropertyChanging("StartDate")
            ' For a Date, SetValidValue returns the value as passed; no range or time-of-day
            ' trimming happens here.
            Me._StartDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StartDate")
        End Set
    End Property
    Private _StartDate As Date
End Class

''' <summary>
''' ProductDescription has a single Integer key. ProductModelProductDescriptionCulture declares a
''' ProductDescriptionID of the same type.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductDescription"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductDescription
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductDescriptionID() As Integer
        Get
            Return Me._ProductDescriptionID
        End Get
        Set
            Me.ReportPropertyChanging("ProductDescriptionID")
            Me._ProductDescriptionID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductDescriptionID")
        End Set
    End Property
    Private _ProductDescriptionID As Integer
End Class

''' <summary>
''' ProductID and DocumentID together form the key. (1, 2) and (2, 1) are different entities because
''' key members are compared by property, not as an unordered set.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductDocument"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductDocument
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
    Public Property DocumentID() As Integer
        Get
            Return Me._DocumentID
        End Get
        Set
            Me.ReportPropertyChanging("DocumentID")
            Me._DocumentID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DocumentID")
        End Set
    End Property
    Private _DocumentID As Integer
End Class

''' <summary>
''' ProductID and LocationID together form the key. LocationID keeps the Short type that Location
''' uses, so the two values compare without conversion.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductInventory"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductInventory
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

    ''' <summary>
    ''' Declared Short to match Location.LocationID. Changing either type alone would make the two
    ''' properties hold values of different CLR types.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property LocationID() As Short
        Get
            Return Me._LocationID
        End Get
        Set
            Me.ReportPropertyChanging("LocationID")
            Me._LocationID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("LocationID")
        End Set
    End Property
    Private _LocationID As Short
End Class

''' <summary>
''' ProductListPriceHistory is keyed by ProductID plus StartDate, with the same date-with-time
''' identity as ProductCostHistory.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductListPriceHistory"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductListPriceHistory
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
''' ProductModel has a single Integer key, ProductModelID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductModel"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductModel
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductModelID() As Integer
        Get
            Return Me._ProductModelID
        End Get
        Set
            Me.ReportPropertyChanging("ProductModelID")
            Me._ProductModelID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductModelID")
        End Set
    End Property
    Private _ProductModelID As Integer
End Class

''' <summary>
''' ProductModelID and IllustrationID together form the key. Changing either one on a tracked,
''' unchanged instance is rejected by the change tracker.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductModelIllustration"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductModelIllustration
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductModelID() As Integer
        Get
            Return Me._ProductModelID
        End Get
        Set
            Me.ReportPropertyChanging("ProductModelID")
            Me._ProductModelID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductModelID")
        End Set
    End Property
    Private _ProductModelID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IllustrationID() As Integer
        Get
            Return Me._IllustrationID
        End Get
        Set
            Me.ReportPropertyChanging("IllustrationID")
            Me._IllustrationID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("IllustrationID")
        End Set
    End Property
    Private _IllustrationID As Integer
End Class

''' <summary>
''' The key has three members mixing Integer and String: ProductModelID, ProductDescriptionID and
''' CultureID. (1, 3, "en") and (1, 3, "fr") are distinct entities, while a repeat of (1, 3, "en")
''' collides with the first.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductModelProductDescriptionCulture"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductModelProductDescriptionCulture
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductModelID() As Integer
        Get
            Return Me._ProductModelID
        End Get
        Set
            Me.ReportPropertyChanging("ProductModelID")
            Me._ProductModelID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductModelID")
        End Set
    End Property
    Private _ProductModelID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductDescriptionID() As Integer
        Get
            Return Me._ProductDescriptionID
        End Get
        Set
            Me.ReportPropertyChanging("ProductDescriptionID")
            Me._ProductDescriptionID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductDescriptionID")
        End Set
    End Property
    Private _ProductDescriptionID As Integer

    ''' <summary>
    ''' Only this third key member is a String, so only its setter can throw on Nothing. The two
    ''' Integer members accept any value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CultureID() As String
        Get
            Return Me._CultureID
        End Get
        Set
            Me.ReportPropertyChanging("CultureID")
            ' Nothing throws a ConstraintException here after ReportPropertyChanging has already
            ' been called for CultureID.
            Me._CultureID = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CultureID")
        End Set
    End Property
    Private _CultureID As String
End Class

''' <summary>
''' ProductPhoto has a single Integer key, ProductPhotoID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductPhoto"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductPhoto
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductPhotoID() As Integer
        Get
            Return Me._ProductPhotoID
        End Get
        Set
            Me.ReportPropertyChanging("ProductPhotoID")
            Me._ProductPhotoID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductPhotoID")
        End Set
    End Property
    Private _ProductPhotoID As Integer
End Class

''' <summary>
''' ProductID and ProductPhotoID together form the key. ProductPhotoID has the same Integer type as
''' the single key of ProductPhoto.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ProductProductPhoto"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ProductProductPhoto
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
    Public Property ProductPhotoID() As Integer
        Get
            Return Me._ProductPhotoID
        End Get
        Set
            Me.ReportPropertyChanging("ProductPhotoID")
            Me._ProductPhotoID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductPhotoID")
        End Set
    End Property
    Private _ProductPhotoID As Integer
End Class

''' <summary>
''' All five properties are key members, so identity is the whole tuple of ProductID, Name,
''' ProductModel, CultureID and Description. Two rows that differ only in Description are separate
''' entities. On a tracked instance that is not newly added, none of the five can be reassigned.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vProductAndDescription"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vProductAndDescription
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

    ''' <summary>
    ''' Name is part of the key, so editing it on a tracked object is a key change rather than an
    ''' ordinary property update.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            Me.ReportPropertyChanging("Name")
            ' Nothing is rejected with a ConstraintException, which applies alike to the four
            ' String key members of this class.
            Me._Name = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ProductModel() As String
        Get
            Return Me._ProductModel
        End Get
        Set
            Me.ReportPropertyChanging("ProductModel")
            Me._ProductModel = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("ProductModel")
        End Set
    End Property
    Private _ProductModel As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CultureID() As String
        Get
            Return Me._CultureID
        End Get
        Set
            Me.ReportPropertyChanging("CultureID")
            Me._CultureID = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CultureID")
        End Set
    End Property
    Private _CultureID As String

    ''' <summary>
    ''' Even free-text Description takes part in identity here, so two instances are the same entity
    ''' only when every character matches as well as the other four members.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            Me.ReportPropertyChanging("Description")
            Me._Description = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Description")
        End Set
    End Property
    Private _Description As String
End Class

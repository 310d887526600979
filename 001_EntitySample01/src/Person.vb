' Entity types of the Person schema that the part names only: each holds its key, nothing more.

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Address maps to the model's Address type with AddressID as its only key; this is the same ID
''' that forms half of EmployeeAddress's key among the HumanResources types.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Address"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Address
    Inherits EntityObject

    ''' <summary>
    ''' Because AddressID is the key, two Address objects with the same ID cannot both be attached
    ''' to one context.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressID() As Integer
        Get
            Return Me._AddressID
        End Get
        Set
            Me.ReportPropertyChanging("AddressID")
            ' SetValidValue returns the Integer unchanged; the notifications around it are what
            ' let the tracker see the change.
            Me._AddressID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("AddressID")
        End Set
    End Property
    Private _AddressID As Integer
End Class

''' <summary>
''' AddressType follows the Address pattern with AddressTypeID as its one Integer key; serialization
''' and change notification work the same way.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="AddressType"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class AddressType
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressTypeID() As Integer
        Get
            Return Me._AddressTypeID
        End Get
        Set
            Me.ReportPropertyChanging("AddressTypeID")
            Me._AddressTypeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("AddressTypeID")
        End Set
    End Property
    Private _AddressTypeID As Integer
End Class

<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Contact"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Contact
    Inherits EntityObject

    ''' <summary>
    ''' ContactID is the Contact key, so assigning a new ContactID throws once the object is
    ''' attached and not in the Added state.
    ''' </summary>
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

<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ContactType"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ContactType
    Inherits EntityObject

    ''' <summary>
    ''' ContactTypeID identifies a ContactType within a context, so two attached ContactType objects
    ''' cannot share a value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ContactTypeID() As Integer
        Get
            Return Me._ContactTypeID
        End Get
        Set
            Me.ReportPropertyChanging("ContactTypeID")
            Me._ContactTypeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ContactTypeID")
        End Set
    End Property
    Private _ContactTypeID As Integer
End Class

''' <summary>
''' CountryRegion is the only type in this file whose whole key is a single String code rather than
''' a number.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="CountryRegion"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class CountryRegion
    Inherits EntityObject

    ''' <summary>
    ''' Because the key is a String, identity depends on the exact text of the code.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CountryRegionCode() As String
        Get
            Return Me._CountryRegionCode
        End Get
        Set
            Me.ReportPropertyChanging("CountryRegionCode")
            ' With isNullable False, SetValidValue throws ConstraintException when the code is
            ' Nothing and leaves the previous code in place; an empty string is accepted.
            Me._CountryRegionCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CountryRegionCode")
        End Set
    End Property
    Private _CountryRegionCode As String
End Class

<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="StateProvince"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class StateProvince
    Inherits EntityObject

    ''' <summary>
    ''' StateProvinceID is the only key here, and it matches the first key part of
    ''' vStateProvinceCountryRegion further down.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StateProvinceID() As Integer
        Get
            Return Me._StateProvinceID
        End Get
        Set
            Me.ReportPropertyChanging("StateProvinceID")
            Me._StateProvinceID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StateProvinceID")
        End Set
    End Property
    Private _StateProvinceID As Integer
End Class

''' <summary>
''' vAdditionalContactInfo treats all five of its properties (an Integer, two Strings, a Guid and a
''' Date) as one composite key, so a row that differs only in ModifiedDate is a different entity.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vAdditionalContactInfo"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vAdditionalContactInfo
    Inherits EntityObject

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

    ''' <summary>
    ''' FirstName and LastName must not be Nothing; their setters throw before storing such a value.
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
    ''' rowguid is a Guid key part; as a value type it passes through SetValidValue unchanged, and
    ''' key equality compares it by value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property rowguid() As Guid
        Get
            Return Me._rowguid
        End Get
        Set
            Me.ReportPropertyChanging("rowguid")
            Me._rowguid = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rowguid")
        End Set
    End Property
    Private _rowguid As Guid

    ''' <summary>
    ''' ModifiedDate is the last key part, so rows that differ only here remain separate entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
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
End Class

''' <summary>
''' All seven properties of vStateProvinceCountryRegion are key parts, so its state or province
''' fields and its country or region fields together form one composite key.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vStateProvinceCountryRegion"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vStateProvinceCountryRegion
    Inherits EntityObject

    ''' <summary>
    ''' StateProvinceID alone does not identify an instance here, because the six other properties
    ''' also belong to the key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StateProvinceID() As Integer
        Get
            Return Me._StateProvinceID
        End Get
        Set
            Me.ReportPropertyChanging("StateProvinceID")
            Me._StateProvinceID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StateProvinceID")
        End Set
    End Property
    Private _StateProvinceID As Integer

    ''' <summary>
    ''' StateProvinceCode is a non-nullable String key part, separate from StateProvinceName, which
    ''' is also a key part.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StateProvinceCode() As String
        Get
            Return Me._StateProvinceCode
        End Get
        Set
            Me.ReportPropertyChanging("StateProvinceCode")
            Me._StateProvinceCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("StateProvinceCode")
        End Set
    End Property
    Private _StateProvinceCode As String

    ''' <summary>
    ''' As a Boolean key part, this flag can split otherwise equal rows into at most two entities,
    ''' one for each flag value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property IsOnlyStateProvinceFlag() As Boolean
        Get
            Return Me._IsOnlyStateProvinceFlag
        End Get
        Set
            Me.ReportPropertyChanging("IsOnlyStateProvinceFlag")
            ' Changing the flag on a tracked instance that is not in the Added state is rejected,
            ' as it is for the other key parts.
            Me._IsOnlyStateProvinceFlag = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("IsOnlyStateProvinceFlag")
        End Set
    End Property
    Private _IsOnlyStateProvinceFlag As Boolean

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

    ''' <summary>
    ''' TerritoryID is an Integer key part; this class has no link to a territory entity.
    ''' </summary>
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
    ''' CountryRegionCode has the same name and String type as the CountryRegion key, but here it is
    ''' one of seven key parts rather than the whole key.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CountryRegionCode() As String
        Get
            Return Me._CountryRegionCode
        End Get
        Set
            Me.ReportPropertyChanging("CountryRegionCode")
            ' SetValidValue refuses Nothing here, as it does for every String key part in this
            ' file.
            Me._CountryRegionCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("CountryRegionCode")
        End Set
    End Property
    Private _CountryRegionCode As String

    ''' <summary>
    ''' CountryRegionName is the seventh key part and, like the rest, is serialized through
    ''' DataMemberAttribute.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property CountryRegionName() As String
        Get
            Return Me._CountryRegionName
        End Get
        Set
            Me.ReportPropertyChanging("CountryRegionName")
            Me._CountryRegionName = StructuralObject.SetValidValue(value, false)
            ' Changed is reported only after the new name is stored, so listeners see the updated
            ' value.
            Me.ReportPropertyChanged("CountryRegionName")
        End Set
    End Property
    Private _CountryRegionName As String
End Class

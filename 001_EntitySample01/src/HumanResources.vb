' Entity types of the HumanResources schema that the part names only: each holds its key, nothing more.

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity Framework binds this class to the model's Department type through the namespace and name
''' given here, so those strings must match the conceptual model; the class name does not need to.
''' Serializable allows binary serialization, and the data-contract attributes with IsReference make
''' DataContractSerializer keep one object per shared instance.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Department"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Department
    Inherits EntityObject

    ''' <summary>
    ''' DepartmentID is the only key part and is declared non-nullable; as a Short it is bounded to
    ''' -32768 through 32767.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property DepartmentID() As Short
        Get
            Return Me._DepartmentID
        End Get
        Set
            ' ReportPropertyChanging is raised while the field still holds the old value, so the
            ' change tracker can record it as the original before the assignment.
            Me.ReportPropertyChanging("DepartmentID")
            ' For value types SetValidValue simply returns its argument, since a Short cannot be
            ' Nothing.
            Me._DepartmentID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DepartmentID")
        End Set
    End Property
    ''' <summary>
    ''' Storage behind DepartmentID; assigning it directly bypasses both notifications, so the
    ''' change tracker never sees the change.
    ''' </summary>
    Private _DepartmentID As Short
End Class

''' <summary>
''' Employee is keyed by a single Integer, so a context can track at most one Employee per
''' EmployeeID, and attaching a second object with the same ID fails.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Employee"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class Employee
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmployeeID() As Integer
        Get
            Return Me._EmployeeID
        End Get
        Set
            ' EmployeeID is the key, so Entity Framework throws InvalidOperationException here
            ' when the instance is tracked in any state other than Added; the key of a stored
            ' employee cannot be edited in place.
            Me.ReportPropertyChanging("EmployeeID")
            Me._EmployeeID = StructuralObject.SetValidValue(value)
            ' Raised after the assignment, so PropertyChanged listeners read the new EmployeeID.
            Me.ReportPropertyChanged("EmployeeID")
        End Set
    End Property
    Private _EmployeeID As Integer
End Class

''' <summary>
''' EmployeeAddress has a composite key of EmployeeID and AddressID: employee 1 with address 5 and
''' employee 1 with address 6 are two distinct entities, and neither ID alone identifies one.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="EmployeeAddress"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class EmployeeAddress
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmployeeID() As Integer
        Get
            Return Me._EmployeeID
        End Get
        Set
            Me.ReportPropertyChanging("EmployeeID")
            Me._EmployeeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmployeeID")
        End Set
    End Property
    Private _EmployeeID As Integer

    ''' <summary>
    ''' AddressID is the second key part, so an edit to it on a tracked instance is refused just
    ''' like an edit to EmployeeID.
    ''' </summary>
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
End Class

''' <summary>
''' All ten properties of vEmployee are flagged as key parts, so the entity key is the whole column
''' set. Two rows map to one object only when every value matches, and no column can be changed on a
''' tracked instance that is not in the Added state.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vEmployee"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vEmployee
    Inherits EntityObject

    ''' <summary>
    ''' EmployeeID alone does not identify a vEmployee object, because the other nine key parts
    ''' count as well.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmployeeID() As Integer
        Get
            Return Me._EmployeeID
        End Get
        Set
            ' The string passed to both notifications must spell the property name exactly,
            ' because the tracker looks up the member by that name.
            Me.ReportPropertyChanging("EmployeeID")
            Me._EmployeeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmployeeID")
        End Set
    End Property
    Private _EmployeeID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set
            Me.ReportPropertyChanging("FirstName")
            ' With isNullable False, SetValidValue throws ConstraintException for Nothing before
            ' the field is written, so the old value stays. An empty string passes, because only
            ' Nothing is checked.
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
    ''' JobTitle is a key part, and its setter keeps it from being Nothing in the same way as the
    ''' name fields.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property JobTitle() As String
        Get
            Return Me._JobTitle
        End Get
        Set
            Me.ReportPropertyChanging("JobTitle")
            Me._JobTitle = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("JobTitle")
        End Set
    End Property
    Private _JobTitle As String

    ''' <summary>
    ''' EmailPromotion is an Integer key part; as a value type it can never be Nothing, and 0 is an
    ''' ordinary key value.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmailPromotion() As Integer
        Get
            Return Me._EmailPromotion
        End Get
        Set
            Me.ReportPropertyChanging("EmailPromotion")
            ' This is the plain SetValidValue overload for Integer, so the value passes through
            ' untouched.
            Me._EmailPromotion = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmailPromotion")
        End Set
    End Property
    Private _EmailPromotion As Integer

    ''' <summary>
    ''' AddressLine1 is the first of five address columns, all non-nullable String key parts; the
    ''' setter of each one refuses Nothing.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property AddressLine1() As String
        Get
            Return Me._AddressLine1
        End Get
        Set
            Me.ReportPropertyChanging("AddressLine1")
            Me._AddressLine1 = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("AddressLine1")
        End Set
    End Property
    Private _AddressLine1 As String

    ''' <summary>
    ''' City feeds the composite key like the address columns around it, so employees who differ
    ''' only by city map to different objects.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            Me.ReportPropertyChanging("City")
            Me._City = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("City")
        End Set
    End Property
    Private _City As String

    ''' <summary>
    ''' This class has no navigation property to a StateProvince entity; it holds only the name as a
    ''' String.
    ''' </summary>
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
    ''' PostalCode is a String, so leading zeros and letters are kept as entered rather than treated
    ''' as a number.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set
            Me.ReportPropertyChanging("PostalCode")
            Me._PostalCode = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("PostalCode")
        End Set
    End Property
    Private _PostalCode As String

    ''' <summary>
    ''' CountryRegionName is the tenth key part; like the others, DataMemberAttribute includes it in
    ''' data-contract serialization.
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
            Me.ReportPropertyChanged("CountryRegionName")
        End Set
    End Property
    Private _CountryRegionName As String
End Class

''' <summary>
''' vEmployeeDepartment keys on all seven of its properties: an Integer, five Strings and a Date.
''' Rows for the same employee that differ in department, group or StartDate become separate
''' objects.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vEmployeeDepartment"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vEmployeeDepartment
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmployeeID() As Integer
        Get
            Return Me._EmployeeID
        End Get
        Set
            Me.ReportPropertyChanging("EmployeeID")
            Me._EmployeeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmployeeID")
        End Set
    End Property
    Private _EmployeeID As Integer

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

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property JobTitle() As String
        Get
            Return Me._JobTitle
        End Get
        Set
            Me.ReportPropertyChanging("JobTitle")
            Me._JobTitle = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("JobTitle")
        End Set
    End Property
    Private _JobTitle As String

    ''' <summary>
    ''' Department here is a String property, not the Department entity class declared earlier in
    ''' this file; inside this class the name refers to the property.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Department() As String
        Get
            Return Me._Department
        End Get
        Set
            Me.ReportPropertyChanging("Department")
            Me._Department = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Department")
        End Set
    End Property
    Private _Department As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property GroupName() As String
        Get
            Return Me._GroupName
        End Get
        Set
            Me.ReportPropertyChanging("GroupName")
            Me._GroupName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("GroupName")
        End Set
    End Property
    Private _GroupName As String

    ''' <summary>
    ''' StartDate is a key part, so rows that differ only in StartDate are separate entities.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StartDate() As Date
        Get
            Return Me._StartDate
        End Get
        Set
            Me.ReportPropertyChanging("StartDate")
            ' Date is a value type, so SetValidValue returns it as given, with no range or
            ' time-zone adjustment.
            Me._StartDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StartDate")
        End Set
    End Property
    Private _StartDate As Date
End Class

''' <summary>
''' vEmployeeDepartmentHistory has the same seven-part, all-key shape as vEmployeeDepartment, with
''' Shift in place of JobTitle.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vEmployeeDepartmentHistory"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vEmployeeDepartmentHistory
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property EmployeeID() As Integer
        Get
            Return Me._EmployeeID
        End Get
        Set
            Me.ReportPropertyChanging("EmployeeID")
            Me._EmployeeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmployeeID")
        End Set
    End Property
    Private _EmployeeID As Integer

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
    ''' Shift is a String holding the shift's name, not the Shift entity that the example module
    ''' loads through ShiftReference.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Shift() As String
        Get
            Return Me._Shift
        End Get
        Set
            Me.ReportPropertyChanging("Shift")
            Me._Shift = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Shift")
        End Set
    End Property
    Private _Shift As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Department() As String
        Get
            Return Me._Department
        End Get
        Set
            Me.ReportPropertyChanging("Department")
            Me._Department = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("Department")
        End Set
    End Property
    Private _Department As String

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property GroupName() As String
        Get
            Return Me._GroupName
        End Get
        Set
            Me.ReportPropertyChanging("GroupName")
            Me._GroupName = StructuralObject.SetValidValue(value, false)
            Me.ReportPropertyChanged("GroupName")
        End Set
    End Property
    Private _GroupName As String

    ''' <summary>
    ''' StartDate again belongs to the key, so history rows that differ only in date stay separate.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property StartDate() As Date
        Get
            Return Me._StartDate
        End Get
        Set
            ' Editing StartDate on a tracked instance outside the Added state fails, as it does
            ' for any key part.
            Me.ReportPropertyChanging("StartDate")
            Me._StartDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StartDate")
        End Set
    End Property
    Private _StartDate As Date
End Class

''' <summary>
''' vJobCandidate keys on JobCandidateID together with ModifiedDate, so the same candidate ID with
''' two different ModifiedDate values yields two entities.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vJobCandidate"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vJobCandidate
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property JobCandidateID() As Integer
        Get
            Return Me._JobCandidateID
        End Get
        Set
            Me.ReportPropertyChanging("JobCandidateID")
            Me._JobCandidateID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("JobCandidateID")
        End Set
    End Property
    Private _JobCandidateID As Integer

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            ' ModifiedDate is part of the key, so this notification is accepted only for an
            ' instance that is new or not attached to a context.
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date
End Class

''' <summary>
''' vJobCandidateEducation is keyed by JobCandidateID alone; under the default merge option, result
''' rows that share one JobCandidateID resolve to the same tracked object.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vJobCandidateEducation"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vJobCandidateEducation
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property JobCandidateID() As Integer
        Get
            Return Me._JobCandidateID
        End Get
        Set
            Me.ReportPropertyChanging("JobCandidateID")
            Me._JobCandidateID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("JobCandidateID")
        End Set
    End Property
    Private _JobCandidateID As Integer
End Class

''' <summary>
''' vJobCandidateEmployment uses the same single-column key, so a context can track at most one
''' object per JobCandidateID.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vJobCandidateEmployment"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class vJobCandidateEmployment
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property JobCandidateID() As Integer
        Get
            Return Me._JobCandidateID
        End Get
        Set
            Me.ReportPropertyChanging("JobCandidateID")
            Me._JobCandidateID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("JobCandidateID")
        End Set
    End Property
    Private _JobCandidateID As Integer
End Class

' Defines an Entity Framework entity for one row of a department-assignment history, keyed jointly
' by employee, department, shift and start date. Each scalar setter wraps its field write between
' ReportPropertyChanging and ReportPropertyChanged, so the change tracker and property-change
' listeners see the old and new values in order. The Department, Employee and Shift properties
' read and write through the RelationshipManager, using association names that must match the
' model. The Shift association is the same one whose other end Shift.EmployeeDepartmentHistory
' exposes as a collection. The shared factory fills every non-nullable member and leaves EndDate
' as Nothing.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' IsReference makes the data contract serializer keep object identity, so graphs with
''' back-references, such as a Shift and its history rows, serialize without endless recursion. The
''' XML and SOAP serializers skip the navigation properties through their ignore attributes.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="EmployeeDepartmentHistory"), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class EmployeeDepartmentHistory
    Inherits System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Create a new EmployeeDepartmentHistory object.
    '''</summary>
    '''<param name="employeeID">Initial value of the EmployeeID property.</param>
    '''<param name="departmentID">Initial value of the DepartmentID property.</param>
    '''<param name="shiftID">Initial value of the ShiftID property.</param>
    '''<param name="startDate">Initial value of the StartDate property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateEmployeeDepartmentHistory(ByVal employeeID As Integer, ByVal departmentID As Short, ByVal shiftID As Byte, ByVal startDate As Date, ByVal modifiedDate As Date) As EmployeeDepartmentHistory
        ' Values go through the public setters rather than the fields, so each one passes
        ' SetValidValue and raises change notifications. For example,
        ' CreateEmployeeDepartmentHistory(5, 3, 1, start, modified) yields key (5, 3, 1, start)
        ' with EndDate still Nothing.
        Dim newHistory As New EmployeeDepartmentHistory()
        newHistory.EmployeeID = employeeID
        newHistory.DepartmentID = departmentID
        newHistory.ShiftID = shiftID
        newHistory.StartDate = startDate
        newHistory.ModifiedDate = modifiedDate
        Return newHistory
    End Function

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property EmployeeID() As Integer
        Get
            Return Me._EmployeeID
        End Get
        Set(ByVal value As Integer)
            ' This must run before the field changes so the tracker can record the original value.
            ' For a key property like this one, the call refuses the change once the entity is
            ' attached with a key, so the key is set while the entity is detached.
            Me.ReportPropertyChanging("EmployeeID")
            Me._EmployeeID = StructuralObject.SetValidValue(value)
            ' Raised after the write so listeners read the new value.
            Me.ReportPropertyChanged("EmployeeID")
        End Set
    End Property
    ''' <summary>
    ''' Backing field, written in this class only through the setter so change tracking is not
    ''' bypassed.
    ''' </summary>
    Private _EmployeeID As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property DepartmentID() As Short
        Get
            Return Me._DepartmentID
        End Get
        Set(ByVal value As Short)
            ' Second of the four key parts. This setter changes only the scalar and does not touch
            ' the Department navigation reference.
            Me.ReportPropertyChanging("DepartmentID")
            Me._DepartmentID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DepartmentID")
        End Set
    End Property
    Private _DepartmentID As Short

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property ShiftID() As Byte
        Get
            Return Me._ShiftID
        End Get
        Set(ByVal value As Byte)
            ' Typed Byte, so it covers 0 to 255 and matches the Byte type of Shift.ShiftID.
            Me.ReportPropertyChanging("ShiftID")
            Me._ShiftID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ShiftID")
        End Set
    End Property
    Private _ShiftID As Byte

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property StartDate() As Date
        Get
            Return Me._StartDate
        End Get
        Set(ByVal value As Date)
            ' StartDate completes the key, so the same employee, department and shift can appear
            ' more than once only with different start dates.
            Me.ReportPropertyChanging("StartDate")
            Me._StartDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StartDate")
        End Set
    End Property
    Private _StartDate As Date

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(), _
     DataMemberAttribute()> _
    Public Property EndDate() As Nullable(Of Date)
        Get
            Return Me._EndDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' EndDate is the only nullable scalar here. Nothing is accepted and is what the
            ' factory leaves, and no check makes it follow StartDate.
            Me.ReportPropertyChanging("EndDate")
            Me._EndDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EndDate")
        End Set
    End Property
    Private _EndDate As Nullable(Of Date)

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As Date)
            ' Required but not part of the key. The code sets it only through the factory argument
            ' or this setter, never automatically.
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_EmployeeDepartmentHistory_Department_DepartmentID", "Department")> _
    Public Property Department() As Department
        Get
            ' Value is Nothing when no Department is related or loaded.
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Department)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Department_DepartmentID", "Department").Value
        End Get
        Set(ByVal value As Department)
            ' Assigning a Department sets this end of the association, and assigning Nothing
            ' removes the relationship.
            CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Department)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Department_DepartmentID", "Department").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property DepartmentReference() As System.Data.Objects.DataClasses.EntityReference(Of Department)
        Get
            ' Returns the EntityReference itself rather than the related object, for uses such as
            ' Load or reading the related EntityKey.
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Department)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Department_DepartmentID", "Department")
        End Get
        Set(ByVal value As System.Data.Objects.DataClasses.EntityReference(Of Department))
            ' A Nothing value is ignored and the existing reference stays in place. Any other
            ' reference is installed under the named association through
            ' InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Department)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Department_DepartmentID", "Department", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_EmployeeDepartmentHistory_Employee_EmployeeID", "Employee")> _
    Public Property Employee() As Employee
        Get
            ' Same pattern as Department: the association name and role string must match the
            ' model metadata exactly, or the RelationshipManager cannot find the relationship.
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Employee_EmployeeID", "Employee").Value
        End Get
        Set(ByVal value As Employee)
            CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Employee_EmployeeID", "Employee").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property EmployeeReference() As System.Data.Objects.DataClasses.EntityReference(Of Employee)
        Get
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Employee_EmployeeID", "Employee")
        End Get
        Set(ByVal value As System.Data.Objects.DataClasses.EntityReference(Of Employee))
            ' Nothing is ignored here too, so this setter cannot clear the reference.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Employee)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Employee_EmployeeID", "Employee", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <XmlIgnoreAttribute(), _
     SoapIgnoreAttribute(), _
     DataMemberAttribute(), _
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_EmployeeDepartmentHistory_Shift_ShiftID", "Shift")> _
    Public Property Shift() As Shift
        Get
            ' This association is shared with Shift.EmployeeDepartmentHistory, so setting Shift
            ' here also adds this row to that shift's collection through the relationship manager.
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Shift)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Shift_ShiftID", "Shift").Value
        End Get
        Set(ByVal value As Shift)
            CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Shift)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Shift_ShiftID", "Shift").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property ShiftReference() As System.Data.Objects.DataClasses.EntityReference(Of Shift)
        Get
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Shift)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Shift_ShiftID", "Shift")
        End Get
        Set(ByVal value As System.Data.Objects.DataClasses.EntityReference(Of Shift))
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Shift)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Shift_ShiftID", "Shift", value)
            End If
        End Set
    End Property

End Class

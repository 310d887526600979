' Defines an Entity Framework entity for a work shift keyed by a Byte ShiftID, with a required
' name, start and end times and a modification date. Scalar setters report each change before and
' after the write, so the tracker and listeners see old and new values. The
' EmployeeDepartmentHistory property is the collection end of the association whose single end is
' EmployeeDepartmentHistory.Shift, so both sides describe one relationship through the
' RelationshipManager.
Option Strict On
Option Explicit On

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Keeping reference identity in data contract serialization lets a shift and its history rows,
''' which point back to it, serialize as one graph.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Shift"), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class Shift
    Inherits System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Create a new Shift object.
    '''</summary>
    '''<param name="shiftID">Initial value of the ShiftID property.</param>
    '''<param name="name">Initial value of the Name property.</param>
    '''<param name="startTime">Initial value of the StartTime property.</param>
    '''<param name="endTime">Initial value of the EndTime property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateShift(ByVal shiftID As Byte, ByVal name As String, ByVal startTime As Date, ByVal endTime As Date, ByVal modifiedDate As Date) As Shift
        ' Every value passes through a setter. A Nothing name makes the Name setter throw, so
        ' CreateShift(1, Nothing, ...) fails before returning.
        Dim newShift As New Shift()
        newShift.ShiftID = shiftID
        newShift.Name = name
        newShift.StartTime = startTime
        newShift.EndTime = endTime
        newShift.ModifiedDate = modifiedDate
        Return newShift
    End Function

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
            ' A Byte key allows at most 256 distinct shifts, and the value is fixed once the
            ' entity is attached with a key.
            Me.ReportPropertyChanging("ShiftID")
            Me._ShiftID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ShiftID")
        End Set
    End Property
    Private _ShiftID As Byte

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Name")
            ' False marks the string as non-nullable, so SetValidValue throws on Nothing and the
            ' field keeps its old value.
            Me._Name = StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property StartTime() As Date
        Get
            Return Me._StartTime
        End Get
        Set(ByVal value As Date)
            ' StartTime and EndTime are plain Date values, and nothing here compares them.
            Me.ReportPropertyChanging("StartTime")
            Me._StartTime = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("StartTime")
        End Set
    End Property
    Private _StartTime As Date

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property EndTime() As Date
        Get
            Return Me._EndTime
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("EndTime")
            Me._EndTime = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EndTime")
        End Set
    End Property
    Private _EndTime As Date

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
            ' Required, not part of the key, and not stamped automatically.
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
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_EmployeeDepartmentHistory_Shift_ShiftID", "EmployeeDepartmentHistory")> _
    Public Property EmployeeDepartmentHistory() As System.Data.Objects.DataClasses.EntityCollection(Of EmployeeDepartmentHistory)
        Get
            ' Returns the live EntityCollection of this shift's history rows. Adding a row here
            ' sets that row's Shift end of the same association.
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of EmployeeDepartmentHistory)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Shift_ShiftID", "EmployeeDepartmentHistory")
        End Get
        Set(ByVal value As System.Data.Objects.DataClasses.EntityCollection(Of EmployeeDepartmentHistory))
            ' Nothing is ignored, so assigning Nothing cannot clear the collection. A non-Nothing
            ' collection is installed through InitializeRelatedCollection.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of EmployeeDepartmentHistory)("AdventureWorksModel.FK_EmployeeDepartmentHistory_Shift_ShiftID", "EmployeeDepartmentHistory", value)
            End If
        End Set
    End Property

End Class

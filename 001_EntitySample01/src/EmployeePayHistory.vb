' Defines an Entity Framework entity for a dated pay-rate record of one employee, keyed by
' EmployeeID together with RateChangeDate. Scalar setters report the change before and after
' writing the field, so tracked entities record their original values. The single navigation
' property, Employee, goes through the RelationshipManager under the pay-history association. The
' factory sets all five scalars, none of which is nullable.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Serializes as a data contract with reference identity kept, while the Employee navigation is
''' hidden from XML and SOAP serialization.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="EmployeePayHistory"), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class EmployeePayHistory
    Inherits System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Create a new EmployeePayHistory object.
    '''</summary>
    '''<param name="employeeID">Initial value of the EmployeeID property.</param>
    '''<param name="rateChangeDate">Initial value of the RateChangeDate property.</param>
    '''<param name="rate">Initial value of the Rate property.</param>
    '''<param name="payFrequency">Initial value of the PayFrequency property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateEmployeePayHistory(ByVal employeeID As Integer, ByVal rateChangeDate As Date, ByVal rate As Decimal, ByVal payFrequency As Byte, ByVal modifiedDate As Date) As EmployeePayHistory
        ' Each assignment goes through a setter, so CreateEmployeePayHistory(7, rateDate, 12.5D,
        ' 2, modified) yields key (7, rateDate), Rate 12.5 and PayFrequency 2, with change
        ' notifications raised for each value.
        Dim newPayHistory As New EmployeePayHistory()
        newPayHistory.EmployeeID = employeeID
        newPayHistory.RateChangeDate = rateChangeDate
        newPayHistory.Rate = rate
        newPayHistory.PayFrequency = payFrequency
        newPayHistory.ModifiedDate = modifiedDate
        Return newPayHistory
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
            ' Once the entity is attached with a key, the change-tracking call refuses edits to
            ' key parts, so the key is set while the entity is still detached.
            Me.ReportPropertyChanging("EmployeeID")
            Me._EmployeeID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmployeeID")
        End Set
    End Property
    Private _EmployeeID As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property RateChangeDate() As Date
        Get
            Return Me._RateChangeDate
        End Get
        Set(ByVal value As Date)
            ' Second key part. An employee can have several rows only if each has a different
            ' RateChangeDate, so two rows for employee 7 with the same RateChangeDate collide.
            Me.ReportPropertyChanging("RateChangeDate")
            Me._RateChangeDate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("RateChangeDate")
        End Set
    End Property
    Private _RateChangeDate As Date

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property Rate() As Decimal
        Get
            Return Me._Rate
        End Get
        Set(ByVal value As Decimal)
            ' Decimal keeps the rate exact, and the setter does no range or sign check on it.
            Me.ReportPropertyChanging("Rate")
            Me._Rate = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("Rate")
        End Set
    End Property
    Private _Rate As Decimal

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property PayFrequency() As Byte
        Get
            Return Me._PayFrequency
        End Get
        Set(ByVal value As Byte)
            ' Stored as Byte, so values run from 0 to 255, and the code restricts them no further.
            Me.ReportPropertyChanging("PayFrequency")
            Me._PayFrequency = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("PayFrequency")
        End Set
    End Property
    Private _PayFrequency As Byte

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
            ' Required, not part of the key, and not set automatically on change.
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
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_EmployeePayHistory_Employee_EmployeeID", "Employee")> _
    Public Property Employee() As Employee
        Get
            ' Value is Nothing when no Employee is related or loaded. The association name string
            ' must match the model exactly.
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_EmployeePayHistory_Employee_EmployeeID", "Employee").Value
        End Get
        Set(ByVal value As Employee)
            ' Assigning Nothing removes the relationship to the employee.
            CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_EmployeePayHistory_Employee_EmployeeID", "Employee").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property EmployeeReference() As System.Data.Objects.DataClasses.EntityReference(Of Employee)
        Get
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_EmployeePayHistory_Employee_EmployeeID", "Employee")
        End Get
        Set(ByVal value As System.Data.Objects.DataClasses.EntityReference(Of Employee))
            ' Nothing is ignored and the current reference stays. Any other reference is installed
            ' through InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Employee)("AdventureWorksModel.FK_EmployeePayHistory_Employee_EmployeeID", "Employee", value)
            End If
        End Set
    End Property

End Class

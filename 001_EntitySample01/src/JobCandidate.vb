' Defines an Entity Framework entity for a job candidate keyed by JobCandidateID, with résumé text
' that may be Nothing and a link to an Employee. Scalar setters wrap each write in change reports
' for the tracker, and the Employee navigation reads and writes through the RelationshipManager.
' The factory sets only the two non-nullable scalars, so Resume starts as Nothing.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Data contract serialization keeps reference identity. The XML and SOAP serializers skip the
''' Employee navigation, which carries XmlIgnore and SoapIgnore.
''' </summary>
<Serializable(), _
 System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="JobCandidate"), _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class JobCandidate
    Inherits System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Create a new JobCandidate object.
    '''</summary>
    '''<param name="jobCandidateID">Initial value of the JobCandidateID property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreateJobCandidate(ByVal jobCandidateID As Integer, ByVal modifiedDate As Date) As JobCandidate
        ' CreateJobCandidate(10, modified) yields a candidate with key 10, Resume set to Nothing
        ' and no related Employee.
        Dim newCandidate As New JobCandidate()
        newCandidate.JobCandidateID = jobCandidateID
        newCandidate.ModifiedDate = modifiedDate
        Return newCandidate
    End Function

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     DataMemberAttribute()> _
    Public Property JobCandidateID() As Integer
        Get
            Return Me._JobCandidateID
        End Get
        Set(ByVal value As Integer)
            ' This is the only key property, and the change-tracking call rejects changes to it
            ' once the entity is attached with a key.
            Me.ReportPropertyChanging("JobCandidateID")
            Me._JobCandidateID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("JobCandidateID")
        End Set
    End Property
    Private _JobCandidateID As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <EdmScalarPropertyAttribute(), _
     DataMemberAttribute()> _
    Public Property [Resume]() As String
        Get
            Return Me._Resume
        End Get
        Set(ByVal value As String)
            ' The brackets let the property use Resume, a Visual Basic keyword, as its name. The
            ' change report still uses the plain name "Resume".
            Me.ReportPropertyChanging("Resume")
            ' True marks the string as nullable, so Nothing is stored without error, unlike
            ' Shift.Name.
            Me._Resume = StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Resume")
        End Set
    End Property
    Private _Resume As String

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
            ' Required timestamp that nothing here updates automatically.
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
     EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_JobCandidate_Employee_EmployeeID", "Employee")> _
    Public Property Employee() As Employee
        Get
            ' Value is Nothing when no Employee is related or loaded, and assigning Nothing in the
            ' setter below removes the link.
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_JobCandidate_Employee_EmployeeID", "Employee").Value
        End Get
        Set(ByVal value As Employee)
            CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_JobCandidate_Employee_EmployeeID", "Employee").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <BrowsableAttribute(False), _
     DataMemberAttribute()> _
    Public Property EmployeeReference() As System.Data.Objects.DataClasses.EntityReference(Of Employee)
        Get
            Return CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Employee)("AdventureWorksModel.FK_JobCandidate_Employee_EmployeeID", "Employee")
        End Get
        Set(ByVal value As System.Data.Objects.DataClasses.EntityReference(Of Employee))
            ' A Nothing reference is ignored. Otherwise the given EntityReference is installed
            ' under the candidate-to-employee association.
            If (Not (value) Is Nothing) Then
                CType(Me, System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Employee)("AdventureWorksModel.FK_JobCandidate_Employee_EmployeeID", "Employee", value)
            End If
        End Set
    End Property

End Class

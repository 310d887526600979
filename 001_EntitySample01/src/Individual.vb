' Represents one Individual row as an Entity Framework object that tracks its own changes. Scalar
' values sit in private fields, and every setter wraps the write in ReportPropertyChanging and
' ReportPropertyChanged, so the change tracker and any PropertyChanged listeners see each edit.
' The Contact and Customer relationships keep no fields of their own. Each is exposed twice
' through the relationship manager: once as the related entity and once as the EntityReference
' that holds it. CreateIndividual fills only the non-nullable columns and leaves Demographics as
' Nothing until a caller sets it.
Option Strict Off
Option Explicit On

''' <summary>
''' No Metadata Documentation available.
''' </summary>
<Serializable(), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True), _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="Individual")> _
Public Class Individual
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    ''' Create a new Individual object.
    '''</summary>
    '''<param name="CustomerID">Initial value of CustomerID.</param>
    '''<param name="ModifiedDate">Initial value of ModifiedDate.</param>
    Public Shared Function CreateIndividual(ByVal customerID As Integer, ByVal modifiedDate As Date) As Individual
        ' The values go through the public setters rather than straight into the fields, so even a
        ' new object raises the same change notifications as later edits.
        Dim newIndividual As Individual = New Individual
        newIndividual.CustomerID = customerID
        newIndividual.ModifiedDate = modifiedDate
        Return newIndividual
    End Function

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False),
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set(ByVal value As Integer)
            ' The change must be announced before the field is overwritten so the tracker can
            ' record the old value. CustomerID is the only property flagged as an entity key here,
            ' so it alone forms this entity's key.
            Me.ReportPropertyChanging("CustomerID")
            ' For a non-nullable value type, SetValidValue returns the value unchanged; the call
            ' keeps this setter in the same shape as the nullable ones.
            Me._CustomerID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("CustomerID")
        End Set
    End Property
    Private _CustomerID As Integer

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Demographics() As String
        Get
            Return Me._Demographics
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Demographics")
            ' The True argument declares the column nullable, so Nothing is stored as is; with
            ' False, a Nothing value would be rejected.
            Me._Demographics = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Demographics")
        End Set
    End Property
    Private _Demographics As String

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_Individual_Contact_ContactID", "Contact")> _
    Public Property Contact() As Contact
        Get
            ' The reference is read through the relationship manager on each access; Value is
            ' Nothing when no Contact is attached or it has not been loaded. The association and
            ' role strings must match the model exactly and must match the ones used in
            ' ContactReference.
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_Individual_Contact_ContactID", "Contact").Value
        End Get
        Set(ByVal value As Contact)
            ' Assigning Nothing clears the relationship; a new Contact replaces the old one inside
            ' the same EntityReference that ContactReference returns.
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_Individual_Contact_ContactID", "Contact").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ContactReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Contact)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Contact)("AdventureWorksModel.FK_Individual_Contact_ContactID", "Contact")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of Contact))
            ' A Nothing value is ignored and the existing reference is kept. Because the property
            ' carries DataMember, a data-contract deserializer can hand in a reference this way,
            ' and InitializeRelatedReference wires it to this entity.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Contact)("AdventureWorksModel.FK_Individual_Contact_ContactID", "Contact", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("AdventureWorksModel", "FK_Individual_Customer_CustomerID", "Customer"), Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute()> _
    Public Property Customer() As Customer
        Get
            ' This uses the customer association, which the setter never links to the CustomerID
            ' field, so changing one does not change the other in this code.
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("AdventureWorksModel.FK_Individual_Customer_CustomerID", "Customer").Value
        End Get
        Set(ByVal value As Customer)
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("AdventureWorksModel.FK_Individual_Customer_CustomerID", "Customer").Value = value
        End Set
    End Property

    ''' <summary>
    ''' No Metadata Documentation available.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property CustomerReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Customer)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Customer)("AdventureWorksModel.FK_Individual_Customer_CustomerID", "Customer")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of Customer))
            ' As with ContactReference, Nothing leaves the current reference in place rather than
            ' clearing it.
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Customer)("AdventureWorksModel.FK_Individual_Customer_CustomerID", "Customer", value)
            End If
        End Set
    End Property

End Class

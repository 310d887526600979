' Maps one row of the Person.Address table to an object for LINQ to SQL, with one property per
' column and a one-to-many link to VendorAddress rows that share its AddressID. Each column setter
' does nothing when the new value equals the stored one. Otherwise it raises PropertyChanging
' before writing the field and PropertyChanged with the property name after. A change tracker
' subscribed to these events therefore sees the entity before and after each real edit. The
' VendorAddresses collection calls back into this object whenever an item is added or removed, so
' the child's Address reference is set to match.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="Person.Address")> _
Partial Public Class Address
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance serves every PropertyChanging notification on every Address, so raising
    ''' the event allocates nothing; its empty property name means listeners learn only that
    ''' something on the entity is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _AddressID As Integer
    
    Private _AddressLine1 As String
    
    Private _AddressLine2 As String
    
    Private _City As String
    
    Private _StateProvinceID As Integer
    
    Private _PostalCode As String
    
    Private _rowguid As Guid
    
    Private _ModifiedDate As Date
    
    ''' <summary>
    ''' Created once in the constructor and never replaced; the VendorAddresses setter fills this
    ''' same set, so the add/remove callbacks attached to it stay in effect for the object's
    ''' lifetime.
    ''' </summary>
    Private _VendorAddresses As EntitySet(Of VendorAddress)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    #End Region
    
    Public Sub New()
        MyBase.New
        ' The set must exist before OnCreated runs, so a partial OnCreated implementation can
        ' already use VendorAddresses; if no part of the class implements OnCreated, that call
        ' does nothing.
        Me._VendorAddresses = New EntitySet(Of VendorAddress)(AddressOf Me.attach_VendorAddresses, AddressOf Me.detach_VendorAddresses)
        OnCreated
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the database assigns the identity and the
    ''' DataContext copies the new value back into this property after an insert, which goes through
    ''' the setter below.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property AddressID() As Integer
        Get
            Return Me._AddressID
        End Get
        Set
            ' Writing the value already held, e.g. 5 over 5, raises no events, so the tracker does
            ' not mark the row as modified.
            If ((Me._AddressID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._AddressID = value
                Me.SendPropertyChanged("AddressID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressLine1", DbType:="NVarChar(60) NOT NULL", CanBeNull:=false)>  _
    Public Property AddressLine1() As String
        Get
            Return Me._AddressLine1
        End Get
        Set
            ' The shared String.Equals treats two Nothing values as equal, so no events fire;
            ' Nothing compared with "" is unequal, so changing between them does raise both
            ' events.
            If (String.Equals(Me._AddressLine1, value) = false) Then
                Me.SendPropertyChanging
                Me._AddressLine1 = value
                Me.SendPropertyChanged("AddressLine1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressLine2", DbType:="NVarChar(60)")>  _
    Public Property AddressLine2() As String
        Get
            Return Me._AddressLine2
        End Get
        Set
            If (String.Equals(Me._AddressLine2, value) = false) Then
                Me.SendPropertyChanging
                Me._AddressLine2 = value
                Me.SendPropertyChanged("AddressLine2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_City", DbType:="NVarChar(30) NOT NULL", CanBeNull:=false)>  _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            If (String.Equals(Me._City, value) = false) Then
                Me.SendPropertyChanging
                Me._City = value
                Me.SendPropertyChanged("City")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StateProvinceID", DbType:="Int NOT NULL")>  _
    Public Property StateProvinceID() As Integer
        Get
            Return Me._StateProvinceID
        End Get
        Set
            If ((Me._StateProvinceID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._StateProvinceID = value
                Me.SendPropertyChanged("StateProvinceID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PostalCode", DbType:="NVarChar(15) NOT NULL", CanBeNull:=false)>  _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set
            If (String.Equals(Me._PostalCode, value) = false) Then
                Me.SendPropertyChanging
                Me._PostalCode = value
                Me.SendPropertyChanged("PostalCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_rowguid", DbType:="UniqueIdentifier NOT NULL")>  _
    Public Property rowguid() As Guid
        Get
            Return Me._rowguid
        End Get
        Set
            If ((Me._rowguid = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._rowguid = value
                Me.SendPropertyChanged("rowguid")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="DateTime NOT NULL")>  _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set
            ' Date equality compares ticks only, so two values at the same instant but with a
            ' different Kind count as unchanged.
            If ((Me._ModifiedDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Rows belong to this set when their AddressID equals this entity's AddressID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Address_VendorAddress", Storage:="_VendorAddresses", ThisKey:="AddressID", OtherKey:="AddressID")>  _
    Public Property VendorAddresses() As EntitySet(Of VendorAddress)
        Get
            Return Me._VendorAddresses
        End Get
        Set
            ' Assign puts the given entities into the existing set instead of swapping the field,
            ' so the callbacks wired in the constructor handle each entity that is added or
            ' removed.
            Me._VendorAddresses.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Raised only when a handler is attached.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when an entity is added; the PropertyChanging notice comes before
    ''' the child's back-reference is pointed at this address.
    ''' </summary>
    Private Sub attach_VendorAddresses(ByVal entity As VendorAddress)
        Me.SendPropertyChanging
        entity.Address = Me
    End Sub
    
    Private Sub detach_VendorAddresses(ByVal entity As VendorAddress)
        Me.SendPropertyChanging
        ' Clears the child's back-reference when it leaves the set, after the same
        ' PropertyChanging notice that attach sends.
        entity.Address = Nothing
    End Sub
End Class

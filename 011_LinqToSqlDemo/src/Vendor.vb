Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="Purchasing.Vendor")> _
Partial Public Class Vendor
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared args instance with an empty property name serves every PropertyChanging
    ''' event of every vendor.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _VendorID As Integer
    
    Private _AccountNumber As String
    
    Private _Name As String
    
    Private _CreditRating As Byte
    
    Private _ProductVendors As EntitySet(Of ProductVendor)
    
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
        ' The set is created empty here, and the setter only calls Assign on it, so ProductVendors
        ' is never Nothing, even for a vendor built in code.
        Me._ProductVendors = New EntitySet(Of ProductVendor)
        OnCreated
    End Sub
    
    ''' <summary>
    ''' The database assigns this identity key when the row is inserted, and AutoSync.OnInsert
    ''' copies it back once SubmitChanges inserts the row; until then a new vendor holds 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VendorID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set
            ' Equal values skip both events, so assigning the same ID is not recorded as a change.
            If ((Me._VendorID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._VendorID = value
                Me.SendPropertyChanged("VendorID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AccountNumber", DbType:="NVarChar(15) NOT NULL", CanBeNull:=false)>  _
    Public Property AccountNumber() As String
        Get
            Return Me._AccountNumber
        End Get
        Set
            ' String.Equals counts two Nothing values as equal, so setting Nothing on a new
            ' vendor, whose field starts as Nothing, raises no events.
            If (String.Equals(Me._AccountNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._AccountNumber = value
                Me.SendPropertyChanged("AccountNumber")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            If (String.Equals(Me._Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A Byte covers 0 to 255, the same range as the TinyInt column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreditRating", DbType:="TinyInt NOT NULL")>  _
    Public Property CreditRating() As Byte
        Get
            Return Me._CreditRating
        End Get
        Set
            If ((Me._CreditRating = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._CreditRating = value
                Me.SendPropertyChanged("CreditRating")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The link joins this VendorID to ProductVendor.VendorID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Vendor_ProductVendor", Storage:="_ProductVendors", ThisKey:="VendorID", OtherKey:="VendorID")>  _
    Public Property ProductVendors() As EntitySet(Of ProductVendor)
        Get
            Return Me._ProductVendors
        End Get
        Set
            ' Assign replaces the items inside the existing set instead of swapping in the given
            ' collection, so the instance made in the constructor stays attached to this vendor.
            Me._ProductVendors.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' The shared empty-name args are sent only when a handler is attached.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Listeners get the changed property's name, for example "CreditRating".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

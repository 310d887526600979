Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="Purchasing.VendorAddress")> _
Partial Public Class VendorAddress
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared PropertyChanging args object with an empty name is reused for every address link,
    ''' so raising the event costs no allocation.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _VendorID As Integer
    
    Private _AddressID As Integer
    
    Private _Address As EntityRef(Of Address)
    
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
        ' The reference starts with no loaded or assigned value, which lets the Address setter run
        ' even on a first assignment of Nothing.
        Me._Address = CType(Nothing, EntityRef(Of Address))
        OnCreated
    End Sub
    
    ''' <summary>
    ''' VendorID and AddressID together make the key, so a vendor can be linked to several
    ''' addresses, and an address to several vendors.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VendorID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set
            ' Only a real change raises PropertyChanging and PropertyChanged.
            If ((Me._VendorID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._VendorID = value
                Me.SendPropertyChanged("VendorID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property AddressID() As Integer
        Get
            Return Me._AddressID
        End Get
        Set
            ' Only the key changes here; the Address reference keeps the entity it already held.
            If ((Me._AddressID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._AddressID = value
                Me.SendPropertyChanged("AddressID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The other end of Address.VendorAddresses: setting it moves this item from the old address's
    ''' set to the new one and copies the new AddressID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Address_VendorAddress", Storage:="_Address", ThisKey:="AddressID", OtherKey:="AddressID", IsForeignKey:=true)>  _
    Public Property Address() As Address
        Get
            Return Me._Address.Entity
        End Get
        Set
            Dim previousValue As Address = Me._Address.Entity
            ' The body runs for a different address, or when the reference was never loaded or
            ' assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Address.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The link is dropped on this side before the old address's set removes the
                    ' item, so during that removal this side holds no address.
                    Me._Address.Entity = Nothing
                    previousValue.VendorAddresses.Remove(Me)
                End If
                Me._Address.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' The item joins the new address's set, and AddressID takes that address's
                    ' key: an address with AddressID 7 makes AddressID 7, with no AddressID event
                    ' raised.
                    value.VendorAddresses.Add(Me)
                    Me._AddressID = value.AddressID
                Else
                    ' Clearing the address sets the key to 0.
                    Me._AddressID = CType(Nothing, Integer)
                End If
                Me.SendPropertyChanged("Address")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' PropertyChangingEvent is Nothing while no handler is attached, so no event is raised
            ' then.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' New args carry the property name, such as "Address".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

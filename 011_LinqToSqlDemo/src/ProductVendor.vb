Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="Purchasing.ProductVendor")> _
Partial Public Class ProductVendor
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Every PropertyChanging event reuses this one instance with an empty property name, so
    ''' raising it allocates nothing, and listeners learn that a change is coming but not which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _VendorID As Integer
    
    Private _ProductID As Integer
    
    Private _Product As EntityRef(Of Product)
    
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
        ' The EntityRef starts with no loaded or assigned value, and the Product setter depends on
        ' that state to run even when its first value is Nothing.
        Me._Product = CType(Nothing, EntityRef(Of Product))
        OnCreated
    End Sub
    
    ''' <summary>
    ''' VendorID and ProductID together form the composite key; this class has no reference property
    ''' for VendorID, so it is set only directly.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VendorID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set
            ' Assigning the current value raises neither event, so change tracking doesn't record
            ' a change.
            If ((Me._VendorID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._VendorID = value
                Me.SendPropertyChanged("VendorID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ProductID() As Integer
        Get
            Return Me._ProductID
        End Get
        Set
            If ((Me._ProductID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ProductID = value
                Me.SendPropertyChanged("ProductID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The other end of Product.ProductVendors: setting it moves this item from the old product's
    ''' set to the new one and copies the new ProductID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_ProductVendor", Storage:="_Product", ThisKey:="ProductID", OtherKey:="ProductID", IsForeignKey:=true)>  _
    Public Property Product() As Product
        Get
            Return Me._Product.Entity
        End Get
        Set
            Dim previousValue As Product = Me._Product.Entity
            ' The setter runs when the product differs, or when the reference has never been
            ' loaded or assigned, so a first assignment of Nothing still resets the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Product.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the old product's set drops this item, so
                    ' during that removal this side already points to no product.
                    Me._Product.Entity = Nothing
                    previousValue.ProductVendors.Remove(Me)
                End If
                Me._Product.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ProductVendors.Add(Me)
                    ' The key follows the new product: assigning a product whose ProductID is 12
                    ' sets ProductID to 12 without a separate ProductID change event.
                    Me._ProductID = value.ProductID
                Else
                    ' With no product, the key falls back to 0, the Integer default.
                    Me._ProductID = CType(Nothing, Integer)
                End If
                Me.SendPropertyChanged("Product")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing field VB makes for the event, and it stays Nothing
        ' until someone subscribes.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Each call builds new args carrying the name, for example "ProductID" or "Product",
            ' so listeners can tell which property changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

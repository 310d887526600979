' Maps one row of the Production.Product table to an object for LINQ to SQL, with one property per
' column and a one-to-many link to ProductVendor rows that share its ProductID. The class follows
' the same change-notification pattern for every column: a setter that finds the value unchanged
' does nothing. Otherwise it raises PropertyChanging, stores the value, then raises
' PropertyChanged naming the property. Nullable columns use Nullable(Of T) fields and are compared
' with Equals rather than "=", so two empty values count as unchanged. The ProductVendors
' EntitySet calls attach_ProductVendors and detach_ProductVendors as items enter or leave, keeping
' each child's Product reference in step with the set.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="Production.Product")> _
Partial Public Class Product
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared args object is reused for every PropertyChanging raised by any Product; its
    ''' empty name tells listeners only that some property on the entity is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ProductID As Integer
    
    Private _Name As String
    
    Private _ProductNumber As String
    
    Private _MakeFlag As Boolean
    
    Private _FinishedGoodsFlag As Boolean
    
    Private _Color As String
    
    Private _SafetyStockLevel As Short
    
    Private _ReorderPoint As Short
    
    Private _StandardCost As Decimal
    
    Private _ListPrice As Decimal
    
    Private _Size As String
    
    Private _SizeUnitMeasureCode As String
    
    Private _WeightUnitMeasureCode As String
    
    ''' <summary>
    ''' Nullable because the Weight column allows NULL; HasValue False stands for a database NULL.
    ''' </summary>
    Private _Weight As System.Nullable(Of Decimal)
    
    Private _DaysToManufacture As Integer
    
    Private _ProductLine As String
    
    Private _Class As String
    
    Private _Style As String
    
    Private _ProductSubcategoryID As System.Nullable(Of Integer)
    
    Private _ProductModelID As System.Nullable(Of Integer)
    
    Private _SellStartDate As Date
    
    Private _SellEndDate As System.Nullable(Of Date)
    
    Private _DiscontinuedDate As System.Nullable(Of Date)
    
    Private _rowguid As Guid
    
    Private _ModifiedDate As Date
    
    ''' <summary>
    ''' The one collection instance for this product's vendor rows, built in the constructor; later
    ''' assignments copy into it rather than replacing it.
    ''' </summary>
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
        ' Binds the add and remove callbacks before OnCreated, so any partial OnCreated already
        ' finds a working ProductVendors set; with no implementation of OnCreated the call has no
        ' effect.
        Me._ProductVendors = New EntitySet(Of ProductVendor)(AddressOf Me.attach_ProductVendors, AddressOf Me.detach_ProductVendors)
        OnCreated
    End Sub
    
    ''' <summary>
    ''' The database generates this identity, and AutoSync.OnInsert makes the DataContext write the
    ''' generated number back through this property once an insert completes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    ''' CanBeNull:=False marks the column as not accepting NULL, but the setter itself accepts
    ''' Nothing and stores it without any check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            ' String.Equals is case-sensitive and ordinal here, so "Chain" replaced by "chain"
            ' counts as a change and raises both events.
            If (String.Equals(Me._Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductNumber", DbType:="NVarChar(25) NOT NULL", CanBeNull:=false)>  _
    Public Property ProductNumber() As String
        Get
            Return Me._ProductNumber
        End Get
        Set
            If (String.Equals(Me._ProductNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._ProductNumber = value
                Me.SendPropertyChanged("ProductNumber")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MakeFlag", DbType:="Bit NOT NULL")>  _
    Public Property MakeFlag() As Boolean
        Get
            Return Me._MakeFlag
        End Get
        Set
            ' Setting True over True raises nothing; only a real flip notifies listeners.
            If ((Me._MakeFlag = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._MakeFlag = value
                Me.SendPropertyChanged("MakeFlag")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinishedGoodsFlag", DbType:="Bit NOT NULL")>  _
    Public Property FinishedGoodsFlag() As Boolean
        Get
            Return Me._FinishedGoodsFlag
        End Get
        Set
            If ((Me._FinishedGoodsFlag = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._FinishedGoodsFlag = value
                Me.SendPropertyChanged("FinishedGoodsFlag")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Color", DbType:="NVarChar(15)")>  _
    Public Property Color() As String
        Get
            Return Me._Color
        End Get
        Set
            If (String.Equals(Me._Color, value) = false) Then
                Me.SendPropertyChanging
                Me._Color = value
                Me.SendPropertyChanged("Color")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SafetyStockLevel", DbType:="SmallInt NOT NULL")>  _
    Public Property SafetyStockLevel() As Short
        Get
            Return Me._SafetyStockLevel
        End Get
        Set
            If ((Me._SafetyStockLevel = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._SafetyStockLevel = value
                Me.SendPropertyChanged("SafetyStockLevel")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReorderPoint", DbType:="SmallInt NOT NULL")>  _
    Public Property ReorderPoint() As Short
        Get
            Return Me._ReorderPoint
        End Get
        Set
            If ((Me._ReorderPoint = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ReorderPoint = value
                Me.SendPropertyChanged("ReorderPoint")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Money maps to Decimal, so cost arithmetic done on this property keeps exact decimal values
    ''' rather than binary floating point.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StandardCost", DbType:="Money NOT NULL")>  _
    Public Property StandardCost() As Decimal
        Get
            Return Me._StandardCost
        End Get
        Set
            ' Decimal "=" ignores trailing zeros, so setting 10.50 over 10.5 is treated as no
            ' change and raises no events, even though the stored scale would differ.
            If ((Me._StandardCost = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._StandardCost = value
                Me.SendPropertyChanged("StandardCost")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ListPrice", DbType:="Money NOT NULL")>  _
    Public Property ListPrice() As Decimal
        Get
            Return Me._ListPrice
        End Get
        Set
            If ((Me._ListPrice = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ListPrice = value
                Me.SendPropertyChanged("ListPrice")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Size", DbType:="NVarChar(5)")>  _
    Public Property Size() As String
        Get
            Return Me._Size
        End Get
        Set
            If (String.Equals(Me._Size, value) = false) Then
                Me.SendPropertyChanging
                Me._Size = value
                Me.SendPropertyChanged("Size")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(3) is a fixed-length column; a code shorter than three characters may come back from
    ''' the database padded with spaces, and then differs from the unpadded string under
    ''' String.Equals.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SizeUnitMeasureCode", DbType:="NChar(3)")>  _
    Public Property SizeUnitMeasureCode() As String
        Get
            Return Me._SizeUnitMeasureCode
        End Get
        Set
            If (String.Equals(Me._SizeUnitMeasureCode, value) = false) Then
                Me.SendPropertyChanging
                Me._SizeUnitMeasureCode = value
                Me.SendPropertyChanged("SizeUnitMeasureCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_WeightUnitMeasureCode", DbType:="NChar(3)")>  _
    Public Property WeightUnitMeasureCode() As String
        Get
            Return Me._WeightUnitMeasureCode
        End Get
        Set
            If (String.Equals(Me._WeightUnitMeasureCode, value) = false) Then
                Me.SendPropertyChanging
                Me._WeightUnitMeasureCode = value
                Me.SendPropertyChanged("WeightUnitMeasureCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Weight", DbType:="Decimal(8,2)")>  _
    Public Property Weight() As System.Nullable(Of Decimal)
        Get
            Return Me._Weight
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and compares held values by Decimal
            ' equality. So Nothing over Nothing or 2.50 over 2.5 raises nothing, while 2.5 over
            ' Nothing raises both events.
            If ((Me._Weight.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._Weight = value
                Me.SendPropertyChanged("Weight")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DaysToManufacture", DbType:="Int NOT NULL")>  _
    Public Property DaysToManufacture() As Integer
        Get
            Return Me._DaysToManufacture
        End Get
        Set
            If ((Me._DaysToManufacture = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._DaysToManufacture = value
                Me.SendPropertyChanged("DaysToManufacture")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductLine", DbType:="NChar(2)")>  _
    Public Property ProductLine() As String
        Get
            Return Me._ProductLine
        End Get
        Set
            If (String.Equals(Me._ProductLine, value) = false) Then
                Me.SendPropertyChanging
                Me._ProductLine = value
                Me.SendPropertyChanged("ProductLine")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The property is bracketed because Class is a Visual Basic keyword, and Name:="Class" names
    ''' the database column explicitly.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Class", Name:="Class", DbType:="NChar(2)")>  _
    Public Property [Class]() As String
        Get
            Return Me._Class
        End Get
        Set
            If (String.Equals(Me._Class, value) = false) Then
                Me.SendPropertyChanging
                Me._Class = value
                ' The notification uses the column name without brackets, which matches the
                ' property name as listeners see it.
                Me.SendPropertyChanged("Class")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Style", DbType:="NChar(2)")>  _
    Public Property Style() As String
        Get
            Return Me._Style
        End Get
        Set
            If (String.Equals(Me._Style, value) = false) Then
                Me.SendPropertyChanging
                Me._Style = value
                Me.SendPropertyChanged("Style")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductSubcategoryID", DbType:="Int")>  _
    Public Property ProductSubcategoryID() As System.Nullable(Of Integer)
        Get
            Return Me._ProductSubcategoryID
        End Get
        Set
            ' Equals is used instead of "=" because "=" on Nullable(Of Integer) yields Nothing
            ' when either side is empty, which the If would treat as False. Equals always gives
            ' True or False, e.g. Nothing to 3 counts as a change.
            If ((Me._ProductSubcategoryID.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._ProductSubcategoryID = value
                Me.SendPropertyChanged("ProductSubcategoryID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductModelID", DbType:="Int")>  _
    Public Property ProductModelID() As System.Nullable(Of Integer)
        Get
            Return Me._ProductModelID
        End Get
        Set
            If ((Me._ProductModelID.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._ProductModelID = value
                Me.SendPropertyChanged("ProductModelID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SellStartDate", DbType:="DateTime NOT NULL")>  _
    Public Property SellStartDate() As Date
        Get
            Return Me._SellStartDate
        End Get
        Set
            ' Only a difference in ticks counts as a change, so reassigning the same instant with
            ' another Date Kind raises no events.
            If ((Me._SellStartDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._SellStartDate = value
                Me.SendPropertyChanged("SellStartDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SellEndDate", DbType:="DateTime")>  _
    Public Property SellEndDate() As System.Nullable(Of Date)
        Get
            Return Me._SellEndDate
        End Get
        Set
            ' Clearing an end date (a value to Nothing) and setting one (Nothing to a value) both
            ' count as changes, since Equals compares HasValue before comparing the dates.
            If ((Me._SellEndDate.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._SellEndDate = value
                Me.SendPropertyChanged("SellEndDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DiscontinuedDate", DbType:="DateTime")>  _
    Public Property DiscontinuedDate() As System.Nullable(Of Date)
        Get
            Return Me._DiscontinuedDate
        End Get
        Set
            If ((Me._DiscontinuedDate.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._DiscontinuedDate = value
                Me.SendPropertyChanged("DiscontinuedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_rowguid", DbType:="UniqueIdentifier NOT NULL")>  _
    Public Property rowguid() As Guid
        Get
            Return Me._rowguid
        End Get
        Set
            ' Guid "=" compares all 128 bits, so only a different identifier triggers the change
            ' events.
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
            If ((Me._ModifiedDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ProductVendor rows are matched to this product by equal ProductID values on both sides.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_ProductVendor", Storage:="_ProductVendors", ThisKey:="ProductID", OtherKey:="ProductID")>  _
    Public Property ProductVendors() As EntitySet(Of ProductVendor)
        Get
            Return Me._ProductVendors
        End Get
        Set
            ' Assign loads the supplied entities into the existing set, so each one added or
            ' removed goes through the attach/detach callbacks wired in the constructor.
            Me._ProductVendors.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a derived class can change how pending edits are announced; every column
    ''' setter and both association callbacks go through it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A new args object carries the property name each time, unlike the shared one used for
    ''' PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Runs when a ProductVendor enters the set; this product first announces a pending change,
    ''' then the child's back-reference is set to it.
    ''' </summary>
    Private Sub attach_ProductVendors(ByVal entity As ProductVendor)
        Me.SendPropertyChanging
        entity.Product = Me
    End Sub
    
    Private Sub detach_ProductVendors(ByVal entity As ProductVendor)
        Me.SendPropertyChanging
        ' Runs when a ProductVendor leaves the set, and clears its back-reference after the same
        ' pending-change notice.
        entity.Product = Nothing
    End Sub
End Class

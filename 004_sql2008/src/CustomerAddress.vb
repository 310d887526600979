Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="SalesLT.CustomerAddress")> _
Partial Public Class CustomerAddress
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused for every PropertyChanging event of every CustomerAddress, with an empty property
    ''' name, so raising the event allocates nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' With _AddressID it forms a composite primary key; LINQ to SQL sets both fields directly
    ''' through Storage when loading rows.
    ''' </summary>
    Private _CustomerID As Integer
    
    Private _AddressID As Integer
    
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
        ' OnCreated is a partial hook that does nothing unless another part of this class
        ' implements it.
        OnCreated
    End Sub
    
    ''' <summary>
    ''' Unlike the Customer key, this column is not database-generated, so the caller must set both
    ''' CustomerID and AddressID before inserting, and each pair must be unique.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CustomerID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property CustomerID() As Integer
        Get
            Return Me._CustomerID
        End Get
        Set
            ' Only a real change raises Changing, then updates the field, then raises Changed.
            If ((Me._CustomerID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._CustomerID = value
                Me.SendPropertyChanged("CustomerID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second half of the composite key; a row is identified by the CustomerID and AddressID pair
    ''' together.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property AddressID() As Integer
        Get
            Return Me._AddressID
        End Get
        Set
            If ((Me._AddressID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._AddressID = value
                Me.SendPropertyChanged("AddressID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Checks the event's hidden delegate field, which is Nothing while no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Skips building PropertyChangedEventArgs when there are no listeners.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

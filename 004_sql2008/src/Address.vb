Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="SalesLT.Address")> _
Partial Public Class Address
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by every Address and reused for each PropertyChanging event, so raising it allocates
    ''' nothing; the property name is empty because SendPropertyChanging is never told which
    ''' property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' LINQ to SQL writes this field directly, as named by Storage in the column mapping, so
    ''' loading a row from the database does not run the setter or raise change events.
    ''' </summary>
    Private _AddressID As Integer
    
    Private _City As String
    
    Private _CountryRegion As String
    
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
        ' OnCreated is a partial method: unless another part of this class gives it a body, the
        ' call does nothing.
        OnCreated
    End Sub
    
    ''' <summary>
    ''' The database fills this identity column on insert, and AutoSync.OnInsert copies the new
    ''' value back into _AddressID after the insert is submitted, so a value set here before
    ''' inserting is replaced.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property AddressID() As Integer
        Get
            Return Me._AddressID
        End Get
        Set
            ' Events fire only on a real change, and Changing is raised before the field is
            ' overwritten so a listener can capture the old state first; assigning the same number
            ' again raises nothing.
            If ((Me._AddressID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._AddressID = value
                Me.SendPropertyChanged("AddressID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_City", DbType:="NVarChar(30) NOT NULL", CanBeNull:=false)>  _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            ' Shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
            ' side: "Paris" to "paris" counts as a change, Nothing to Nothing does not.
            If (String.Equals(Me._City, value) = false) Then
                Me.SendPropertyChanging
                Me._City = value
                Me.SendPropertyChanged("City")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountryRegion", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property CountryRegion() As String
        Get
            Return Me._CountryRegion
        End Get
        Set
            If (String.Equals(Me._CountryRegion, value) = false) Then
                Me.SendPropertyChanging
                Me._CountryRegion = value
                Me.SendPropertyChanged("CountryRegion")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic declares for the event;
        ' it is Nothing while no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' With no handler attached, no PropertyChangedEventArgs is allocated.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

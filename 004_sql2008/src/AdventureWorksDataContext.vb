Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="AdventureWorksLT")> _
Partial Public Class AdventureWorksDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared by every context instance, so the attribute mapping of each entity type is read once
    ''' and reused instead of being rebuilt for each new context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
    #End Region
    
    ''' <summary>
    ''' Connects with the connection string AdventureWorksLT of the program's App.config.
    ''' </summary>
    Public Sub New()
        ' If App.config has no connection string named AdventureWorksLT, the lookup returns
        ' Nothing and reading ConnectionString throws a NullReferenceException.
        MyBase.New(Global.System.Configuration.ConfigurationManager.ConnectionStrings("AdventureWorksLT").ConnectionString, mappingSource)
        OnCreated
    End Sub
    
    ''' <summary>
    ''' Each access asks the context for its table of that entity type; queries composed on it are
    ''' translated to SQL and run only when enumerated.
    ''' </summary>
    Public ReadOnly Property Customers() As System.Data.Linq.Table(Of Customer)
        Get
            Return Me.GetTable(Of Customer)
        End Get
    End Property
    
    Public ReadOnly Property CustomerAddresses() As System.Data.Linq.Table(Of CustomerAddress)
        Get
            Return Me.GetTable(Of CustomerAddress)
        End Get
    End Property
    
    Public ReadOnly Property Addresses() As System.Data.Linq.Table(Of Address)
        Get
            Return Me.GetTable(Of Address)
        End Get
    End Property
End Class

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="AdventureWorks")> _
Partial Public Class AdventureWorksDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' The shared AttributeMappingSource is used by every context instance, so all of them reuse
    ''' the model it reads from the Table, Column and Association attributes.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
    #End Region
    
    ''' <summary>
    ''' Connects with the AdventureWorksConnectionString setting, which App.config may override.
    ''' </summary>
    Public Sub New()
        ' The setting is read each time a context is built, so changing MySettings.Default before
        ' construction, as the tests do, points new contexts at another database.
        MyBase.New(Global.LinqToSqlDemo.My.MySettings.Default.AdventureWorksConnectionString, mappingSource)
        OnCreated
    End Sub
    
    Public ReadOnly Property Vendors() As System.Data.Linq.Table(Of Vendor)
        Get
            ' GetTable hands out the context's table for the entity type; no SQL is sent until a
            ' query on it is enumerated.
            Return Me.GetTable(Of Vendor)
        End Get
    End Property
    
    Public ReadOnly Property VendorAddresses() As System.Data.Linq.Table(Of VendorAddress)
        Get
            Return Me.GetTable(Of VendorAddress)
        End Get
    End Property
    
    Public ReadOnly Property Addresses() As System.Data.Linq.Table(Of Address)
        Get
            Return Me.GetTable(Of Address)
        End Get
    End Property
End Class

Option Strict Off
Option Explicit On
Imports System
Imports System.ComponentModel
Imports System.Data.Objects.DataClasses


Partial Public Class Entities
    Inherits Global.System.Data.Objects.ObjectContext
    #Region "Constructors"

    ''' <summary>
    ''' Initializes a new Entities object using the connection string found in the 'Entities' section of the application configuration file.
    ''' </summary>
    Public Sub New()
        ' "name=Entities" tells Entity Framework to read the connection string named Entities from
        ' the application configuration. If that entry is missing, the constructor throws rather
        ' than returning a context that fails later. The second argument sets the default
        ' container name that the bracketed set names and the AddTo strings rely on.
        MyBase.New("name=Entities", "Entities")
        ' OnContextCreated is always the last step of each constructor. Any partial implementation
        ' can therefore rely on the connection and default container already being set. When no
        ' implementation exists, the compiler removes the call entirely.
        Me.OnContextCreated
    End Sub

    ''' <summary>
    ''' Initialize a new Entities object.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        ' The connection string can be a full EntityClient string, with metadata, provider and
        ' provider connection string, or the "name=..." form that points into the configuration
        ' file. The default container is fixed to "Entities" in both cases.
        MyBase.New(connectionString, "Entities")
        ' This is the same hook call as in the parameterless constructor, so partial code runs
        ' however the context is created.
        Me.OnContextCreated
    End Sub

    ''' <summary>
    ''' Initialize a new Entities object.
    ''' </summary>
    Public Sub New(ByVal connection As Global.System.Data.EntityClient.EntityConnection)
        ' Here the caller supplies an already-built EntityConnection and keeps ownership of it.
        ' Disposing this context does not dispose that connection, so the caller must dispose it.
        MyBase.New(connection, "Entities")
        ' This call runs after the supplied connection has been stored by the base constructor.
        Me.OnContextCreated
    End Sub

    #End Region

    #Region "Partial Methods"

    Partial Private Sub OnContextCreated()
    End Sub

    #End Region

    #Region "ObjectSet Properties"

    ''' <summary>
    ''' Each property below follows the same lazy pattern. The query is created on first access and
    ''' then reused, so touching a property costs nothing beyond building the command text once.
    ''' </summary>
    Public ReadOnly Property AWBuildVersion As System.Data.Objects.ObjectQuery(Of AWBuildVersion)
        Get
            ' After the first read, this getter returns the same ObjectQuery instance for the life
            ' of the context. Properties set directly on that instance, such as MergeOption,
            ' therefore stick for later callers. Include and the LINQ operators return new query
            ' objects and leave the cached one unchanged.
            If (Me._AWBuildVersion Is Nothing) Then
                ' CreateQuery only builds the Entity SQL text and binds it to this context;
                ' nothing is sent to the database until the query is enumerated or executed. The
                ' bracketed name is resolved against the default container passed to the base
                ' constructor. That lets "[AWBuildVersion]" omit the "Entities." prefix, and it
                ' must keep matching the entity set name or the query fails when it runs.
                Me._AWBuildVersion = MyBase.CreateQuery(Of AWBuildVersion)("[AWBuildVersion]")
            End If
            ' This returns the cached query, not a fresh one. Results it materializes are tracked
            ' by this context according to the query's MergeOption.
            Return Me._AWBuildVersion
        End Get
    End Property
    ''' <summary>
    ''' This field stays Nothing until the property is first read and is never reset afterwards. A
    ''' context only ever builds one query object per entity set. Queries built here belong to this
    ''' context, and enumerating them after the context is disposed throws.
    ''' </summary>
    Private _AWBuildVersion As System.Data.Objects.ObjectQuery(Of AWBuildVersion)

    ''' <summary>
    ''' Reading ctx.DatabaseLog twice traces the pattern. The first read finds _DatabaseLog Nothing,
    ''' builds the query and stores it. The second read skips the If and returns that stored object,
    ''' so both reads give back the same instance.
    ''' </summary>
    Public ReadOnly Property DatabaseLog As System.Data.Objects.ObjectQuery(Of DatabaseLog)
        Get
            If (Me._DatabaseLog Is Nothing) Then
                Me._DatabaseLog = MyBase.CreateQuery(Of DatabaseLog)("[DatabaseLog]")
            End If
            Return Me._DatabaseLog
        End Get
    End Property
    ''' <summary>
    ''' Reference fields start as Nothing, and that default is what sends the first getter call into
    ''' the creation branch above.
    ''' </summary>
    Private _DatabaseLog As System.Data.Objects.ObjectQuery(Of DatabaseLog)

    ''' <summary>
    ''' The returned ObjectQuery implements IQueryable, so ctx.ErrorLog.Where(...) is translated
    ''' into a filter run by the database instead of loading every ErrorLog row and filtering in
    ''' memory.
    ''' </summary>
    Public ReadOnly Property ErrorLog As System.Data.Objects.ObjectQuery(Of ErrorLog)
        Get
            If (Me._ErrorLog Is Nothing) Then
                Me._ErrorLog = MyBase.CreateQuery(Of ErrorLog)("[ErrorLog]")
            End If
            Return Me._ErrorLog
        End Get
    End Property
    Private _ErrorLog As System.Data.Objects.ObjectQuery(Of ErrorLog)

    ''' <summary>
    ''' Calling ToTraceString on the returned query shows the store command that enumeration would
    ''' run. That is a quick way to confirm that "[Department]" resolves to the intended set.
    ''' </summary>
    Public ReadOnly Property Department As System.Data.Objects.ObjectQuery(Of Department)
        Get
            If (Me._Department Is Nothing) Then
                Me._Department = MyBase.CreateQuery(Of Department)("[Department]")
            End If
            Return Me._Department
        End Get
    End Property
    Private _Department As System.Data.Objects.ObjectQuery(Of Department)

    ''' <summary>
    ''' This getter follows the same cached-query pattern. Note that within AddToEmployee this name
    ''' is hidden by that method's parameter.
    ''' </summary>
    Public ReadOnly Property Employee As System.Data.Objects.ObjectQuery(Of Employee)
        Get
            ' On a fresh context this test is True for the first read only. Every later read of
            ' Employee finds the field set and goes straight to the Return.
            If (Me._Employee Is Nothing) Then
                ' Enumerating this query loads Employee objects into this context. Later reads of
                ' the same rows use the already-tracked objects unless MergeOption on the cached
                ' query is changed.
                Me._Employee = MyBase.CreateQuery(Of Employee)("[Employee]")
            End If
            Return Me._Employee
        End Get
    End Property
    ''' <summary>
    ''' The field holds only the query definition. Employee objects materialized from it are kept in
    ''' the context's ObjectStateManager, not in this field.
    ''' </summary>
    Private _Employee As System.Data.Objects.ObjectQuery(Of Employee)

    ''' <summary>
    ''' The CommandText of the returned query reads back as "[EmployeeAddress]", the exact string
    ''' passed to CreateQuery below.
    ''' </summary>
    Public ReadOnly Property EmployeeAddress As System.Data.Objects.ObjectQuery(Of EmployeeAddress)
        Get
            If (Me._EmployeeAddress Is Nothing) Then
                Me._EmployeeAddress = MyBase.CreateQuery(Of EmployeeAddress)("[EmployeeAddress]")
            End If
            Return Me._EmployeeAddress
        End Get
    End Property
    Private _EmployeeAddress As System.Data.Objects.ObjectQuery(Of EmployeeAddress)

    ''' <summary>
    ''' The query object holds no rows. Enumerating ctx.EmployeeDepartmentHistory twice sends two
    ''' commands to the database, and each pass returns what the table holds at that moment.
    ''' </summary>
    Public ReadOnly Property EmployeeDepartmentHistory As System.Data.Objects.ObjectQuery(Of EmployeeDepartmentHistory)
        Get
            If (Me._EmployeeDepartmentHistory Is Nothing) Then
                Me._EmployeeDepartmentHistory = MyBase.CreateQuery(Of EmployeeDepartmentHistory)("[EmployeeDepartmentHistory]")
            End If
            Return Me._EmployeeDepartmentHistory
        End Get
    End Property
    Private _EmployeeDepartmentHistory As System.Data.Objects.ObjectQuery(Of EmployeeDepartmentHistory)

    ''' <summary>
    ''' To read pay history without tracking, call
    ''' ctx.EmployeePayHistory.Execute(MergeOption.NoTracking). That runs the query once in that
    ''' mode and leaves the cached query's own MergeOption as it was.
    ''' </summary>
    Public ReadOnly Property EmployeePayHistory As System.Data.Objects.ObjectQuery(Of EmployeePayHistory)
        Get
            If (Me._EmployeePayHistory Is Nothing) Then
                Me._EmployeePayHistory = MyBase.CreateQuery(Of EmployeePayHistory)("[EmployeePayHistory]")
            End If
            Return Me._EmployeePayHistory
        End Get
    End Property
    Private _EmployeePayHistory As System.Data.Objects.ObjectQuery(Of EmployeePayHistory)

    Public ReadOnly Property JobCandidate As System.Data.Objects.ObjectQuery(Of JobCandidate)
        Get
            ' Suppose one caller sets ctx.JobCandidate.MergeOption to OverwriteChanges. A later
            ' caller enumerating ctx.JobCandidate then also overwrites tracked JobCandidate
            ' objects with database values, because both callers hold this one instance.
            If (Me._JobCandidate Is Nothing) Then
                Me._JobCandidate = MyBase.CreateQuery(Of JobCandidate)("[JobCandidate]")
            End If
            Return Me._JobCandidate
        End Get
    End Property
    Private _JobCandidate As System.Data.Objects.ObjectQuery(Of JobCandidate)

    ''' <summary>
    ''' A LINQ join between this query and another property of the same context, such as Employee,
    ''' is translated into a single database command rather than two separate reads.
    ''' </summary>
    Public ReadOnly Property Shift As System.Data.Objects.ObjectQuery(Of Shift)
        Get
            If (Me._Shift Is Nothing) Then
                Me._Shift = MyBase.CreateQuery(Of Shift)("[Shift]")
            End If
            Return Me._Shift
        End Get
    End Property
    Private _Shift As System.Data.Objects.ObjectQuery(Of Shift)

    ''' <summary>
    ''' Query builder methods such as Top, Skip, Where and OrderBy also return new ObjectQuery
    ''' instances. For example, ctx.Address.Top("10") yields a ten-row query while ctx.Address still
    ''' covers the whole set.
    ''' </summary>
    Public ReadOnly Property Address As System.Data.Objects.ObjectQuery(Of Address)
        Get
            If (Me._Address Is Nothing) Then
                Me._Address = MyBase.CreateQuery(Of Address)("[Address]")
            End If
            Return Me._Address
        End Get
    End Property
    Private _Address As System.Data.Objects.ObjectQuery(Of Address)

    ''' <summary>
    ''' Under the default AppendOnly merge option, an AddressType already tracked by this context
    ''' keeps its in-memory values when a later enumeration returns the same row. Unsaved local
    ''' edits are therefore not overwritten by re-querying.
    ''' </summary>
    Public ReadOnly Property AddressType As System.Data.Objects.ObjectQuery(Of AddressType)
        Get
            If (Me._AddressType Is Nothing) Then
                Me._AddressType = MyBase.CreateQuery(Of AddressType)("[AddressType]")
            End If
            Return Me._AddressType
        End Get
    End Property
    Private _AddressType As System.Data.Objects.ObjectQuery(Of AddressType)

    ''' <summary>
    ''' First on an empty result throws InvalidOperationException, while FirstOrDefault returns
    ''' Nothing. Lookups on ctx.Contact that may find no row should use FirstOrDefault and test the
    ''' result for Nothing.
    ''' </summary>
    Public ReadOnly Property Contact As System.Data.Objects.ObjectQuery(Of Contact)
        Get
            If (Me._Contact Is Nothing) Then
                Me._Contact = MyBase.CreateQuery(Of Contact)("[Contact]")
            End If
            Return Me._Contact
        End Get
    End Property
    Private _Contact As System.Data.Objects.ObjectQuery(Of Contact)

    ''' <summary>
    ''' ctx.ContactType.Count() is translated into a database count, so it returns the row total
    ''' without materializing any ContactType objects.
    ''' </summary>
    Public ReadOnly Property ContactType As System.Data.Objects.ObjectQuery(Of ContactType)
        Get
            If (Me._ContactType Is Nothing) Then
                Me._ContactType = MyBase.CreateQuery(Of ContactType)("[ContactType]")
            End If
            Return Me._ContactType
        End Get
    End Property
    Private _ContactType As System.Data.Objects.ObjectQuery(Of ContactType)

    Public ReadOnly Property CountryRegion As System.Data.Objects.ObjectQuery(Of CountryRegion)
        Get
            If (Me._CountryRegion Is Nothing) Then
                Me._CountryRegion = MyBase.CreateQuery(Of CountryRegion)("[CountryRegion]")
            End If
            Return Me._CountryRegion
        End Get
    End Property
    Private _CountryRegion As System.Data.Objects.ObjectQuery(Of CountryRegion)

    ''' <summary>
    ''' Rows materialized from this query are identified by their EntityKey. A StateProvince reached
    ''' both here and through a relationship from another tracked query is therefore the same object
    ''' within this context.
    ''' </summary>
    Public ReadOnly Property StateProvince As System.Data.Objects.ObjectQuery(Of StateProvince)
        Get
            If (Me._StateProvince Is Nothing) Then
                Me._StateProvince = MyBase.CreateQuery(Of StateProvince)("[StateProvince]")
            End If
            Return Me._StateProvince
        End Get
    End Property
    Private _StateProvince As System.Data.Objects.ObjectQuery(Of StateProvince)

    ''' <summary>
    ''' Because creation waits for the first read, a context that never touches BillOfMaterials
    ''' never builds this query at all.
    ''' </summary>
    Public ReadOnly Property BillOfMaterials As System.Data.Objects.ObjectQuery(Of BillOfMaterials)
        Get
            If (Me._BillOfMaterials Is Nothing) Then
                Me._BillOfMaterials = MyBase.CreateQuery(Of BillOfMaterials)("[BillOfMaterials]")
            End If
            Return Me._BillOfMaterials
        End Get
    End Property
    Private _BillOfMaterials As System.Data.Objects.ObjectQuery(Of BillOfMaterials)

    ''' <summary>
    ''' A ToList() call on this query materializes every Culture row at once. That is the point
    ''' where the connection is opened and the command executed, so connection errors surface there.
    ''' </summary>
    Public ReadOnly Property Culture As System.Data.Objects.ObjectQuery(Of Culture)
        Get
            If (Me._Culture Is Nothing) Then
                Me._Culture = MyBase.CreateQuery(Of Culture)("[Culture]")
            End If
            Return Me._Culture
        End Get
    End Property
    Private _Culture As System.Data.Objects.ObjectQuery(Of Culture)

    ''' <summary>
    ''' The square brackets make Document an escaped Entity SQL identifier. The text is then read as
    ''' a name even where a plain word could clash with Entity SQL syntax.
    ''' </summary>
    Public ReadOnly Property Document As System.Data.Objects.ObjectQuery(Of Document)
        Get
            If (Me._Document Is Nothing) Then
                Me._Document = MyBase.CreateQuery(Of Document)("[Document]")
            End If
            Return Me._Document
        End Get
    End Property
    Private _Document As System.Data.Objects.ObjectQuery(Of Document)

    ''' <summary>
    ''' A For Each over this query keeps its data reader open until the loop ends. Starting another
    ''' query on the same context inside that loop fails unless the provider allows multiple active
    ''' result sets.
    ''' </summary>
    Public ReadOnly Property Illustration As System.Data.Objects.ObjectQuery(Of Illustration)
        Get
            If (Me._Illustration Is Nothing) Then
                Me._Illustration = MyBase.CreateQuery(Of Illustration)("[Illustration]")
            End If
            Return Me._Illustration
        End Get
    End Property
    Private _Illustration As System.Data.Objects.ObjectQuery(Of Illustration)

    ''' <summary>
    ''' Setting ctx.Location.MergeOption to NoTracking before enumerating makes later enumerations
    ''' return detached Location objects. Those objects cannot be saved through this context until
    ''' they are attached with AttachTo.
    ''' </summary>
    Public ReadOnly Property Location As System.Data.Objects.ObjectQuery(Of Location)
        Get
            If (Me._Location Is Nothing) Then
                Me._Location = MyBase.CreateQuery(Of Location)("[Location]")
            End If
            Return Me._Location
        End Get
    End Property
    Private _Location As System.Data.Objects.ObjectQuery(Of Location)

    ''' <summary>
    ''' Paging over this set needs an OrderBy before Skip, because LINQ to Entities throws
    ''' NotSupportedException at execution when Skip is applied to unsorted input. For example, page
    ''' 3 of 20 rows is OrderBy(...).Skip(40).Take(20).
    ''' </summary>
    Public ReadOnly Property Product As System.Data.Objects.ObjectQuery(Of Product)
        Get
            If (Me._Product Is Nothing) Then
                Me._Product = MyBase.CreateQuery(Of Product)("[Product]")
            End If
            Return Me._Product
        End Get
    End Property
    Private _Product As System.Data.Objects.ObjectQuery(Of Product)

    ''' <summary>
    ''' Any(...) on this query is evaluated in the database, which returns True or False without
    ''' loading any ProductCategory objects.
    ''' </summary>
    Public ReadOnly Property ProductCategory As System.Data.Objects.ObjectQuery(Of ProductCategory)
        Get
            If (Me._ProductCategory Is Nothing) Then
                Me._ProductCategory = MyBase.CreateQuery(Of ProductCategory)("[ProductCategory]")
            End If
            Return Me._ProductCategory
        End Get
    End Property
    Private _ProductCategory As System.Data.Objects.ObjectQuery(Of ProductCategory)

    ''' <summary>
    ''' Aggregates such as Max or Sum over this query run in the database. On an empty set, Max into
    ''' a non-nullable type throws InvalidOperationException, so project to a nullable type when the
    ''' set may be empty.
    ''' </summary>
    Public ReadOnly Property ProductCostHistory As System.Data.Objects.ObjectQuery(Of ProductCostHistory)
        Get
            If (Me._ProductCostHistory Is Nothing) Then
                Me._ProductCostHistory = MyBase.CreateQuery(Of ProductCostHistory)("[ProductCostHistory]")
            End If
            Return Me._ProductCostHistory
        End Get
    End Property
    Private _ProductCostHistory As System.Data.Objects.ObjectQuery(Of ProductCostHistory)

    ''' <summary>
    ''' Two contexts each build their own ProductDescription query and track separate copies of the
    ''' same rows. Changes saved through one context are not seen by the other until it re-queries
    ''' with a refreshing merge option or calls Refresh.
    ''' </summary>
    Public ReadOnly Property ProductDescription As System.Data.Objects.ObjectQuery(Of ProductDescription)
        Get
            If (Me._ProductDescription Is Nothing) Then
                Me._ProductDescription = MyBase.CreateQuery(Of ProductDescription)("[ProductDescription]")
            End If
            Return Me._ProductDescription
        End Get
    End Property
    Private _ProductDescription As System.Data.Objects.ObjectQuery(Of ProductDescription)

    ''' <summary>
    ''' Entity SQL written by hand can name this set the same way, for example ctx.CreateQuery(Of
    ''' ProductDocument)("SELECT VALUE d FROM [ProductDocument] AS d"). That text also resolves
    ''' against the default container.
    ''' </summary>
    Public ReadOnly Property ProductDocument As System.Data.Objects.ObjectQuery(Of ProductDocument)
        Get
            If (Me._ProductDocument Is Nothing) Then
                Me._ProductDocument = MyBase.CreateQuery(Of ProductDocument)("[ProductDocument]")
            End If
            Return Me._ProductDocument
        End Get
    End Property
    Private _ProductDocument As System.Data.Objects.ObjectQuery(Of ProductDocument)

    ''' <summary>
    ''' Values read through this query are a snapshot. If rows change in the database after
    ''' enumeration, tracked ProductInventory objects keep the old values until Refresh is called or
    ''' the query is re-run with OverwriteChanges.
    ''' </summary>
    Public ReadOnly Property ProductInventory As System.Data.Objects.ObjectQuery(Of ProductInventory)
        Get
            If (Me._ProductInventory Is Nothing) Then
                Me._ProductInventory = MyBase.CreateQuery(Of ProductInventory)("[ProductInventory]")
            End If
            Return Me._ProductInventory
        End Get
    End Property
    Private _ProductInventory As System.Data.Objects.ObjectQuery(Of ProductInventory)

    ''' <summary>
    ''' String predicates passed to Where on this query take ObjectParameter values. The value then
    ''' travels as a command parameter instead of being spliced into the command text.
    ''' </summary>
    Public ReadOnly Property ProductListPriceHistory As System.Data.Objects.ObjectQuery(Of ProductListPriceHistory)
        Get
            If (Me._ProductListPriceHistory Is Nothing) Then
                Me._ProductListPriceHistory = MyBase.CreateQuery(Of ProductListPriceHistory)("[ProductListPriceHistory]")
            End If
            Return Me._ProductListPriceHistory
        End Get
    End Property
    Private _ProductListPriceHistory As System.Data.Objects.ObjectQuery(Of ProductListPriceHistory)

    ''' <summary>
    ''' AsEnumerable() on this query switches the remaining operators to in-memory LINQ. Methods
    ''' that have no SQL translation can follow it, but only after every ProductModel row has been
    ''' loaded.
    ''' </summary>
    Public ReadOnly Property ProductModel As System.Data.Objects.ObjectQuery(Of ProductModel)
        Get
            If (Me._ProductModel Is Nothing) Then
                Me._ProductModel = MyBase.CreateQuery(Of ProductModel)("[ProductModel]")
            End If
            Return Me._ProductModel
        End Get
    End Property
    Private _ProductModel As System.Data.Objects.ObjectQuery(Of ProductModel)

    ''' <summary>
    ''' The type argument and the bracketed name must agree. CreateQuery(Of
    ''' ProductModelIllustration) over "[ProductModelIllustration]" yields typed results, while a
    ''' mismatched type argument fails once the query is compiled for execution.
    ''' </summary>
    Public ReadOnly Property ProductModelIllustration As System.Data.Objects.ObjectQuery(Of ProductModelIllustration)
        Get
            If (Me._ProductModelIllustration Is Nothing) Then
                Me._ProductModelIllustration = MyBase.CreateQuery(Of ProductModelIllustration)("[ProductModelIllustration]")
            End If
            Return Me._ProductModelIllustration
        End Get
    End Property
    Private _ProductModelIllustration As System.Data.Objects.ObjectQuery(Of ProductModelIllustration)

    ''' <summary>
    ''' Execute on this query returns an ObjectResult that can be enumerated only once. A second For
    ''' Each over that same ObjectResult throws InvalidOperationException, so call Execute again or
    ''' buffer the rows with ToList.
    ''' </summary>
    Public ReadOnly Property ProductModelProductDescriptionCulture As System.Data.Objects.ObjectQuery(Of ProductModelProductDescriptionCulture)
        Get
            If (Me._ProductModelProductDescriptionCulture Is Nothing) Then
                Me._ProductModelProductDescriptionCulture = MyBase.CreateQuery(Of ProductModelProductDescriptionCulture)("[ProductModelProductDescriptionCulture]")
            End If
            Return Me._ProductModelProductDescriptionCulture
        End Get
    End Property
    Private _ProductModelProductDescriptionCulture As System.Data.Objects.ObjectQuery(Of ProductModelProductDescriptionCulture)

    ''' <summary>
    ''' A Select that projects only some properties reduces the data read per row. The projected
    ''' values are not tracked, so edits to them cannot be saved through this context.
    ''' </summary>
    Public ReadOnly Property ProductPhoto As System.Data.Objects.ObjectQuery(Of ProductPhoto)
        Get
            If (Me._ProductPhoto Is Nothing) Then
                Me._ProductPhoto = MyBase.CreateQuery(Of ProductPhoto)("[ProductPhoto]")
            End If
            Return Me._ProductPhoto
        End Get
    End Property
    Private _ProductPhoto As System.Data.Objects.ObjectQuery(Of ProductPhoto)

    ''' <summary>
    ''' Both ctx.ProductProductPhoto.Where(...).ToList() and ctx.ProductProductPhoto.ToList() leave
    ''' _ProductProductPhoto untouched. Only the first getter call writes the field.
    ''' </summary>
    Public ReadOnly Property ProductProductPhoto As System.Data.Objects.ObjectQuery(Of ProductProductPhoto)
        Get
            If (Me._ProductProductPhoto Is Nothing) Then
                Me._ProductProductPhoto = MyBase.CreateQuery(Of ProductProductPhoto)("[ProductProductPhoto]")
            End If
            Return Me._ProductProductPhoto
        End Get
    End Property
    Private _ProductProductPhoto As System.Data.Objects.ObjectQuery(Of ProductProductPhoto)

    ''' <summary>
    ''' An unordered enumeration returns rows in whatever order the database produces, which can
    ''' change between runs. Use OrderBy on this query when callers depend on the order.
    ''' </summary>
    Public ReadOnly Property ProductReview As System.Data.Objects.ObjectQuery(Of ProductReview)
        Get
            If (Me._ProductReview Is Nothing) Then
                Me._ProductReview = MyBase.CreateQuery(Of ProductReview)("[ProductReview]")
            End If
            Return Me._ProductReview
        End Get
    End Property
    Private _ProductReview As System.Data.Objects.ObjectQuery(Of ProductReview)

    ''' <summary>
    ''' Once the getter has run, the returned value is never Nothing: the field is filled from
    ''' CreateQuery before the Return and is not cleared afterwards. Callers therefore need no
    ''' Nothing check.
    ''' </summary>
    Public ReadOnly Property ProductSubcategory As System.Data.Objects.ObjectQuery(Of ProductSubcategory)
        Get
            If (Me._ProductSubcategory Is Nothing) Then
                Me._ProductSubcategory = MyBase.CreateQuery(Of ProductSubcategory)("[ProductSubcategory]")
            End If
            Return Me._ProductSubcategory
        End Get
    End Property
    Private _ProductSubcategory As System.Data.Objects.ObjectQuery(Of ProductSubcategory)

    ''' <summary>
    ''' ToList() on this query returns a List that stays usable after the context is disposed. Only
    ''' further queries through the context need the context to be alive.
    ''' </summary>
    Public ReadOnly Property ScrapReason As System.Data.Objects.ObjectQuery(Of ScrapReason)
        Get
            If (Me._ScrapReason Is Nothing) Then
                Me._ScrapReason = MyBase.CreateQuery(Of ScrapReason)("[ScrapReason]")
            End If
            Return Me._ScrapReason
        End Get
    End Property
    Private _ScrapReason As System.Data.Objects.ObjectQuery(Of ScrapReason)

    ''' <summary>
    ''' Enumerating this property directly materializes and tracks every TransactionHistory row.
    ''' When only some rows are needed, compose a Where first so the database does the filtering.
    ''' </summary>
    Public ReadOnly Property TransactionHistory As System.Data.Objects.ObjectQuery(Of TransactionHistory)
        Get
            If (Me._TransactionHistory Is Nothing) Then
                Me._TransactionHistory = MyBase.CreateQuery(Of TransactionHistory)("[TransactionHistory]")
            End If
            Return Me._TransactionHistory
        End Get
    End Property
    Private _TransactionHistory As System.Data.Objects.ObjectQuery(Of TransactionHistory)

    ''' <summary>
    ''' The Union builder method combines this query with another ObjectQuery(Of
    ''' TransactionHistoryArchive) from the same context. The combined query runs as one command in
    ''' the database.
    ''' </summary>
    Public ReadOnly Property TransactionHistoryArchive As System.Data.Objects.ObjectQuery(Of TransactionHistoryArchive)
        Get
            If (Me._TransactionHistoryArchive Is Nothing) Then
                Me._TransactionHistoryArchive = MyBase.CreateQuery(Of TransactionHistoryArchive)("[TransactionHistoryArchive]")
            End If
            Return Me._TransactionHistoryArchive
        End Get
    End Property
    Private _TransactionHistoryArchive As System.Data.Objects.ObjectQuery(Of TransactionHistoryArchive)

    ''' <summary>
    ''' GetObjectByKey on the context returns an already tracked UnitMeasure without querying, and
    ''' falls back to the database otherwise. This property is the route for set-wide queries
    ''' instead of single-key lookups.
    ''' </summary>
    Public ReadOnly Property UnitMeasure As System.Data.Objects.ObjectQuery(Of UnitMeasure)
        Get
            If (Me._UnitMeasure Is Nothing) Then
                Me._UnitMeasure = MyBase.CreateQuery(Of UnitMeasure)("[UnitMeasure]")
            End If
            Return Me._UnitMeasure
        End Get
    End Property
    Private _UnitMeasure As System.Data.Objects.ObjectQuery(Of UnitMeasure)

    ''' <summary>
    ''' Calling ToList before looping closes the data reader before the loop body runs. The body can
    ''' then issue other queries on this context without needing multiple active result sets.
    ''' </summary>
    Public ReadOnly Property WorkOrder As System.Data.Objects.ObjectQuery(Of WorkOrder)
        Get
            If (Me._WorkOrder Is Nothing) Then
                Me._WorkOrder = MyBase.CreateQuery(Of WorkOrder)("[WorkOrder]")
            End If
            Return Me._WorkOrder
        End Get
    End Property
    Private _WorkOrder As System.Data.Objects.ObjectQuery(Of WorkOrder)

    ''' <summary>
    ''' Chaining Where twice on this query has the same effect as one Where joined with AndAlso.
    ''' Both forms become a single command with both conditions.
    ''' </summary>
    Public ReadOnly Property WorkOrderRouting As System.Data.Objects.ObjectQuery(Of WorkOrderRouting)
        Get
            If (Me._WorkOrderRouting Is Nothing) Then
                Me._WorkOrderRouting = MyBase.CreateQuery(Of WorkOrderRouting)("[WorkOrderRouting]")
            End If
            Return Me._WorkOrderRouting
        End Get
    End Property
    Private _WorkOrderRouting As System.Data.Objects.ObjectQuery(Of WorkOrderRouting)

    ''' <summary>
    ''' Queries against every set of this context share one connection. The context opens it for
    ''' each command and closes it afterwards, unless the caller opened ctx.Connection explicitly.
    ''' </summary>
    Public ReadOnly Property ProductVendor As System.Data.Objects.ObjectQuery(Of ProductVendor)
        Get
            If (Me._ProductVendor Is Nothing) Then
                Me._ProductVendor = MyBase.CreateQuery(Of ProductVendor)("[ProductVendor]")
            End If
            Return Me._ProductVendor
        End Get
    End Property
    Private _ProductVendor As System.Data.Objects.ObjectQuery(Of ProductVendor)

    ''' <summary>
    ''' If the caller opens ctx.Connection before several reads, such as PurchaseOrderDetail and
    ''' then PurchaseOrderHeader, all of them use that one open connection until the caller closes
    ''' it.
    ''' </summary>
    Public ReadOnly Property PurchaseOrderDetail As System.Data.Objects.ObjectQuery(Of PurchaseOrderDetail)
        Get
            If (Me._PurchaseOrderDetail Is Nothing) Then
                Me._PurchaseOrderDetail = MyBase.CreateQuery(Of PurchaseOrderDetail)("[PurchaseOrderDetail]")
            End If
            Return Me._PurchaseOrderDetail
        End Get
    End Property
    Private _PurchaseOrderDetail As System.Data.Objects.ObjectQuery(Of PurchaseOrderDetail)

    ''' <summary>
    ''' SaveChanges wraps its inserts, updates and deletes in one transaction. Staged
    ''' PurchaseOrderHeader objects and any other pending changes are therefore written together or
    ''' not at all.
    ''' </summary>
    Public ReadOnly Property PurchaseOrderHeader As System.Data.Objects.ObjectQuery(Of PurchaseOrderHeader)
        Get
            If (Me._PurchaseOrderHeader Is Nothing) Then
                Me._PurchaseOrderHeader = MyBase.CreateQuery(Of PurchaseOrderHeader)("[PurchaseOrderHeader]")
            End If
            Return Me._PurchaseOrderHeader
        End Get
    End Property
    Private _PurchaseOrderHeader As System.Data.Objects.ObjectQuery(Of PurchaseOrderHeader)

    ''' <summary>
    ''' ObjectQuery implements IListSource, so this query can be bound directly to a data-bound
    ''' control. Binding executes the query at that moment.
    ''' </summary>
    Public ReadOnly Property ShipMethod As System.Data.Objects.ObjectQuery(Of ShipMethod)
        Get
            If (Me._ShipMethod Is Nothing) Then
                Me._ShipMethod = MyBase.CreateQuery(Of ShipMethod)("[ShipMethod]")
            End If
            Return Me._ShipMethod
        End Get
    End Property
    Private _ShipMethod As System.Data.Objects.ObjectQuery(Of ShipMethod)

    ''' <summary>
    ''' Include takes its navigation path as a string that is only checked when the query executes.
    ''' A misspelled path on ctx.Vendor.Include(...) compiles and then throws when the query runs.
    ''' </summary>
    Public ReadOnly Property Vendor As System.Data.Objects.ObjectQuery(Of Vendor)
        Get
            If (Me._Vendor Is Nothing) Then
                Me._Vendor = MyBase.CreateQuery(Of Vendor)("[Vendor]")
            End If
            Return Me._Vendor
        End Get
    End Property
    Private _Vendor As System.Data.Objects.ObjectQuery(Of Vendor)

    ''' <summary>
    ''' Removing a VendorAddress loaded through this query takes DeleteObject followed by
    ''' SaveChanges. Removing it from a navigation collection only removes the relationship, not the
    ''' row.
    ''' </summary>
    Public ReadOnly Property VendorAddress As System.Data.Objects.ObjectQuery(Of VendorAddress)
        Get
            If (Me._VendorAddress Is Nothing) Then
                Me._VendorAddress = MyBase.CreateQuery(Of VendorAddress)("[VendorAddress]")
            End If
            Return Me._VendorAddress
        End Get
    End Property
    Private _VendorAddress As System.Data.Objects.ObjectQuery(Of VendorAddress)

    ''' <summary>
    ''' ObjectContext and its queries are meant for use from one thread at a time. This cached query
    ''' should therefore not be enumerated from several threads at once.
    ''' </summary>
    Public ReadOnly Property VendorContact As System.Data.Objects.ObjectQuery(Of VendorContact)
        Get
            If (Me._VendorContact Is Nothing) Then
                Me._VendorContact = MyBase.CreateQuery(Of VendorContact)("[VendorContact]")
            End If
            Return Me._VendorContact
        End Get
    End Property
    Private _VendorContact As System.Data.Objects.ObjectQuery(Of VendorContact)

    ''' <summary>
    ''' CreateQuery also accepts ObjectParameter arguments, but the set queries here pass none.
    ''' Parameters belong on the composed queries that callers build from this one.
    ''' </summary>
    Public ReadOnly Property ContactCreditCard As System.Data.Objects.ObjectQuery(Of ContactCreditCard)
        Get
            If (Me._ContactCreditCard Is Nothing) Then
                Me._ContactCreditCard = MyBase.CreateQuery(Of ContactCreditCard)("[ContactCreditCard]")
            End If
            Return Me._ContactCreditCard
        End Get
    End Property
    Private _ContactCreditCard As System.Data.Objects.ObjectQuery(Of ContactCreditCard)

    ''' <summary>
    ''' ctx.CountryRegionCurrency.Where(...).FirstOrDefault() sends one command limited to a single
    ''' row. It does not load the whole set and then pick the first.
    ''' </summary>
    Public ReadOnly Property CountryRegionCurrency As System.Data.Objects.ObjectQuery(Of CountryRegionCurrency)
        Get
            If (Me._CountryRegionCurrency Is Nothing) Then
                Me._CountryRegionCurrency = MyBase.CreateQuery(Of CountryRegionCurrency)("[CountryRegionCurrency]")
            End If
            Return Me._CountryRegionCurrency
        End Get
    End Property
    Private _CountryRegionCurrency As System.Data.Objects.ObjectQuery(Of CountryRegionCurrency)

    ''' <summary>
    ''' A LINQ query over ctx.CreditCard that calls a .NET method with no SQL translation still
    ''' compiles. It throws NotSupportedException when it is enumerated.
    ''' </summary>
    Public ReadOnly Property CreditCard As System.Data.Objects.ObjectQuery(Of CreditCard)
        Get
            If (Me._CreditCard Is Nothing) Then
                Me._CreditCard = MyBase.CreateQuery(Of CreditCard)("[CreditCard]")
            End If
            Return Me._CreditCard
        End Get
    End Property
    Private _CreditCard As System.Data.Objects.ObjectQuery(Of CreditCard)

    ''' <summary>
    ''' Projections with Select return only the chosen values and are not tracked. Changing them has
    ''' no effect on what SaveChanges writes.
    ''' </summary>
    Public ReadOnly Property Currency As System.Data.Objects.ObjectQuery(Of Currency)
        Get
            If (Me._Currency Is Nothing) Then
                Me._Currency = MyBase.CreateQuery(Of Currency)("[Currency]")
            End If
            Return Me._Currency
        End Get
    End Property
    Private _Currency As System.Data.Objects.ObjectQuery(Of Currency)

    ''' <summary>
    ''' The cached query does not remember filters from earlier callers. Each caller starts from the
    ''' whole CurrencyRate set and adds its own conditions.
    ''' </summary>
    Public ReadOnly Property CurrencyRate As System.Data.Objects.ObjectQuery(Of CurrencyRate)
        Get
            If (Me._CurrencyRate Is Nothing) Then
                Me._CurrencyRate = MyBase.CreateQuery(Of CurrencyRate)("[CurrencyRate]")
            End If
            Return Me._CurrencyRate
        End Get
    End Property
    Private _CurrencyRate As System.Data.Objects.ObjectQuery(Of CurrencyRate)

    ''' <summary>
    ''' ObjectQuery(Of Customer) can be passed wherever IQueryable(Of Customer) or IEnumerable(Of
    ''' Customer) is expected. A method that takes IEnumerable runs its own operators in memory
    ''' after the rows are loaded.
    ''' </summary>
    Public ReadOnly Property Customer As System.Data.Objects.ObjectQuery(Of Customer)
        Get
            If (Me._Customer Is Nothing) Then
                Me._Customer = MyBase.CreateQuery(Of Customer)("[Customer]")
            End If
            Return Me._Customer
        End Get
    End Property
    Private _Customer As System.Data.Objects.ObjectQuery(Of Customer)

    ''' <summary>
    ''' Detach on an object loaded here removes it from tracking. A later enumeration of this query
    ''' then creates a fresh object for the same row instead of returning the detached one.
    ''' </summary>
    Public ReadOnly Property CustomerAddress As System.Data.Objects.ObjectQuery(Of CustomerAddress)
        Get
            If (Me._CustomerAddress Is Nothing) Then
                Me._CustomerAddress = MyBase.CreateQuery(Of CustomerAddress)("[CustomerAddress]")
            End If
            Return Me._CustomerAddress
        End Get
    End Property
    Private _CustomerAddress As System.Data.Objects.ObjectQuery(Of CustomerAddress)

    ''' <summary>
    ''' Count and LongCount both run in the database. LongCount returns a Long, so it does not
    ''' overflow Integer on a set with more than Integer.MaxValue rows.
    ''' </summary>
    Public ReadOnly Property Individual As System.Data.Objects.ObjectQuery(Of Individual)
        Get
            If (Me._Individual Is Nothing) Then
                Me._Individual = MyBase.CreateQuery(Of Individual)("[Individual]")
            End If
            Return Me._Individual
        End Get
    End Property
    Private _Individual As System.Data.Objects.ObjectQuery(Of Individual)

    ''' <summary>
    ''' A GroupBy with a sum per group runs as one grouped database query when the whole expression
    ''' can be translated. Otherwise it throws when the query is enumerated.
    ''' </summary>
    Public ReadOnly Property SalesOrderDetail As System.Data.Objects.ObjectQuery(Of SalesOrderDetail)
        Get
            If (Me._SalesOrderDetail Is Nothing) Then
                Me._SalesOrderDetail = MyBase.CreateQuery(Of SalesOrderDetail)("[SalesOrderDetail]")
            End If
            Return Me._SalesOrderDetail
        End Get
    End Property
    Private _SalesOrderDetail As System.Data.Objects.ObjectQuery(Of SalesOrderDetail)

    ''' <summary>
    ''' If headers are loaded here and details through ctx.SalesOrderDetail in the same context, the
    ''' tracked objects are connected through their relationships. No Include is needed to join them
    ''' in memory.
    ''' </summary>
    Public ReadOnly Property SalesOrderHeader As System.Data.Objects.ObjectQuery(Of SalesOrderHeader)
        Get
            If (Me._SalesOrderHeader Is Nothing) Then
                Me._SalesOrderHeader = MyBase.CreateQuery(Of SalesOrderHeader)("[SalesOrderHeader]")
            End If
            Return Me._SalesOrderHeader
        End Get
    End Property
    Private _SalesOrderHeader As System.Data.Objects.ObjectQuery(Of SalesOrderHeader)

    ''' <summary>
    ''' Queried alone, this set returns only its own keys and columns. Reaching the related objects
    ''' needs Include, a join, or loading those sets into the same context.
    ''' </summary>
    Public ReadOnly Property SalesOrderHeaderSalesReason As System.Data.Objects.ObjectQuery(Of SalesOrderHeaderSalesReason)
        Get
            If (Me._SalesOrderHeaderSalesReason Is Nothing) Then
                Me._SalesOrderHeaderSalesReason = MyBase.CreateQuery(Of SalesOrderHeaderSalesReason)("[SalesOrderHeaderSalesReason]")
            End If
            Return Me._SalesOrderHeaderSalesReason
        End Get
    End Property
    Private _SalesOrderHeaderSalesReason As System.Data.Objects.ObjectQuery(Of SalesOrderHeaderSalesReason)

    ''' <summary>
    ''' OrderBy followed by ThenBy gives a multi-column ordering. Calling OrderBy twice replaces the
    ''' first ordering instead of adding to it.
    ''' </summary>
    Public ReadOnly Property SalesPerson As System.Data.Objects.ObjectQuery(Of SalesPerson)
        Get
            If (Me._SalesPerson Is Nothing) Then
                Me._SalesPerson = MyBase.CreateQuery(Of SalesPerson)("[SalesPerson]")
            End If
            Return Me._SalesPerson
        End Get
    End Property
    Private _SalesPerson As System.Data.Objects.ObjectQuery(Of SalesPerson)

    ''' <summary>
    ''' OrderByDescending followed by FirstOrDefault picks the top row for a condition and returns
    ''' Nothing on an empty result instead of throwing.
    ''' </summary>
    Public ReadOnly Property SalesPersonQuotaHistory As System.Data.Objects.ObjectQuery(Of SalesPersonQuotaHistory)
        Get
            If (Me._SalesPersonQuotaHistory Is Nothing) Then
                Me._SalesPersonQuotaHistory = MyBase.CreateQuery(Of SalesPersonQuotaHistory)("[SalesPersonQuotaHistory]")
            End If
            Return Me._SalesPersonQuotaHistory
        End Get
    End Property
    Private _SalesPersonQuotaHistory As System.Data.Objects.ObjectQuery(Of SalesPersonQuotaHistory)

    ''' <summary>
    ''' ToDictionary over this query loads every row and throws ArgumentException if the key
    ''' selector yields a duplicate. Entity keys are unique within the set, so selecting by the
    ''' entity key avoids that.
    ''' </summary>
    Public ReadOnly Property SalesReason As System.Data.Objects.ObjectQuery(Of SalesReason)
        Get
            If (Me._SalesReason Is Nothing) Then
                Me._SalesReason = MyBase.CreateQuery(Of SalesReason)("[SalesReason]")
            End If
            Return Me._SalesReason
        End Get
    End Property
    Private _SalesReason As System.Data.Objects.ObjectQuery(Of SalesReason)

    ''' <summary>
    ''' Arithmetic written inside a Where or Select on this query is computed by the database.
    ''' Precision and rounding therefore follow the database's types rather than .NET's.
    ''' </summary>
    Public ReadOnly Property SalesTaxRate As System.Data.Objects.ObjectQuery(Of SalesTaxRate)
        Get
            If (Me._SalesTaxRate Is Nothing) Then
                Me._SalesTaxRate = MyBase.CreateQuery(Of SalesTaxRate)("[SalesTaxRate]")
            End If
            Return Me._SalesTaxRate
        End Get
    End Property
    Private _SalesTaxRate As System.Data.Objects.ObjectQuery(Of SalesTaxRate)

    ''' <summary>
    ''' With tracking on, calling ToList twice on this query returns two separate lists that contain
    ''' the same entity objects.
    ''' </summary>
    Public ReadOnly Property SalesTerritory As System.Data.Objects.ObjectQuery(Of SalesTerritory)
        Get
            If (Me._SalesTerritory Is Nothing) Then
                Me._SalesTerritory = MyBase.CreateQuery(Of SalesTerritory)("[SalesTerritory]")
            End If
            Return Me._SalesTerritory
        End Get
    End Property
    Private _SalesTerritory As System.Data.Objects.ObjectQuery(Of SalesTerritory)

    ''' <summary>
    ''' Between two enumerations, rows inserted by others appear in the second result. Rows deleted
    ''' by others drop out of the result but stay tracked in this context until they are detached.
    ''' </summary>
    Public ReadOnly Property SalesTerritoryHistory As System.Data.Objects.ObjectQuery(Of SalesTerritoryHistory)
        Get
            If (Me._SalesTerritoryHistory Is Nothing) Then
                Me._SalesTerritoryHistory = MyBase.CreateQuery(Of SalesTerritoryHistory)("[SalesTerritoryHistory]")
            End If
            Return Me._SalesTerritoryHistory
        End Get
    End Property
    Private _SalesTerritoryHistory As System.Data.Objects.ObjectQuery(Of SalesTerritoryHistory)

    ''' <summary>
    ''' Objects staged with AddToShoppingCartItem do not appear when this query is enumerated before
    ''' SaveChanges. The query reads the database, and new objects exist only in the context until
    ''' they are saved.
    ''' </summary>
    Public ReadOnly Property ShoppingCartItem As System.Data.Objects.ObjectQuery(Of ShoppingCartItem)
        Get
            If (Me._ShoppingCartItem Is Nothing) Then
                Me._ShoppingCartItem = MyBase.CreateQuery(Of ShoppingCartItem)("[ShoppingCartItem]")
            End If
            Return Me._ShoppingCartItem
        End Get
    End Property
    Private _ShoppingCartItem As System.Data.Objects.ObjectQuery(Of ShoppingCartItem)

    ''' <summary>
    ''' A local variable captured in a Where on this query is sent as a parameter. Its value at
    ''' enumeration time is used, not its value when Where was called.
    ''' </summary>
    Public ReadOnly Property SpecialOffer As System.Data.Objects.ObjectQuery(Of SpecialOffer)
        Get
            If (Me._SpecialOffer Is Nothing) Then
                Me._SpecialOffer = MyBase.CreateQuery(Of SpecialOffer)("[SpecialOffer]")
            End If
            Return Me._SpecialOffer
        End Get
    End Property
    Private _SpecialOffer As System.Data.Objects.ObjectQuery(Of SpecialOffer)

    ''' <summary>
    ''' A LINQ join pairing this set with SpecialOffer and Product executes as one command. The
    ''' cached queries for all three sets serve as join sources and are not changed by the join.
    ''' </summary>
    Public ReadOnly Property SpecialOfferProduct As System.Data.Objects.ObjectQuery(Of SpecialOfferProduct)
        Get
            If (Me._SpecialOfferProduct Is Nothing) Then
                Me._SpecialOfferProduct = MyBase.CreateQuery(Of SpecialOfferProduct)("[SpecialOfferProduct]")
            End If
            Return Me._SpecialOfferProduct
        End Get
    End Property
    Private _SpecialOfferProduct As System.Data.Objects.ObjectQuery(Of SpecialOfferProduct)

    ''' <summary>
    ''' Refresh(RefreshMode.StoreWins, store) reloads one tracked Store from the database and
    ''' discards its unsaved edits. Re-enumerating this query under AppendOnly does not do that.
    ''' </summary>
    Public ReadOnly Property Store As System.Data.Objects.ObjectQuery(Of Store)
        Get
            If (Me._Store Is Nothing) Then
                Me._Store = MyBase.CreateQuery(Of Store)("[Store]")
            End If
            Return Me._Store
        End Get
    End Property
    Private _Store As System.Data.Objects.ObjectQuery(Of Store)

    Public ReadOnly Property StoreContact As System.Data.Objects.ObjectQuery(Of StoreContact)
        Get
            If (Me._StoreContact Is Nothing) Then
                Me._StoreContact = MyBase.CreateQuery(Of StoreContact)("[StoreContact]")
            End If
            Return Me._StoreContact
        End Get
    End Property
    Private _StoreContact As System.Data.Objects.ObjectQuery(Of StoreContact)

    ''' <summary>
    ''' The entity sets from here to the end of this region map to the v-prefixed views listed in
    ''' the model. They are queried exactly like the table-backed sets above. The default container
    ''' name is what resolves "[vEmployee]".
    ''' </summary>
    Public ReadOnly Property vEmployee As System.Data.Objects.ObjectQuery(Of vEmployee)
        Get
            ' The key used to track rows from this view comes from the model. Two result rows that
            ' share that key value map to one tracked object, so the second row is not
            ' materialized as a separate object.
            If (Me._vEmployee Is Nothing) Then
                Me._vEmployee = MyBase.CreateQuery(Of vEmployee)("[vEmployee]")
            End If
            Return Me._vEmployee
        End Get
    End Property
    Private _vEmployee As System.Data.Objects.ObjectQuery(Of vEmployee)

    ''' <summary>
    ''' A LINQ join between this view-backed set and a table-backed set such as Department is
    ''' translated into one database command, like a join between two tables.
    ''' </summary>
    Public ReadOnly Property vEmployeeDepartment As System.Data.Objects.ObjectQuery(Of vEmployeeDepartment)
        Get
            If (Me._vEmployeeDepartment Is Nothing) Then
                Me._vEmployeeDepartment = MyBase.CreateQuery(Of vEmployeeDepartment)("[vEmployeeDepartment]")
            End If
            Return Me._vEmployeeDepartment
        End Get
    End Property
    Private _vEmployeeDepartment As System.Data.Objects.ObjectQuery(Of vEmployeeDepartment)

    ''' <summary>
    ''' The database produces a view's rows when it is queried. The same cached query therefore
    ''' reflects changes to the underlying tables made after the previous enumeration.
    ''' </summary>
    Public ReadOnly Property vEmployeeDepartmentHistory As System.Data.Objects.ObjectQuery(Of vEmployeeDepartmentHistory)
        Get
            If (Me._vEmployeeDepartmentHistory Is Nothing) Then
                Me._vEmployeeDepartmentHistory = MyBase.CreateQuery(Of vEmployeeDepartmentHistory)("[vEmployeeDepartmentHistory]")
            End If
            Return Me._vEmployeeDepartmentHistory
        End Get
    End Property
    Private _vEmployeeDepartmentHistory As System.Data.Objects.ObjectQuery(Of vEmployeeDepartmentHistory)

    ''' <summary>
    ''' Tracked objects from this view and tracked JobCandidate objects from the table set are
    ''' separate instances even when they describe the same row. They belong to different entity
    ''' sets and types.
    ''' </summary>
    Public ReadOnly Property vJobCandidate As System.Data.Objects.ObjectQuery(Of vJobCandidate)
        Get
            If (Me._vJobCandidate Is Nothing) Then
                Me._vJobCandidate = MyBase.CreateQuery(Of vJobCandidate)("[vJobCandidate]")
            End If
            Return Me._vJobCandidate
        End Get
    End Property
    Private _vJobCandidate As System.Data.Objects.ObjectQuery(Of vJobCandidate)

    ''' <summary>
    ''' A Where on this view becomes a condition on the view's output inside the database command.
    ''' Only matching rows are returned.
    ''' </summary>
    Public ReadOnly Property vJobCandidateEducation As System.Data.Objects.ObjectQuery(Of vJobCandidateEducation)
        Get
            If (Me._vJobCandidateEducation Is Nothing) Then
                Me._vJobCandidateEducation = MyBase.CreateQuery(Of vJobCandidateEducation)("[vJobCandidateEducation]")
            End If
            Return Me._vJobCandidateEducation
        End Get
    End Property
    Private _vJobCandidateEducation As System.Data.Objects.ObjectQuery(Of vJobCandidateEducation)

    ''' <summary>
    ''' Count on this view counts the rows the view returns. That number need not equal the row
    ''' count of any single table behind it.
    ''' </summary>
    Public ReadOnly Property vJobCandidateEmployment As System.Data.Objects.ObjectQuery(Of vJobCandidateEmployment)
        Get
            If (Me._vJobCandidateEmployment Is Nothing) Then
                Me._vJobCandidateEmployment = MyBase.CreateQuery(Of vJobCandidateEmployment)("[vJobCandidateEmployment]")
            End If
            Return Me._vJobCandidateEmployment
        End Get
    End Property
    Private _vJobCandidateEmployment As System.Data.Objects.ObjectQuery(Of vJobCandidateEmployment)

    ''' <summary>
    ''' ctx.vAdditionalContactInfo.Top("5") limits the result to five rows in the database command,
    ''' so no more than five are fetched.
    ''' </summary>
    Public ReadOnly Property vAdditionalContactInfo As System.Data.Objects.ObjectQuery(Of vAdditionalContactInfo)
        Get
            If (Me._vAdditionalContactInfo Is Nothing) Then
                Me._vAdditionalContactInfo = MyBase.CreateQuery(Of vAdditionalContactInfo)("[vAdditionalContactInfo]")
            End If
            Return Me._vAdditionalContactInfo
        End Get
    End Property
    Private _vAdditionalContactInfo As System.Data.Objects.ObjectQuery(Of vAdditionalContactInfo)

    ''' <summary>
    ''' Distinct on a projection of this view runs as a distinct select in the database. Duplicates
    ''' are removed before rows reach the application.
    ''' </summary>
    Public ReadOnly Property vStateProvinceCountryRegion As System.Data.Objects.ObjectQuery(Of vStateProvinceCountryRegion)
        Get
            If (Me._vStateProvinceCountryRegion Is Nothing) Then
                Me._vStateProvinceCountryRegion = MyBase.CreateQuery(Of vStateProvinceCountryRegion)("[vStateProvinceCountryRegion]")
            End If
            Return Me._vStateProvinceCountryRegion
        End Get
    End Property
    Private _vStateProvinceCountryRegion As System.Data.Objects.ObjectQuery(Of vStateProvinceCountryRegion)

    ''' <summary>
    ''' Queries here return vProductAndDescription objects, a separate type from Product. Code that
    ''' expects Product entities cannot consume this query directly.
    ''' </summary>
    Public ReadOnly Property vProductAndDescription As System.Data.Objects.ObjectQuery(Of vProductAndDescription)
        Get
            If (Me._vProductAndDescription Is Nothing) Then
                Me._vProductAndDescription = MyBase.CreateQuery(Of vProductAndDescription)("[vProductAndDescription]")
            End If
            Return Me._vProductAndDescription
        End Get
    End Property
    Private _vProductAndDescription As System.Data.Objects.ObjectQuery(Of vProductAndDescription)

    ''' <summary>
    ''' Paging over this view needs an OrderBy before Skip, just as with table sets. Page 2 of 25
    ''' rows is OrderBy(...).Skip(25).Take(25).
    ''' </summary>
    Public ReadOnly Property vProductModelCatalogDescription As System.Data.Objects.ObjectQuery(Of vProductModelCatalogDescription)
        Get
            If (Me._vProductModelCatalogDescription Is Nothing) Then
                Me._vProductModelCatalogDescription = MyBase.CreateQuery(Of vProductModelCatalogDescription)("[vProductModelCatalogDescription]")
            End If
            Return Me._vProductModelCatalogDescription
        End Get
    End Property
    Private _vProductModelCatalogDescription As System.Data.Objects.ObjectQuery(Of vProductModelCatalogDescription)

    ''' <summary>
    ''' When a filter uses a .NET method with no SQL translation, call ToList first and filter in
    ''' memory. That filter then runs after every row of this view has been loaded.
    ''' </summary>
    Public ReadOnly Property vProductModelInstructions As System.Data.Objects.ObjectQuery(Of vProductModelInstructions)
        Get
            If (Me._vProductModelInstructions Is Nothing) Then
                Me._vProductModelInstructions = MyBase.CreateQuery(Of vProductModelInstructions)("[vProductModelInstructions]")
            End If
            Return Me._vProductModelInstructions
        End Get
    End Property
    Private _vProductModelInstructions As System.Data.Objects.ObjectQuery(Of vProductModelInstructions)

    ''' <summary>
    ''' An OrderBy on a text property of this view sorts by the database collation. The order can
    ''' differ from what String.Compare would give in .NET.
    ''' </summary>
    Public ReadOnly Property vVendor As System.Data.Objects.ObjectQuery(Of vVendor)
        Get
            If (Me._vVendor Is Nothing) Then
                Me._vVendor = MyBase.CreateQuery(Of vVendor)("[vVendor]")
            End If
            Return Me._vVendor
        End Get
    End Property
    Private _vVendor As System.Data.Objects.ObjectQuery(Of vVendor)

    ''' <summary>
    ''' Text equality inside a Where on this view also follows the database collation. Under a
    ''' case-insensitive collation, "abc" matches "ABC" here even though String.Equals would not.
    ''' </summary>
    Public ReadOnly Property vIndividualCustomer As System.Data.Objects.ObjectQuery(Of vIndividualCustomer)
        Get
            If (Me._vIndividualCustomer Is Nothing) Then
                Me._vIndividualCustomer = MyBase.CreateQuery(Of vIndividualCustomer)("[vIndividualCustomer]")
            End If
            Return Me._vIndividualCustomer
        End Get
    End Property
    Private _vIndividualCustomer As System.Data.Objects.ObjectQuery(Of vIndividualCustomer)

    ''' <summary>
    ''' Database NULLs come back as Nothing in properties that allow them. Code reading results from
    ''' this view should check for Nothing before using such values.
    ''' </summary>
    Public ReadOnly Property vIndividualDemographics As System.Data.Objects.ObjectQuery(Of vIndividualDemographics)
        Get
            If (Me._vIndividualDemographics Is Nothing) Then
                Me._vIndividualDemographics = MyBase.CreateQuery(Of vIndividualDemographics)("[vIndividualDemographics]")
            End If
            Return Me._vIndividualDemographics
        End Get
    End Property
    Private _vIndividualDemographics As System.Data.Objects.ObjectQuery(Of vIndividualDemographics)

    ''' <summary>
    ''' Composed queries over this view can be stored and reused. Each enumeration re-runs them
    ''' against the database, so a stored query holds no stale rows of its own.
    ''' </summary>
    Public ReadOnly Property vSalesPerson As System.Data.Objects.ObjectQuery(Of vSalesPerson)
        Get
            If (Me._vSalesPerson Is Nothing) Then
                Me._vSalesPerson = MyBase.CreateQuery(Of vSalesPerson)("[vSalesPerson]")
            End If
            Return Me._vSalesPerson
        End Get
    End Property
    Private _vSalesPerson As System.Data.Objects.ObjectQuery(Of vSalesPerson)

    ''' <summary>
    ''' As with every other property, this query is only composed here. Any aggregation the view
    ''' performs happens in the database when the query is enumerated, not when the property is
    ''' read.
    ''' </summary>
    Public ReadOnly Property vSalesPersonSalesByFiscalYears As System.Data.Objects.ObjectQuery(Of vSalesPersonSalesByFiscalYears)
        Get
            If (Me._vSalesPersonSalesByFiscalYears Is Nothing) Then
                Me._vSalesPersonSalesByFiscalYears = MyBase.CreateQuery(Of vSalesPersonSalesByFiscalYears)("[vSalesPersonSalesByFiscalYears]")
            End If
            Return Me._vSalesPersonSalesByFiscalYears
        End Get
    End Property
    ''' <summary>
    ''' The field is typed as the exact ObjectQuery(Of vSalesPersonSalesByFiscalYears). Queries
    ''' composed from it are separate IQueryable instances and are never stored here.
    ''' </summary>
    Private _vSalesPersonSalesByFiscalYears As System.Data.Objects.ObjectQuery(Of vSalesPersonSalesByFiscalYears)

    ''' <summary>
    ''' Query results here are vStoreWithDemographics objects. Code that needs the Store entity
    ''' itself should query ctx.Store for the matching key.
    ''' </summary>
    Public ReadOnly Property vStoreWithDemographics As System.Data.Objects.ObjectQuery(Of vStoreWithDemographics)
        Get
            If (Me._vStoreWithDemographics Is Nothing) Then
                Me._vStoreWithDemographics = MyBase.CreateQuery(Of vStoreWithDemographics)("[vStoreWithDemographics]")
            End If
            Return Me._vStoreWithDemographics
        End Get
    End Property
    ''' <summary>
    ''' This is the last cached query field. Every entity set exposed by this context has exactly
    ''' one such field and one AddTo method.
    ''' </summary>
    Private _vStoreWithDemographics As System.Data.Objects.ObjectQuery(Of vStoreWithDemographics)

    #End Region

    #Region "AddTo Methods"

    ''' <summary>
    ''' Each AddTo method forwards to AddObject with the set name written out as a literal. Renaming
    ''' an entity set in the model means updating both the CreateQuery text and the matching AddTo
    ''' string, or the two will drift apart.
    ''' </summary>
    Public Sub AddToAWBuildVersion(ByVal aWBuildVersion As AWBuildVersion)
        ' The string must match the entity set name in the model exactly. A misspelling still
        ' compiles and only fails when the method runs. AddObject only marks the object as Added
        ' in this context; no row is written until SaveChanges. If the object is already attached
        ' to a different context, the call throws instead of moving it.
        MyBase.AddObject("AWBuildVersion", aWBuildVersion)
    End Sub

    ''' <summary>
    ''' After AddToDatabaseLog(log), ctx.ObjectStateManager.GetObjectStateEntry(log).State is Added.
    ''' It becomes Unchanged once SaveChanges succeeds.
    ''' </summary>
    Public Sub AddToDatabaseLog(ByVal databaseLog As DatabaseLog)
        MyBase.AddObject("DatabaseLog", databaseLog)
    End Sub

    ''' <summary>
    ''' If SaveChanges fails, the ErrorLog staged here stays in the Added state. A later SaveChanges
    ''' on the same context attempts the insert again.
    ''' </summary>
    Public Sub AddToErrorLog(ByVal errorLog As ErrorLog)
        MyBase.AddObject("ErrorLog", errorLog)
    End Sub

    ''' <summary>
    ''' New entities staged here receive a temporary EntityKey. Two new Department objects with
    ''' equal key values are therefore both accepted, and the clash only surfaces as a database
    ''' error when SaveChanges runs.
    ''' </summary>
    Public Sub AddToDepartment(ByVal department As Department)
        MyBase.AddObject("Department", department)
    End Sub

    ''' <summary>
    ''' Visual Basic is case-insensitive, so inside this method the name Employee refers to the
    ''' parameter, not to the Employee query property. Any code added here that needs the query must
    ''' write Me.Employee. The same applies to every AddTo method whose parameter name matches a
    ''' property.
    ''' </summary>
    Public Sub AddToEmployee(ByVal employee As Employee)
        ' If the same Employee object is also reachable from another object being added, AddObject
        ' adds the related objects to the context as well. Adding them again separately is not
        ' needed.
        MyBase.AddObject("Employee", employee)
    End Sub

    ''' <summary>
    ''' The order of AddTo calls does not decide insert order. SaveChanges orders its commands from
    ''' the relationships in the model, so an object can be staged before the objects it refers to.
    ''' </summary>
    Public Sub AddToEmployeeAddress(ByVal employeeAddress As EmployeeAddress)
        MyBase.AddObject("EmployeeAddress", employeeAddress)
    End Sub

    ''' <summary>
    ''' DeleteObject on an object added here, before SaveChanges, detaches it and sends no command
    ''' to the database.
    ''' </summary>
    Public Sub AddToEmployeeDepartmentHistory(ByVal employeeDepartmentHistory As EmployeeDepartmentHistory)
        MyBase.AddObject("EmployeeDepartmentHistory", employeeDepartmentHistory)
    End Sub

    ''' <summary>
    ''' Detach on a newly added EmployeePayHistory removes it from the context, so the next
    ''' SaveChanges no longer inserts it.
    ''' </summary>
    Public Sub AddToEmployeePayHistory(ByVal employeePayHistory As EmployeePayHistory)
        MyBase.AddObject("EmployeePayHistory", employeePayHistory)
    End Sub

    ''' <summary>
    ''' Property values set on the object after this call are still saved. The context reads the
    ''' Added object's current values when SaveChanges runs, not when AddObject is called.
    ''' </summary>
    Public Sub AddToJobCandidate(ByVal jobCandidate As JobCandidate)
        MyBase.AddObject("JobCandidate", jobCandidate)
    End Sub

    ''' <summary>
    ''' Until SaveChanges, the new Shift has only a temporary EntityKey. GetObjectByKey with the key
    ''' it is meant to have does not find it.
    ''' </summary>
    Public Sub AddToShift(ByVal shift As Shift)
        MyBase.AddObject("Shift", shift)
    End Sub

    ''' <summary>
    ''' If the model marks a key as generated by the database, SaveChanges replaces the value set on
    ''' the object before this call with the value the database produced.
    ''' </summary>
    Public Sub AddToAddress(ByVal address As Address)
        MyBase.AddObject("Address", address)
    End Sub

    ''' <summary>
    ''' SaveChanges returns the number of objects it wrote. Staging one AddressType with nothing
    ''' else pending and then saving returns 1.
    ''' </summary>
    Public Sub AddToAddressType(ByVal addressType As AddressType)
        MyBase.AddObject("AddressType", addressType)
    End Sub

    ''' <summary>
    ''' When a Contact graph is added, related objects already tracked as Unchanged stay Unchanged
    ''' and are not inserted again. Only untracked related objects become Added.
    ''' </summary>
    Public Sub AddToContact(ByVal contact As Contact)
        MyBase.AddObject("Contact", contact)
    End Sub

    ''' <summary>
    ''' A caller compiled with Option Strict Off can pass an Object variable here. The narrowing
    ''' conversion to ContactType then happens at run time and throws InvalidCastException if the
    ''' object is some other type.
    ''' </summary>
    Public Sub AddToContactType(ByVal contactType As ContactType)
        MyBase.AddObject("ContactType", contactType)
    End Sub

    ''' <summary>
    ''' The set name is resolved in the default container. Writing the qualified form
    ''' "Entities.CountryRegion" would name the same set explicitly.
    ''' </summary>
    Public Sub AddToCountryRegion(ByVal countryRegion As CountryRegion)
        MyBase.AddObject("CountryRegion", countryRegion)
    End Sub

    ''' <summary>
    ''' AddObject does not check property values. Constraints the database enforces are only hit
    ''' when SaveChanges runs the insert.
    ''' </summary>
    Public Sub AddToStateProvince(ByVal stateProvince As StateProvince)
        MyBase.AddObject("StateProvince", stateProvince)
    End Sub

    ''' <summary>
    ''' Staged objects live only in this context. Disposing the context before SaveChanges discards
    ''' the pending BillOfMaterials insert without any database command.
    ''' </summary>
    Public Sub AddToBillOfMaterials(ByVal billOfMaterials As BillOfMaterials)
        MyBase.AddObject("BillOfMaterials", billOfMaterials)
    End Sub

    ''' <summary>
    ''' Objects staged through different AddTo methods are all written by one SaveChanges call.
    ''' There is no separate save per entity set.
    ''' </summary>
    Public Sub AddToCulture(ByVal culture As Culture)
        MyBase.AddObject("Culture", culture)
    End Sub

    Public Sub AddToDocument(ByVal document As Document)
        ' "Document" here is the entity set name, resolved the same way as in the Document
        ' property's query text.
        MyBase.AddObject("Document", document)
    End Sub

    ''' <summary>
    ''' An object that already exists in the database belongs in AttachTo, not here. This method
    ''' stages an insert of a new row.
    ''' </summary>
    Public Sub AddToIllustration(ByVal illustration As Illustration)
        MyBase.AddObject("Illustration", illustration)
    End Sub

    ''' <summary>
    ''' After a successful SaveChanges, the Location added here becomes the tracked instance for its
    ''' row. A later enumeration of ctx.Location returns this same object rather than a new copy.
    ''' </summary>
    Public Sub AddToLocation(ByVal location As Location)
        MyBase.AddObject("Location", location)
    End Sub

    ''' <summary>
    ''' If the new Product refers to an object tracked by another context, AddObject throws. One
    ''' entity graph cannot span two contexts.
    ''' </summary>
    Public Sub AddToProduct(ByVal product As Product)
        MyBase.AddObject("Product", product)
    End Sub

    ''' <summary>
    ''' ctx.ObjectStateManager.GetObjectStateEntries(EntityState.Added) lists the ProductCategory
    ''' staged here together with every other object waiting to be inserted.
    ''' </summary>
    Public Sub AddToProductCategory(ByVal productCategory As ProductCategory)
        MyBase.AddObject("ProductCategory", productCategory)
    End Sub

    ''' <summary>
    ''' A rejected insert, such as one that breaks a foreign key, comes out of SaveChanges as an
    ''' UpdateException. Its StateEntries identify the object that failed.
    ''' </summary>
    Public Sub AddToProductCostHistory(ByVal productCostHistory As ProductCostHistory)
        MyBase.AddObject("ProductCostHistory", productCostHistory)
    End Sub

    ''' <summary>
    ''' This call only stages the object, so it works while the database is unreachable. The
    ''' connection is needed only at SaveChanges.
    ''' </summary>
    Public Sub AddToProductDescription(ByVal productDescription As ProductDescription)
        MyBase.AddObject("ProductDescription", productDescription)
    End Sub

    Public Sub AddToProductDocument(ByVal productDocument As ProductDocument)
        MyBase.AddObject("ProductDocument", productDocument)
    End Sub

    ''' <summary>
    ''' Setting the same property twice on the staged object before SaveChanges keeps only the last
    ''' value. The Added state records current values, not a history of changes.
    ''' </summary>
    Public Sub AddToProductInventory(ByVal productInventory As ProductInventory)
        MyBase.AddObject("ProductInventory", productInventory)
    End Sub

    ''' <summary>
    ''' Staging costs no database work. Calling this method in a loop for 1,000 rows builds 1,000
    ''' Added entries, and SaveChanges then issues one insert command per object.
    ''' </summary>
    Public Sub AddToProductListPriceHistory(ByVal productListPriceHistory As ProductListPriceHistory)
        MyBase.AddObject("ProductListPriceHistory", productListPriceHistory)
    End Sub

    ''' <summary>
    ''' The context tracks object references, not values. Adding two distinct ProductModel instances
    ''' with identical property values stages two inserts.
    ''' </summary>
    Public Sub AddToProductModel(ByVal productModel As ProductModel)
        MyBase.AddObject("ProductModel", productModel)
    End Sub

    Public Sub AddToProductModelIllustration(ByVal productModelIllustration As ProductModelIllustration)
        MyBase.AddObject("ProductModelIllustration", productModelIllustration)
    End Sub

    Public Sub AddToProductModelProductDescriptionCulture(ByVal productModelProductDescriptionCulture As ProductModelProductDescriptionCulture)
        ' The string is the full entity set name. No abbreviation is accepted, because AddObject
        ' resolves it against the default container by exact name.
        MyBase.AddObject("ProductModelProductDescriptionCulture", productModelProductDescriptionCulture)
    End Sub

    ''' <summary>
    ''' The context holds a reference to each staged object. The object stays reachable for as long
    ''' as the context lives or until it is detached.
    ''' </summary>
    Public Sub AddToProductPhoto(ByVal productPhoto As ProductPhoto)
        MyBase.AddObject("ProductPhoto", productPhoto)
    End Sub

    Public Sub AddToProductProductPhoto(ByVal productProductPhoto As ProductProductPhoto)
        ' The set name repeats "Product" because it names the link between Product and
        ' ProductPhoto, and it must stay exactly as spelled in the model.
        MyBase.AddObject("ProductProductPhoto", productProductPhoto)
    End Sub

    ''' <summary>
    ''' A ProductReview created with New is untracked until this call. Values assigned before the
    ''' call simply become the initial values of the insert.
    ''' </summary>
    Public Sub AddToProductReview(ByVal productReview As ProductReview)
        MyBase.AddObject("ProductReview", productReview)
    End Sub

    ''' <summary>
    ''' If a navigation property of the new ProductSubcategory is set to an already tracked object
    ''' before this call, SaveChanges writes the foreign key taken from that related object's key.
    ''' </summary>
    Public Sub AddToProductSubcategory(ByVal productSubcategory As ProductSubcategory)
        MyBase.AddObject("ProductSubcategory", productSubcategory)
    End Sub

    Public Sub AddToScrapReason(ByVal scrapReason As ScrapReason)
        MyBase.AddObject("ScrapReason", scrapReason)
    End Sub

    ''' <summary>
    ''' Staging many history objects and saving once writes them in one transaction. Calling
    ''' SaveChanges after each AddTo call commits each row separately.
    ''' </summary>
    Public Sub AddToTransactionHistory(ByVal transactionHistory As TransactionHistory)
        MyBase.AddObject("TransactionHistory", transactionHistory)
    End Sub

    ''' <summary>
    ''' Copying a row into this set and removing the original takes two steps: stage the new object
    ''' here and call DeleteObject on the original. One SaveChanges then applies both in a single
    ''' transaction.
    ''' </summary>
    Public Sub AddToTransactionHistoryArchive(ByVal transactionHistoryArchive As TransactionHistoryArchive)
        MyBase.AddObject("TransactionHistoryArchive", transactionHistoryArchive)
    End Sub

    Public Sub AddToUnitMeasure(ByVal unitMeasure As UnitMeasure)
        MyBase.AddObject("UnitMeasure", unitMeasure)
    End Sub

    ''' <summary>
    ''' SaveChanges raises the context's SavingChanges event before writing. Handlers can see
    ''' WorkOrder objects staged here as Added entries in the ObjectStateManager.
    ''' </summary>
    Public Sub AddToWorkOrder(ByVal workOrder As WorkOrder)
        MyBase.AddObject("WorkOrder", workOrder)
    End Sub

    ''' <summary>
    ''' If a staged WorkOrderRouting refers to a WorkOrder that is also new in this context,
    ''' SaveChanges inserts the WorkOrder first, following the model's relationships rather than
    ''' call order.
    ''' </summary>
    Public Sub AddToWorkOrderRouting(ByVal workOrderRouting As WorkOrderRouting)
        MyBase.AddObject("WorkOrderRouting", workOrderRouting)
    End Sub

    ''' <summary>
    ''' A concurrency check configured in the model plays no part in the insert staged here. It
    ''' applies to later updates and deletes of the same object.
    ''' </summary>
    Public Sub AddToProductVendor(ByVal productVendor As ProductVendor)
        MyBase.AddObject("ProductVendor", productVendor)
    End Sub

    Public Sub AddToPurchaseOrderDetail(ByVal purchaseOrderDetail As PurchaseOrderDetail)
        MyBase.AddObject("PurchaseOrderDetail", purchaseOrderDetail)
    End Sub

    ''' <summary>
    ''' Values the database fills in on insert reach the object only for properties the model marks
    ''' as store-generated. They are read back during SaveChanges, not by this call.
    ''' </summary>
    Public Sub AddToPurchaseOrderHeader(ByVal purchaseOrderHeader As PurchaseOrderHeader)
        MyBase.AddObject("PurchaseOrderHeader", purchaseOrderHeader)
    End Sub

    ''' <summary>
    ''' With a typed argument, the compiler rejects an object of another entity type passed here,
    ''' because the parameter is typed ShipMethod. That keeps the set name string and the object
    ''' type matched.
    ''' </summary>
    Public Sub AddToShipMethod(ByVal shipMethod As ShipMethod)
        MyBase.AddObject("ShipMethod", shipMethod)
    End Sub

    ''' <summary>
    ''' A Vendor that was added and then detached is no longer known to the context. It can be
    ''' passed to this method again to stage it anew.
    ''' </summary>
    Public Sub AddToVendor(ByVal vendor As Vendor)
        MyBase.AddObject("Vendor", vendor)
    End Sub

    Public Sub AddToVendorAddress(ByVal vendorAddress As VendorAddress)
        MyBase.AddObject("VendorAddress", vendorAddress)
    End Sub

    Public Sub AddToVendorContact(ByVal vendorContact As VendorContact)
        MyBase.AddObject("VendorContact", vendorContact)
    End Sub

    Public Sub AddToContactCreditCard(ByVal contactCreditCard As ContactCreditCard)
        MyBase.AddObject("ContactCreditCard", contactCreditCard)
    End Sub

    ''' <summary>
    ''' This method generates no key values. Composite or single keys are written exactly as set on
    ''' the object unless the model marks them as store-generated.
    ''' </summary>
    Public Sub AddToCountryRegionCurrency(ByVal countryRegionCurrency As CountryRegionCurrency)
        MyBase.AddObject("CountryRegionCurrency", countryRegionCurrency)
    End Sub

    Public Sub AddToCreditCard(ByVal creditCard As CreditCard)
        MyBase.AddObject("CreditCard", creditCard)
    End Sub

    Public Sub AddToCurrency(ByVal currency As Currency)
        MyBase.AddObject("Currency", currency)
    End Sub

    ''' <summary>
    ''' Saving a new rate added here does not change tracked CurrencyRate objects from earlier
    ''' queries. They keep their loaded values until refreshed.
    ''' </summary>
    Public Sub AddToCurrencyRate(ByVal currencyRate As CurrencyRate)
        MyBase.AddObject("CurrencyRate", currencyRate)
    End Sub

    ''' <summary>
    ''' ctx.AddToCustomer(c) is equivalent to ctx.AddObject("Customer", c). The wrapper only fixes
    ''' the set name and the parameter type.
    ''' </summary>
    Public Sub AddToCustomer(ByVal customer As Customer)
        MyBase.AddObject("Customer", customer)
    End Sub

    Public Sub AddToCustomerAddress(ByVal customerAddress As CustomerAddress)
        MyBase.AddObject("CustomerAddress", customerAddress)
    End Sub

    Public Sub AddToIndividual(ByVal individual As Individual)
        MyBase.AddObject("Individual", individual)
    End Sub

    Public Sub AddToSalesOrderDetail(ByVal salesOrderDetail As SalesOrderDetail)
        MyBase.AddObject("SalesOrderDetail", salesOrderDetail)
    End Sub

    ''' <summary>
    ''' Objects staged here and edits to already tracked objects are written by the same SaveChanges
    ''' call. An insert and an update can therefore succeed or fail together.
    ''' </summary>
    Public Sub AddToSalesOrderHeader(ByVal salesOrderHeader As SalesOrderHeader)
        MyBase.AddObject("SalesOrderHeader", salesOrderHeader)
    End Sub

    Public Sub AddToSalesOrderHeaderSalesReason(ByVal salesOrderHeaderSalesReason As SalesOrderHeaderSalesReason)
        MyBase.AddObject("SalesOrderHeaderSalesReason", salesOrderHeaderSalesReason)
    End Sub

    ''' <summary>
    ''' The Added state belongs to this context alone. A second context does not know about the
    ''' staged SalesPerson until it has been saved and queried there.
    ''' </summary>
    Public Sub AddToSalesPerson(ByVal salesPerson As SalesPerson)
        MyBase.AddObject("SalesPerson", salesPerson)
    End Sub

    Public Sub AddToSalesPersonQuotaHistory(ByVal salesPersonQuotaHistory As SalesPersonQuotaHistory)
        MyBase.AddObject("SalesPersonQuotaHistory", salesPersonQuotaHistory)
    End Sub

    Public Sub AddToSalesReason(ByVal salesReason As SalesReason)
        MyBase.AddObject("SalesReason", salesReason)
    End Sub

    Public Sub AddToSalesTaxRate(ByVal salesTaxRate As SalesTaxRate)
        MyBase.AddObject("SalesTaxRate", salesTaxRate)
    End Sub

    Public Sub AddToSalesTerritory(ByVal salesTerritory As SalesTerritory)
        MyBase.AddObject("SalesTerritory", salesTerritory)
    End Sub

    Public Sub AddToSalesTerritoryHistory(ByVal salesTerritoryHistory As SalesTerritoryHistory)
        MyBase.AddObject("SalesTerritoryHistory", salesTerritoryHistory)
    End Sub

    Public Sub AddToShoppingCartItem(ByVal shoppingCartItem As ShoppingCartItem)
        MyBase.AddObject("ShoppingCartItem", shoppingCartItem)
    End Sub

    Public Sub AddToSpecialOffer(ByVal specialOffer As SpecialOffer)
        MyBase.AddObject("SpecialOffer", specialOffer)
    End Sub

    Public Sub AddToSpecialOfferProduct(ByVal specialOfferProduct As SpecialOfferProduct)
        MyBase.AddObject("SpecialOfferProduct", specialOfferProduct)
    End Sub

    ''' <summary>
    ''' Staging a new Store does not query the database, so an existing row with the same key goes
    ''' unnoticed until SaveChanges runs the insert.
    ''' </summary>
    Public Sub AddToStore(ByVal store As Store)
        MyBase.AddObject("Store", store)
    End Sub

    Public Sub AddToStoreContact(ByVal storeContact As StoreContact)
        MyBase.AddObject("StoreContact", storeContact)
    End Sub

    ''' <summary>
    ''' The v-prefixed AddTo methods keep the lower-case prefix because the method name is built
    ''' from the entity set name. Like the others, they only stage the object as Added; whether
    ''' SaveChanges can insert through a given view depends on the database, not on this method.
    ''' </summary>
    Public Sub AddTovEmployee(ByVal vEmployee As vEmployee)
        MyBase.AddObject("vEmployee", vEmployee)
    End Sub

    Public Sub AddTovEmployeeDepartment(ByVal vEmployeeDepartment As vEmployeeDepartment)
        ' AddObject is for objects not yet tracked. A row loaded from this view's query is already
        ' tracked as Unchanged and is not the input this method expects.
        MyBase.AddObject("vEmployeeDepartment", vEmployeeDepartment)
    End Sub

    Public Sub AddTovEmployeeDepartmentHistory(ByVal vEmployeeDepartmentHistory As vEmployeeDepartmentHistory)
        MyBase.AddObject("vEmployeeDepartmentHistory", vEmployeeDepartmentHistory)
    End Sub

    Public Sub AddTovJobCandidate(ByVal vJobCandidate As vJobCandidate)
        MyBase.AddObject("vJobCandidate", vJobCandidate)
    End Sub

    Public Sub AddTovJobCandidateEducation(ByVal vJobCandidateEducation As vJobCandidateEducation)
        MyBase.AddObject("vJobCandidateEducation", vJobCandidateEducation)
    End Sub

    Public Sub AddTovJobCandidateEmployment(ByVal vJobCandidateEmployment As vJobCandidateEmployment)
        MyBase.AddObject("vJobCandidateEmployment", vJobCandidateEmployment)
    End Sub

    Public Sub AddTovAdditionalContactInfo(ByVal vAdditionalContactInfo As vAdditionalContactInfo)
        ' Property values are not compared with the view's columns here. They are only used when
        ' SaveChanges builds its command.
        MyBase.AddObject("vAdditionalContactInfo", vAdditionalContactInfo)
    End Sub

    Public Sub AddTovStateProvinceCountryRegion(ByVal vStateProvinceCountryRegion As vStateProvinceCountryRegion)
        MyBase.AddObject("vStateProvinceCountryRegion", vStateProvinceCountryRegion)
    End Sub

    Public Sub AddTovProductAndDescription(ByVal vProductAndDescription As vProductAndDescription)
        MyBase.AddObject("vProductAndDescription", vProductAndDescription)
    End Sub

    Public Sub AddTovProductModelCatalogDescription(ByVal vProductModelCatalogDescription As vProductModelCatalogDescription)
        MyBase.AddObject("vProductModelCatalogDescription", vProductModelCatalogDescription)
    End Sub

    Public Sub AddTovProductModelInstructions(ByVal vProductModelInstructions As vProductModelInstructions)
        MyBase.AddObject("vProductModelInstructions", vProductModelInstructions)
    End Sub

    Public Sub AddTovVendor(ByVal vVendor As vVendor)
        MyBase.AddObject("vVendor", vVendor)
    End Sub

    Public Sub AddTovIndividualCustomer(ByVal vIndividualCustomer As vIndividualCustomer)
        MyBase.AddObject("vIndividualCustomer", vIndividualCustomer)
    End Sub

    Public Sub AddTovIndividualDemographics(ByVal vIndividualDemographics As vIndividualDemographics)
        MyBase.AddObject("vIndividualDemographics", vIndividualDemographics)
    End Sub

    Public Sub AddTovSalesPerson(ByVal vSalesPerson As vSalesPerson)
        MyBase.AddObject("vSalesPerson", vSalesPerson)
    End Sub

    Public Sub AddTovSalesPersonSalesByFiscalYears(ByVal vSalesPersonSalesByFiscalYears As vSalesPersonSalesByFiscalYears)
        ' Staging through this method leaves ctx.vSalesPersonSalesByFiscalYears untouched. Staging
        ' and querying take separate paths through the context.
        MyBase.AddObject("vSalesPersonSalesByFiscalYears", vSalesPersonSalesByFiscalYears)
    End Sub

    ''' <summary>
    ''' This is the final AddTo method. Any entity set added to the model later needs its own
    ''' property, field and AddTo method following the same naming, or it can only be reached
    ''' through CreateQuery and AddObject directly.
    ''' </summary>
    Public Sub AddTovStoreWithDemographics(ByVal vStoreWithDemographics As vStoreWithDemographics)
        ' After this call the object is tracked as Added. It stays Added until SaveChanges
        ' succeeds, Detach or DeleteObject removes it, or the context is disposed.
        MyBase.AddObject("vStoreWithDemographics", vStoreWithDemographics)
    End Sub

    #End Region

End Class

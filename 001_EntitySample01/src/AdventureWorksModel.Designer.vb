<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vProductModelCatalogDescription"), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True), _
 Global.System.Serializable()> _
Public Class vProductModelCatalogDescription
    Inherits Global.System.Data.Objects.DataClasses.EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new vProductModelCatalogDescription object.
    '''</summary>
    '''<param name="productModelID">Initial value of the ProductModelID property.</param>
    '''<param name="name">Initial value of the Name property.</param>
    '''<param name="rowguid">Initial value of the rowguid property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreatevProductModelCatalogDescription(ByVal productModelID As Integer, ByVal name As String, ByVal rowguid As Global.System.Guid, ByVal modifiedDate As Date) As vProductModelCatalogDescription
        Dim vProductModelCatalogDescription As New vProductModelCatalogDescription()
        vProductModelCatalogDescription.ProductModelID = productModelID
        vProductModelCatalogDescription.Name = name
        vProductModelCatalogDescription.rowguid = rowguid
        vProductModelCatalogDescription.ModifiedDate = modifiedDate
        Return vProductModelCatalogDescription
    End Function

#End Region

#Region "Primitive Properties"

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ProductModelID() As Integer
        Get
            Return Me._ProductModelID
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("ProductModelID")
            Me._ProductModelID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductModelID")
        End Set
    End Property
    Private _ProductModelID As Integer

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Name")
            Me._Name = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Summary() As String
        Get
            Return Me._Summary
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Summary")
            Me._Summary = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Summary")
        End Set
    End Property
    Private _Summary As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Manufacturer() As String
        Get
            Return Me._Manufacturer
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Manufacturer")
            Me._Manufacturer = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Manufacturer")
        End Set
    End Property
    Private _Manufacturer As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Copyright() As String
        Get
            Return Me._Copyright
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Copyright")
            Me._Copyright = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Copyright")
        End Set
    End Property
    Private _Copyright As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ProductURL() As String
        Get
            Return Me._ProductURL
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ProductURL")
            Me._ProductURL = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ProductURL")
        End Set
    End Property
    Private _ProductURL As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property WarrantyPeriod() As String
        Get
            Return Me._WarrantyPeriod
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("WarrantyPeriod")
            Me._WarrantyPeriod = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("WarrantyPeriod")
        End Set
    End Property
    Private _WarrantyPeriod As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property WarrantyDescription() As String
        Get
            Return Me._WarrantyDescription
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("WarrantyDescription")
            Me._WarrantyDescription = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("WarrantyDescription")
        End Set
    End Property
    Private _WarrantyDescription As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property NoOfYears() As String
        Get
            Return Me._NoOfYears
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("NoOfYears")
            Me._NoOfYears = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("NoOfYears")
        End Set
    End Property
    Private _NoOfYears As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MaintenanceDescription() As String
        Get
            Return Me._MaintenanceDescription
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("MaintenanceDescription")
            Me._MaintenanceDescription = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MaintenanceDescription")
        End Set
    End Property
    Private _MaintenanceDescription As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Wheel() As String
        Get
            Return Me._Wheel
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Wheel")
            Me._Wheel = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Wheel")
        End Set
    End Property
    Private _Wheel As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Saddle() As String
        Get
            Return Me._Saddle
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Saddle")
            Me._Saddle = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Saddle")
        End Set
    End Property
    Private _Saddle As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Pedal() As String
        Get
            Return Me._Pedal
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Pedal")
            Me._Pedal = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Pedal")
        End Set
    End Property
    Private _Pedal As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property BikeFrame() As String
        Get
            Return Me._BikeFrame
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("BikeFrame")
            Me._BikeFrame = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("BikeFrame")
        End Set
    End Property
    Private _BikeFrame As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Crankset() As String
        Get
            Return Me._Crankset
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Crankset")
            Me._Crankset = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Crankset")
        End Set
    End Property
    Private _Crankset As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PictureAngle() As String
        Get
            Return Me._PictureAngle
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("PictureAngle")
            Me._PictureAngle = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("PictureAngle")
        End Set
    End Property
    Private _PictureAngle As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PictureSize() As String
        Get
            Return Me._PictureSize
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("PictureSize")
            Me._PictureSize = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("PictureSize")
        End Set
    End Property
    Private _PictureSize As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ProductPhotoID() As String
        Get
            Return Me._ProductPhotoID
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ProductPhotoID")
            Me._ProductPhotoID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ProductPhotoID")
        End Set
    End Property
    Private _ProductPhotoID As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Material() As String
        Get
            Return Me._Material
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Material")
            Me._Material = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Material")
        End Set
    End Property
    Private _Material As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Color() As String
        Get
            Return Me._Color
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Color")
            Me._Color = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Color")
        End Set
    End Property
    Private _Color As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ProductLine() As String
        Get
            Return Me._ProductLine
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ProductLine")
            Me._ProductLine = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("ProductLine")
        End Set
    End Property
    Private _ProductLine As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Style() As String
        Get
            Return Me._Style
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Style")
            Me._Style = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Style")
        End Set
    End Property
    Private _Style As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property RiderExperience() As String
        Get
            Return Me._RiderExperience
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("RiderExperience")
            Me._RiderExperience = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("RiderExperience")
        End Set
    End Property
    Private _RiderExperience As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property rowguid() As Global.System.Guid
        Get
            Return Me._rowguid
        End Get
        Set(ByVal value As Global.System.Guid)
            Me.ReportPropertyChanging("rowguid")
            Me._rowguid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rowguid")
        End Set
    End Property
    Private _rowguid As Global.System.Guid

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date

#End Region

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vProductModelInstructions"), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True), _
 Global.System.Serializable()> _
Public Class vProductModelInstructions
    Inherits Global.System.Data.Objects.DataClasses.EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new vProductModelInstructions object.
    '''</summary>
    '''<param name="productModelID">Initial value of the ProductModelID property.</param>
    '''<param name="name">Initial value of the Name property.</param>
    '''<param name="rowguid">Initial value of the rowguid property.</param>
    '''<param name="modifiedDate">Initial value of the ModifiedDate property.</param>
    Public Shared Function CreatevProductModelInstructions(ByVal productModelID As Integer, ByVal name As String, ByVal rowguid As Global.System.Guid, ByVal modifiedDate As Date) As vProductModelInstructions
        Dim vProductModelInstructions As New vProductModelInstructions()
        vProductModelInstructions.ProductModelID = productModelID
        vProductModelInstructions.Name = name
        vProductModelInstructions.rowguid = rowguid
        vProductModelInstructions.ModifiedDate = modifiedDate
        Return vProductModelInstructions
    End Function

#End Region

#Region "Primitive Properties"

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ProductModelID() As Integer
        Get
            Return Me._ProductModelID
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("ProductModelID")
            Me._ProductModelID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ProductModelID")
        End Set
    End Property
    Private _ProductModelID As Integer

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Name")
            Me._Name = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Instructions() As String
        Get
            Return Me._Instructions
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Instructions")
            Me._Instructions = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Instructions")
        End Set
    End Property
    Private _Instructions As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property LocationID() As Global.System.Nullable(Of Integer)
        Get
            Return Me._LocationID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("LocationID")
            Me._LocationID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("LocationID")
        End Set
    End Property
    Private _LocationID As Global.System.Nullable(Of Integer)

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SetupHours() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._SetupHours
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            Me.ReportPropertyChanging("SetupHours")
            Me._SetupHours = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SetupHours")
        End Set
    End Property
    Private _SetupHours As Global.System.Nullable(Of Decimal)

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MachineHours() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._MachineHours
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            Me.ReportPropertyChanging("MachineHours")
            Me._MachineHours = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("MachineHours")
        End Set
    End Property
    Private _MachineHours As Global.System.Nullable(Of Decimal)

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property LaborHours() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._LaborHours
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            Me.ReportPropertyChanging("LaborHours")
            Me._LaborHours = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("LaborHours")
        End Set
    End Property
    Private _LaborHours As Global.System.Nullable(Of Decimal)

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property LotSize() As Global.System.Nullable(Of Integer)
        Get
            Return Me._LotSize
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("LotSize")
            Me._LotSize = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("LotSize")
        End Set
    End Property
    Private _LotSize As Global.System.Nullable(Of Integer)

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property [Step]() As String
        Get
            Return Me._Step
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Step")
            Me._Step = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Step")
        End Set
    End Property
    Private _Step As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property rowguid() As Global.System.Guid
        Get
            Return Me._rowguid
        End Get
        Set(ByVal value As Global.System.Guid)
            Me.ReportPropertyChanging("rowguid")
            Me._rowguid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("rowguid")
        End Set
    End Property
    Private _rowguid As Global.System.Guid

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ModifiedDate() As Date
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As Date)
            Me.ReportPropertyChanging("ModifiedDate")
            Me._ModifiedDate = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ModifiedDate")
        End Set
    End Property
    Private _ModifiedDate As Date

#End Region

End Class

'''<summary>
''' No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="vVendor"), _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True), _
 Global.System.Serializable()> _
Public Class vVendor
    Inherits Global.System.Data.Objects.DataClasses.EntityObject

#Region "Factory Method"

    '''<summary>
    ''' Create a new vVendor object.
    '''</summary>
    '''<param name="vendorID">Initial value of the VendorID property.</param>
    '''<param name="name">Initial value of the Name property.</param>
    '''<param name="contactType">Initial value of the ContactType property.</param>
    '''<param name="firstName">Initial value of the FirstName property.</param>
    '''<param name="lastName">Initial value of the LastName property.</param>
    '''<param name="emailPromotion">Initial value of the EmailPromotion property.</param>
    '''<param name="addressLine1">Initial value of the AddressLine1 property.</param>
    '''<param name="city">Initial value of the City property.</param>
    '''<param name="stateProvinceName">Initial value of the StateProvinceName property.</param>
    '''<param name="postalCode">Initial value of the PostalCode property.</param>
    '''<param name="countryRegionName">Initial value of the CountryRegionName property.</param>
    Public Shared Function CreatevVendor(ByVal vendorID As Integer, ByVal name As String, ByVal contactType As String, ByVal firstName As String, ByVal lastName As String, ByVal emailPromotion As Integer, ByVal addressLine1 As String, ByVal city As String, ByVal stateProvinceName As String, ByVal postalCode As String, ByVal countryRegionName As String) As vVendor
        Dim vVendor As New vVendor()
        vVendor.VendorID = vendorID
        vVendor.Name = name
        vVendor.ContactType = contactType
        vVendor.FirstName = firstName
        vVendor.LastName = lastName
        vVendor.EmailPromotion = emailPromotion
        vVendor.AddressLine1 = addressLine1
        vVendor.City = city
        vVendor.StateProvinceName = stateProvinceName
        vVendor.PostalCode = postalCode
        vVendor.CountryRegionName = countryRegionName
        Return vVendor
    End Function

#End Region

#Region "Primitive Properties"

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property VendorID() As Integer
        Get
            Return Me._VendorID
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("VendorID")
            Me._VendorID = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("VendorID")
        End Set
    End Property
    Private _VendorID As Integer

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Name")
            Me._Name = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ContactType() As String
        Get
            Return Me._ContactType
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ContactType")
            Me._ContactType = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("ContactType")
        End Set
    End Property
    Private _ContactType As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Title() As String
        Get
            Return Me._Title
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Title")
            Me._Title = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Title")
        End Set
    End Property
    Private _Title As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("FirstName")
            Me._FirstName = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("FirstName")
        End Set
    End Property
    Private _FirstName As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property MiddleName() As String
        Get
            Return Me._MiddleName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("MiddleName")
            Me._MiddleName = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("MiddleName")
        End Set
    End Property
    Private _MiddleName As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("LastName")
            Me._LastName = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("LastName")
        End Set
    End Property
    Private _LastName As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Suffix() As String
        Get
            Return Me._Suffix
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Suffix")
            Me._Suffix = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Suffix")
        End Set
    End Property
    Private _Suffix As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Phone() As String
        Get
            Return Me._Phone
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Phone")
            Me._Phone = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("Phone")
        End Set
    End Property
    Private _Phone As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EmailAddress() As String
        Get
            Return Me._EmailAddress
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("EmailAddress")
            Me._EmailAddress = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("EmailAddress")
        End Set
    End Property
    Private _EmailAddress As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EmailPromotion() As Integer
        Get
            Return Me._EmailPromotion
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("EmailPromotion")
            Me._EmailPromotion = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("EmailPromotion")
        End Set
    End Property
    Private _EmailPromotion As Integer

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AddressLine1() As String
        Get
            Return Me._AddressLine1
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("AddressLine1")
            Me._AddressLine1 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("AddressLine1")
        End Set
    End Property
    Private _AddressLine1 As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AddressLine2() As String
        Get
            Return Me._AddressLine2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("AddressLine2")
            Me._AddressLine2 = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("AddressLine2")
        End Set
    End Property
    Private _AddressLine2 As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("City")
            Me._City = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("City")
        End Set
    End Property
    Private _City As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property StateProvinceName() As String
        Get
            Return Me._StateProvinceName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("StateProvinceName")
            Me._StateProvinceName = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("StateProvinceName")
        End Set
    End Property
    Private _StateProvinceName As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property PostalCode() As String
        Get
            Return Me._PostalCode
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("PostalCode")
            Me._PostalCode = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("PostalCode")
        End Set
    End Property
    Private _PostalCode As String

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), _
     Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CountryRegionName() As String
        Get
            Return Me._CountryRegionName
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CountryRegionName")
            Me._CountryRegionName = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("CountryRegionName")
        End Set
    End Property
    Private _CountryRegionName As String

#End Region

End Class

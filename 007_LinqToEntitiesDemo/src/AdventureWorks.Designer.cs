using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Metadata.Edm;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using System.Runtime.Serialization;

[assembly: EdmSchema()]
[assembly: EdmRelationship("AdventureWorksModel", "FK_ProductVendor_Product_ProductID", "Product", RelationshipMultiplicity.One, typeof(LinqToEntitiesDemo.Product), "ProductVendor", RelationshipMultiplicity.Many, typeof(LinqToEntitiesDemo.ProductVendor))]
[assembly: EdmRelationship("AdventureWorksModel", "FK_ProductVendor_Vendor_VendorID", "Vendor", RelationshipMultiplicity.One, typeof(LinqToEntitiesDemo.Vendor), "ProductVendor", RelationshipMultiplicity.Many, typeof(LinqToEntitiesDemo.ProductVendor))]
[assembly: EdmRelationship("AdventureWorksModel", "FK_VendorAddress_Address_AddressID", "Address", RelationshipMultiplicity.One, typeof(LinqToEntitiesDemo.Address), "VendorAddress", RelationshipMultiplicity.Many, typeof(LinqToEntitiesDemo.VendorAddress))]
[assembly: EdmRelationship("AdventureWorksModel", "FK_VendorAddress_Vendor_VendorID", "Vendor", RelationshipMultiplicity.One, typeof(LinqToEntitiesDemo.Vendor), "VendorAddress", RelationshipMultiplicity.Many, typeof(LinqToEntitiesDemo.VendorAddress))]

namespace LinqToEntitiesDemo
{
    /// <summary>
    /// The model's container: its metadata are AdventureWorks.csdl, .ssdl and .msl, embedded in
    /// the assembly, and the connection string of that name comes from App.config.
    /// </summary>
    public partial class AdventureWorksEntities : ObjectContext
    {
        public AdventureWorksEntities()
            : base("name=AdventureWorksEntities", "AdventureWorksEntities")
        {
        }

        public ObjectSet<VendorAddress> VendorAddress
        {
            get
            {
                if ((_VendorAddress == null))
                {
                    _VendorAddress = base.CreateObjectSet<VendorAddress>("VendorAddress");
                }
                return _VendorAddress;
            }
        }
        private ObjectSet<VendorAddress> _VendorAddress;
    }

    [EdmEntityType(NamespaceName="AdventureWorksModel", Name="Address")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class Address : EntityObject
    {
        private int _AddressID;
        private string _AddressLine1;
        private string _City;
        private string _PostalCode;

        #region Primitive Properties

        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember()]
        public int AddressID
        {
            get
            {
                return _AddressID;
            }
            set
            {
                ReportPropertyChanging("AddressID");
                _AddressID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("AddressID");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public string AddressLine1
        {
            get
            {
                return _AddressLine1;
            }
            set
            {
                ReportPropertyChanging("AddressLine1");
                _AddressLine1 = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("AddressLine1");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public string City
        {
            get
            {
                return _City;
            }
            set
            {
                ReportPropertyChanging("City");
                _City = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("City");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public string PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                ReportPropertyChanging("PostalCode");
                _PostalCode = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("PostalCode");
            }
        }

        #endregion
    }

    [EdmEntityType(NamespaceName="AdventureWorksModel", Name="Product")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class Product : EntityObject
    {
        private int _ProductID;

        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember()]
        public int ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                ReportPropertyChanging("ProductID");
                _ProductID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ProductID");
            }
        }
    }

    [EdmEntityType(NamespaceName="AdventureWorksModel", Name="ProductVendor")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class ProductVendor : EntityObject
    {
        private int _ProductID;
        private int _VendorID;
        private int _AverageLeadTime;
        private decimal _StandardPrice;
        private decimal? _LastReceiptCost;
        private DateTime? _LastReceiptDate;
        private int _MinOrderQty;
        private int _MaxOrderQty;
        private int? _OnOrderQty;
        private string _UnitMeasureCode;
        private DateTime _ModifiedDate;

        /// <summary>
        /// Create a new ProductVendor object.
        /// </summary>
        public static ProductVendor CreateProductVendor(int productID, int vendorID, int averageLeadTime, decimal standardPrice, int minOrderQty, int maxOrderQty, string unitMeasureCode, DateTime modifiedDate)
        {
            ProductVendor productVendor = new ProductVendor();
            productVendor.ProductID = productID;
            productVendor.VendorID = vendorID;
            productVendor.AverageLeadTime = averageLeadTime;
            productVendor.StandardPrice = standardPrice;
            productVendor.MinOrderQty = minOrderQty;
            productVendor.MaxOrderQty = maxOrderQty;
            productVendor.UnitMeasureCode = unitMeasureCode;
            productVendor.ModifiedDate = modifiedDate;
            return productVendor;
        }

        #region Primitive Properties

        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember()]
        public int ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                ReportPropertyChanging("ProductID");
                _ProductID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ProductID");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember()]
        public int VendorID
        {
            get
            {
                return _VendorID;
            }
            set
            {
                ReportPropertyChanging("VendorID");
                _VendorID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("VendorID");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public int AverageLeadTime
        {
            get
            {
                return _AverageLeadTime;
            }
            set
            {
                ReportPropertyChanging("AverageLeadTime");
                _AverageLeadTime = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("AverageLeadTime");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public decimal StandardPrice
        {
            get
            {
                return _StandardPrice;
            }
            set
            {
                ReportPropertyChanging("StandardPrice");
                _StandardPrice = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("StandardPrice");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public decimal? LastReceiptCost
        {
            get
            {
                return _LastReceiptCost;
            }
            set
            {
                ReportPropertyChanging("LastReceiptCost");
                _LastReceiptCost = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("LastReceiptCost");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public DateTime? LastReceiptDate
        {
            get
            {
                return _LastReceiptDate;
            }
            set
            {
                ReportPropertyChanging("LastReceiptDate");
                _LastReceiptDate = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("LastReceiptDate");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public int MinOrderQty
        {
            get
            {
                return _MinOrderQty;
            }
            set
            {
                ReportPropertyChanging("MinOrderQty");
                _MinOrderQty = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("MinOrderQty");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public int MaxOrderQty
        {
            get
            {
                return _MaxOrderQty;
            }
            set
            {
                ReportPropertyChanging("MaxOrderQty");
                _MaxOrderQty = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("MaxOrderQty");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public int? OnOrderQty
        {
            get
            {
                return _OnOrderQty;
            }
            set
            {
                ReportPropertyChanging("OnOrderQty");
                _OnOrderQty = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("OnOrderQty");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public string UnitMeasureCode
        {
            get
            {
                return _UnitMeasureCode;
            }
            set
            {
                ReportPropertyChanging("UnitMeasureCode");
                _UnitMeasureCode = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("UnitMeasureCode");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public DateTime ModifiedDate
        {
            get
            {
                return _ModifiedDate;
            }
            set
            {
                ReportPropertyChanging("ModifiedDate");
                _ModifiedDate = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ModifiedDate");
            }
        }

        #endregion

        #region Navigation Properties

        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("AdventureWorksModel", "FK_ProductVendor_Product_ProductID", "Product")]
        public Product Product
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Product>("AdventureWorksModel.FK_ProductVendor_Product_ProductID", "Product").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Product>("AdventureWorksModel.FK_ProductVendor_Product_ProductID", "Product").Value = value;
            }
        }

        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<Product> ProductReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Product>("AdventureWorksModel.FK_ProductVendor_Product_ProductID", "Product");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Product>("AdventureWorksModel.FK_ProductVendor_Product_ProductID", "Product", value);
                }
            }
        }

        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("AdventureWorksModel", "FK_ProductVendor_Vendor_VendorID", "Vendor")]
        public Vendor Vendor
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Vendor>("AdventureWorksModel.FK_ProductVendor_Vendor_VendorID", "Vendor").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Vendor>("AdventureWorksModel.FK_ProductVendor_Vendor_VendorID", "Vendor").Value = value;
            }
        }

        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<Vendor> VendorReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Vendor>("AdventureWorksModel.FK_ProductVendor_Vendor_VendorID", "Vendor");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Vendor>("AdventureWorksModel.FK_ProductVendor_Vendor_VendorID", "Vendor", value);
                }
            }
        }

        #endregion
    }

    [EdmEntityType(NamespaceName="AdventureWorksModel", Name="Vendor")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class Vendor : EntityObject
    {
        private int _VendorID;
        private string _AccountNumber;
        private string _Name;
        private byte _CreditRating;
        private bool _PreferredVendorStatus;
        private bool _ActiveFlag;
        private string _PurchasingWebServiceURL;
        private DateTime _ModifiedDate;

        /// <summary>
        /// Create a new Vendor object.
        /// </summary>
        public static Vendor CreateVendor(int vendorID, string accountNumber, string name, byte creditRating, bool preferredVendorStatus, bool activeFlag, DateTime modifiedDate)
        {
            Vendor vendor = new Vendor();
            vendor.VendorID = vendorID;
            vendor.AccountNumber = accountNumber;
            vendor.Name = name;
            vendor.CreditRating = creditRating;
            vendor.PreferredVendorStatus = preferredVendorStatus;
            vendor.ActiveFlag = activeFlag;
            vendor.ModifiedDate = modifiedDate;
            return vendor;
        }

        #region Primitive Properties

        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember()]
        public int VendorID
        {
            get
            {
                return _VendorID;
            }
            set
            {
                ReportPropertyChanging("VendorID");
                _VendorID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("VendorID");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public string AccountNumber
        {
            get
            {
                return _AccountNumber;
            }
            set
            {
                ReportPropertyChanging("AccountNumber");
                _AccountNumber = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("AccountNumber");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public string Name
        {
            get
            {
                return _Name;
            }
            set
            {
                ReportPropertyChanging("Name");
                _Name = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("Name");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public byte CreditRating
        {
            get
            {
                return _CreditRating;
            }
            set
            {
                ReportPropertyChanging("CreditRating");
                _CreditRating = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("CreditRating");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public bool PreferredVendorStatus
        {
            get
            {
                return _PreferredVendorStatus;
            }
            set
            {
                ReportPropertyChanging("PreferredVendorStatus");
                _PreferredVendorStatus = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("PreferredVendorStatus");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public bool ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                ReportPropertyChanging("ActiveFlag");
                _ActiveFlag = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ActiveFlag");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public string PurchasingWebServiceURL
        {
            get
            {
                return _PurchasingWebServiceURL;
            }
            set
            {
                ReportPropertyChanging("PurchasingWebServiceURL");
                _PurchasingWebServiceURL = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("PurchasingWebServiceURL");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public DateTime ModifiedDate
        {
            get
            {
                return _ModifiedDate;
            }
            set
            {
                ReportPropertyChanging("ModifiedDate");
                _ModifiedDate = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ModifiedDate");
            }
        }

        #endregion

        #region Navigation Properties

        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("AdventureWorksModel", "FK_ProductVendor_Vendor_VendorID", "ProductVendor")]
        public EntityCollection<ProductVendor> ProductVendor
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductVendor>("AdventureWorksModel.FK_ProductVendor_Vendor_VendorID", "ProductVendor");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductVendor>("AdventureWorksModel.FK_ProductVendor_Vendor_VendorID", "ProductVendor", value);
                }
            }
        }

        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("AdventureWorksModel", "FK_VendorAddress_Vendor_VendorID", "VendorAddress")]
        public EntityCollection<VendorAddress> VendorAddress
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<VendorAddress>("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "VendorAddress");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<VendorAddress>("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "VendorAddress", value);
                }
            }
        }

        #endregion
    }

    [EdmEntityType(NamespaceName="AdventureWorksModel", Name="VendorAddress")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class VendorAddress : EntityObject
    {
        private int _VendorID;
        private int _AddressID;
        private int _AddressTypeID;
        private DateTime _ModifiedDate;

        /// <summary>
        /// Create a new VendorAddress object.
        /// </summary>
        public static VendorAddress CreateVendorAddress(int vendorID, int addressID, int addressTypeID, DateTime modifiedDate)
        {
            VendorAddress vendorAddress = new VendorAddress();
            vendorAddress.VendorID = vendorID;
            vendorAddress.AddressID = addressID;
            vendorAddress.AddressTypeID = addressTypeID;
            vendorAddress.ModifiedDate = modifiedDate;
            return vendorAddress;
        }

        #region Primitive Properties

        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember()]
        public int VendorID
        {
            get
            {
                return _VendorID;
            }
            set
            {
                ReportPropertyChanging("VendorID");
                _VendorID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("VendorID");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember()]
        public int AddressID
        {
            get
            {
                return _AddressID;
            }
            set
            {
                ReportPropertyChanging("AddressID");
                _AddressID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("AddressID");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public int AddressTypeID
        {
            get
            {
                return _AddressTypeID;
            }
            set
            {
                ReportPropertyChanging("AddressTypeID");
                _AddressTypeID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("AddressTypeID");
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember()]
        public DateTime ModifiedDate
        {
            get
            {
                return _ModifiedDate;
            }
            set
            {
                ReportPropertyChanging("ModifiedDate");
                _ModifiedDate = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ModifiedDate");
            }
        }

        #endregion

        #region Navigation Properties

        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("AdventureWorksModel", "FK_VendorAddress_Address_AddressID", "Address")]
        public Address Address
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Address>("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Address>("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address").Value = value;
            }
        }

        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<Address> AddressReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Address>("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Address>("AdventureWorksModel.FK_VendorAddress_Address_AddressID", "Address", value);
                }
            }
        }

        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("AdventureWorksModel", "FK_VendorAddress_Vendor_VendorID", "Vendor")]
        public Vendor Vendor
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Vendor>("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Vendor>("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor").Value = value;
            }
        }

        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<Vendor> VendorReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Vendor>("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Vendor>("AdventureWorksModel.FK_VendorAddress_Vendor_VendorID", "Vendor", value);
                }
            }
        }

        #endregion
    }
}

' Entity types of the dbo schema that the part names only: each holds its key, nothing more.

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization

''' <summary>
''' Entity Framework binds this class to the model's AWBuildVersion type through the namespace and
''' name in this attribute, not through the class name, so changing either string breaks the
''' mapping. IsReference makes DataContractSerializer keep each shared instance as a single object.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="AWBuildVersion"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class AWBuildVersion
    Inherits EntityObject

    ''' <summary>
    ''' Because the key is a Byte, SystemInformationID is limited to 0 through 255.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property SystemInformationID() As Byte
        Get
            Return Me._SystemInformationID
        End Get
        Set
            ' Changing must be reported before the write so the tracker can capture the old value;
            ' Changed is reported after the field holds the new one.
            Me.ReportPropertyChanging("SystemInformationID")
            Me._SystemInformationID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("SystemInformationID")
        End Set
    End Property
    ''' <summary>
    ''' Writes to this field that skip the setter are not reported to the change tracker.
    ''' </summary>
    Private _SystemInformationID As Byte
End Class

''' <summary>
''' DatabaseLog and ErrorLog repeat this shape but use an Integer key instead of a Byte.
''' </summary>
<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="DatabaseLog"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class DatabaseLog
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property DatabaseLogID() As Integer
        Get
            Return Me._DatabaseLogID
        End Get
        Set
            Me.ReportPropertyChanging("DatabaseLogID")
            Me._DatabaseLogID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("DatabaseLogID")
        End Set
    End Property
    Private _DatabaseLogID As Integer
End Class

<EdmEntityTypeAttribute(NamespaceName:="AdventureWorksModel", Name:="ErrorLog"),  _
 Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class ErrorLog
    Inherits EntityObject

    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property ErrorLogID() As Integer
        Get
            Return Me._ErrorLogID
        End Get
        Set
            ' Entity Framework rejects this change on a tracked entity that is not in the Added
            ' state, because ErrorLogID is the key.
            Me.ReportPropertyChanging("ErrorLogID")
            Me._ErrorLogID = StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("ErrorLogID")
        End Set
    End Property
    Private _ErrorLogID As Integer
End Class

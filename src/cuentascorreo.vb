' Maps one row of the velsanorModel entity type "cuentascorreo" to an Entity Framework
' EntityObject holding mail-account settings: code, SMTP server, sender, account, password, port
' and an SSL flag. Scalar setters report each change before and after writing the field, and only
' the key setter skips the reports when the value is unchanged. The correos collection is the many
' side of the association correos_correos_cuentas, whose single-valued end is
' correos.cuentascorreo. The RelationshipManager therefore keeps a link made from either side
' visible from the other.
Option Strict On
Option Explicit On

''' <summary>
''' IsReference:=true lets an account and its correos, which point back at it, be serialized without
''' looping.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="cuentascorreo"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class cuentascorreo
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new cuentascorreo object.
    '''</summary>
    '''<param name="idCuenta">Initial value of the idCuenta property.</param>
    Public Shared Function Createcuentascorreo(ByVal idCuenta As Integer) As cuentascorreo
        ' The new account belongs to no context and only its key is set; Puerto, SSL and every
        ' string start as Nothing.
        Dim cuentascorreo As cuentascorreo = New cuentascorreo()
        cuentascorreo.idCuenta = idCuenta
        Return cuentascorreo
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCuenta() As Integer
        Get
            Return Me._idCuenta
        End Get
        Set
            ' Assigning the key it already holds returns early without reporting, so assignments
            ' that change nothing never reach the change-reporting path that guards key members of
            ' tracked entities.
            If (Me._idCuenta <> value) Then
                Me.ReportPropertyChanging("idCuenta")
                Me._idCuenta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCuenta")
                Me.ReportPropertyChanged("idCuenta")
            End If
        End Set
    End Property
    Private _idCuenta As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set
            Me.ReportPropertyChanging("Codigo")
            Me._Codigo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ServidorSMTP() As String
        Get
            Return Me._ServidorSMTP
        End Get
        Set
            Me.ReportPropertyChanging("ServidorSMTP")
            ' ServidorSMTP and Puerto are stored as given, with no host format or port range
            ' check, so Puerto may be Nothing, zero or negative.
            Me._ServidorSMTP = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "ServidorSMTP")
            Me.ReportPropertyChanged("ServidorSMTP")
        End Set
    End Property
    Private _ServidorSMTP As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Remitente() As String
        Get
            Return Me._Remitente
        End Get
        Set
            Me.ReportPropertyChanging("Remitente")
            Me._Remitente = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Remitente")
            Me.ReportPropertyChanged("Remitente")
        End Set
    End Property
    Private _Remitente As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CuentaCorreo() As String
        Get
            Return Me._CuentaCorreo
        End Get
        Set
            Me.ReportPropertyChanging("CuentaCorreo")
            Me._CuentaCorreo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CuentaCorreo")
            Me.ReportPropertyChanged("CuentaCorreo")
        End Set
    End Property
    Private _CuentaCorreo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Password() As String
        Get
            Return Me._Password
        End Get
        Set
            Me.ReportPropertyChanging("Password")
            ' The password is an ordinary String field. Like the other DataMember properties, it
            ' takes part in DataContract serialization.
            Me._Password = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Password")
            Me.ReportPropertyChanged("Password")
        End Set
    End Property
    Private _Password As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Puerto() As  System.Nullable(Of Integer)
        Get
            Return Me._Puerto
        End Get
        Set
            Me.ReportPropertyChanging("Puerto")
            Me._Puerto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Puerto")
            Me.ReportPropertyChanged("Puerto")
        End Set
    End Property
    Private _Puerto As  System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property SSL() As  System.Nullable(Of Boolean)
        Get
            Return Me._SSL
        End Get
        Set
            Me.ReportPropertyChanging("SSL")
            ' SSL has three states (True, False or Nothing), and no default is applied here when
            ' it is Nothing.
            Me._SSL = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "SSL")
            Me.ReportPropertyChanged("SSL")
        End Set
    End Property
    Private _SSL As  System.Nullable(Of Boolean)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("velsanorModel", "correos_correos_cuentas", "correos")>  _
    Public Property correos() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityCollection(Of correos)
        Get
            ' Returns the live EntityCollection held by the RelationshipManager. Adding or
            ' removing correos through it changes the relationship, and each correos in it sees
            ' this account through its cuentascorreo property.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of correos)("velsanorModel.correos_correos_cuentas", "correos")
        End Get
        Set
            ' Nothing is ignored. A non-Nothing collection goes to InitializeRelatedCollection,
            ' which links a collection produced by deserialization into this entity's
            ' relationships.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of correos)("velsanorModel.correos_correos_cuentas", "correos", value)
            End If
        End Set
    End Property
    
End Class

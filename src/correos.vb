' Maps one row of the velsanorModel entity type "correos" to an Entity Framework EntityObject. It
' holds scalar columns for the addresses, subject and body, several nullable timestamps, and two
' single-valued navigations. Every scalar setter writes its field between ReportPropertyChanging
' and ReportPropertyChanged, so an attached context records the edit and listeners receive change
' events. The navigation properties keep no fields of their own; they read and write through the
' RelationshipManager, keyed by the association names correos_correos_cuentas and
' correos_correos_ficheros. Createcorreos builds an instance with only the key set.
Option Strict On
Option Explicit On

''' <summary>
''' EdmEntityType ties this class to the conceptual type by namespace and name, so both strings must
''' keep matching the model. IsReference:=true makes the DataContract serializer write a shared
''' object once and refer to it afterwards, which this graph needs because cuentascorreo points back
''' here through its correos collection.
''' </summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="velsanorModel", Name:="correos"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class correos
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''Create a new correos object.
    '''</summary>
    '''<param name="idcorreo">Initial value of the idcorreo property.</param>
    Public Shared Function Createcorreos(ByVal idcorreo As Integer) As correos
        ' The new object belongs to no context, so the key assignment below only raises events.
        ' Every other property keeps its default: Nothing for the strings and nullable values.
        Dim correos As correos = New correos()
        ' The field starts at 0, so Createcorreos(0) skips the setter's change reports entirely,
        ' while Createcorreos(5) reports a change from 0 to 5.
        correos.idcorreo = idcorreo
        Return correos
    End Function
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idcorreo() As Integer
        Get
            Return Me._idcorreo
        End Get
        Set
            ' Only the key setter compares first. Assigning the value it already holds does
            ' nothing, so re-setting the same key on a tracked entity never reaches
            ' ReportPropertyChanging, where Entity Framework rejects key changes on an attached
            ' entity.
            If (Me._idcorreo <> value) Then
                Me.ReportPropertyChanging("idcorreo")
                ' For a non-nullable Integer, SetValidValue returns the value unchanged; the call
                ' keeps the same shape as the other setters.
                Me._idcorreo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idcorreo")
                Me.ReportPropertyChanged("idcorreo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Written only through idcorreo, so every real change to the key goes through the comparison
    ''' and the change reports.
    ''' </summary>
    Private _idcorreo As Integer
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idcuenta() As  System.Nullable(Of Integer)
        Get
            Return Me._idcuenta
        End Get
        Set
            ' Unlike idcorreo, this setter has no equality check. Assigning the value it already
            ' holds still raises both notifications.
            Me.ReportPropertyChanging("idcuenta")
            ' Nothing is stored as is because the field is Nullable(Of Integer). This value sits
            ' beside the cuentascorreo navigation, and no code in this class keeps the two in
            ' step.
            Me._idcuenta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idcuenta")
            Me.ReportPropertyChanged("idcuenta")
        End Set
    End Property
    Private _idcuenta As  System.Nullable(Of Integer)
    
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
            ' The middle argument true declares the column nullable, so Nothing is stored as
            ' given. With false, SetValidValue would throw on Nothing instead of storing it.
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
    Public Property Destinatario() As String
        Get
            Return Me._Destinatario
        End Get
        Set
            Me.ReportPropertyChanging("Destinatario")
            ' Same nullable string handling as Remitente: empty strings and Nothing are stored as
            ' given, with no trimming or address validation here.
            Me._Destinatario = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Destinatario")
            Me.ReportPropertyChanged("Destinatario")
        End Set
    End Property
    Private _Destinatario As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property DireccionRespuesta() As String
        Get
            Return Me._DireccionRespuesta
        End Get
        Set
            Me.ReportPropertyChanging("DireccionRespuesta")
            Me._DireccionRespuesta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "DireccionRespuesta")
            Me.ReportPropertyChanged("DireccionRespuesta")
        End Set
    End Property
    Private _DireccionRespuesta As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Asunto() As String
        Get
            Return Me._Asunto
        End Get
        Set
            Me.ReportPropertyChanging("Asunto")
            Me._Asunto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Asunto")
            Me.ReportPropertyChanged("Asunto")
        End Set
    End Property
    Private _Asunto As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Cuerpo() As String
        Get
            Return Me._Cuerpo
        End Get
        Set
            Me.ReportPropertyChanging("Cuerpo")
            ' No length check is made, so the field accepts a string of any length.
            Me._Cuerpo = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Cuerpo")
            Me.ReportPropertyChanged("Cuerpo")
        End Set
    End Property
    Private _Cuerpo As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFicheroAdjunto() As  System.Nullable(Of Integer)
        Get
            Return Me._idFicheroAdjunto
        End Get
        Set
            Me.ReportPropertyChanging("idFicheroAdjunto")
            ' This is a plain nullable Integer. The ficherosrecaudadoras navigation is resolved
            ' separately through the RelationshipManager, so a value here says nothing about
            ' whether that related entity is present.
            Me._idFicheroAdjunto = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFicheroAdjunto")
            Me.ReportPropertyChanged("idFicheroAdjunto")
        End Set
    End Property
    Private _idFicheroAdjunto As  System.Nullable(Of Integer)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaCreacion() As  System.Nullable(Of Date)
        Get
            Return Me._FechaCreacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaCreacion")
            ' Each date field accepts any Date or Nothing. This class never checks any order
            ' between FechaCreacion, FechaEnvio, FechaUltimoIntento, FechaAnulacion and
            ' FechaAvisoError.
            Me._FechaCreacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaCreacion")
            Me.ReportPropertyChanged("FechaCreacion")
        End Set
    End Property
    Private _FechaCreacion As  System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaEnvio() As  System.Nullable(Of Date)
        Get
            Return Me._FechaEnvio
        End Get
        Set
            Me.ReportPropertyChanging("FechaEnvio")
            Me._FechaEnvio = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaEnvio")
            Me.ReportPropertyChanged("FechaEnvio")
        End Set
    End Property
    Private _FechaEnvio As  System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaUltimoIntento() As  System.Nullable(Of Date)
        Get
            Return Me._FechaUltimoIntento
        End Get
        Set
            Me.ReportPropertyChanging("FechaUltimoIntento")
            Me._FechaUltimoIntento = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaUltimoIntento")
            Me.ReportPropertyChanged("FechaUltimoIntento")
        End Set
    End Property
    Private _FechaUltimoIntento As  System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaAnulacion() As  System.Nullable(Of Date)
        Get
            Return Me._FechaAnulacion
        End Get
        Set
            Me.ReportPropertyChanging("FechaAnulacion")
            Me._FechaAnulacion = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAnulacion")
            Me.ReportPropertyChanged("FechaAnulacion")
        End Set
    End Property
    Private _FechaAnulacion As  System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FechaAvisoError() As  System.Nullable(Of Date)
        Get
            Return Me._FechaAvisoError
        End Get
        Set
            Me.ReportPropertyChanging("FechaAvisoError")
            Me._FechaAvisoError = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "FechaAvisoError")
            Me.ReportPropertyChanged("FechaAvisoError")
        End Set
    End Property
    Private _FechaAvisoError As  System.Nullable(Of Date)
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Copia() As String
        Get
            Return Me._Copia
        End Get
        Set
            Me.ReportPropertyChanging("Copia")
            ' Copia and CopiaOculta each hold a single String as given, with the same nullable
            ' handling as the other address fields.
            Me._Copia = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Copia")
            Me.ReportPropertyChanged("Copia")
        End Set
    End Property
    Private _Copia As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CopiaOculta() As String
        Get
            Return Me._CopiaOculta
        End Get
        Set
            Me.ReportPropertyChanging("CopiaOculta")
            Me._CopiaOculta = Global.System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CopiaOculta")
            Me.ReportPropertyChanged("CopiaOculta")
        End Set
    End Property
    Private _CopiaOculta As String
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("velsanorModel", "correos_correos_cuentas", "cuentascorreo")>  _
    Public Property cuentascorreo() As cuentascorreo
        Get
            ' Each read asks the RelationshipManager for the EntityReference and returns its
            ' Value, which is Nothing when no related account is present for this entity.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("velsanorModel.correos_correos_cuentas", "cuentascorreo").Value
        End Get
        Set
            ' Assigning Nothing removes the relationship. Assigning an entity from a different
            ' context fails in the relationship manager. The string
            ' "velsanorModel.correos_correos_cuentas" must match the one used in
            ' cuentascorreo, or the two ends stop pairing.
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("velsanorModel.correos_correos_cuentas", "cuentascorreo").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property cuentascorreoReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of cuentascorreo)
        Get
            ' Returns the EntityReference itself, so callers can use Load, IsLoaded or EntityKey
            ' on it. Browsable(false) keeps it out of designer property grids.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of cuentascorreo)("velsanorModel.correos_correos_cuentas", "cuentascorreo")
        End Get
        Set
            ' Nothing is ignored, so a serializer writing Nothing leaves the current reference in
            ' place. A non-Nothing value goes to InitializeRelatedReference, which links a
            ' deserialized reference into this entity's relationships.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of cuentascorreo)("velsanorModel.correos_correos_cuentas", "cuentascorreo", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute(),  _
     Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("velsanorModel", "correos_correos_ficheros", "ficherosrecaudadoras")>  _
    Public Property ficherosrecaudadoras() As ficherosrecaudadoras
        Get
            ' Same pattern as cuentascorreo, over the association correos_correos_ficheros and the
            ' end named ficherosrecaudadoras. Both strings must match the model, or the lookup in
            ' the RelationshipManager fails.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.correos_correos_ficheros", "ficherosrecaudadoras").Value
        End Get
        Set
            CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.correos_correos_ficheros", "ficherosrecaudadoras").Value = value
        End Set
    End Property
    
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.ComponentModel.BrowsableAttribute(false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ficherosrecaudadorasReference() As Global.System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of ficherosrecaudadoras)
        Get
            ' DataMember on this reference lets DataContract serialization carry the relationship,
            ' not just the scalar idFicheroAdjunto.
            Return CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ficherosrecaudadoras)("velsanorModel.correos_correos_ficheros", "ficherosrecaudadoras")
        End Get
        Set
            ' Same Nothing guard as cuentascorreoReference: only a non-Nothing reference is linked
            ' in.
            If (Not (value) Is Nothing) Then
                CType(Me,Global.System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ficherosrecaudadoras)("velsanorModel.correos_correos_ficheros", "ficherosrecaudadoras", value)
            End If
        End Set
    End Property
    
End Class

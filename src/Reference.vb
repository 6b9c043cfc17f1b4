' Defines the data types for XML messages in one shared data namespace: people, keys, cylinders,
' access profiles, audit trails, key validity, pending key updates, tags and remote devices, plus
' the enums their fields take. Each class is a bag of properties over private fields that
' XmlSerializer reads and writes, and nothing here validates, converts or links values. Larger
' records nest smaller ones: keyDetails holds pendingUpdates, tags and validity, and auditTrail
' holds a mixed array of normal and foreign entries. Most classes carry an Any array so that
' elements the types do not declare survive a read-modify-write cycle. Optional value-type fields
' pair with a Specified flag that decides whether their element is written at all. Option Strict
' Off allows late binding and implicit narrowing anywhere in the file, although the shown
' accessors only assign values of matching types.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class person
    
    ''' <summary>
    ''' Short form of a person record. The class attributes place it in the data namespace and make
    ''' the debugger step over its accessors. String fields stay Nothing until set, and
    ''' XmlSerializer omits elements for Nothing strings. For example, a person built in code with
    ''' only identity set serializes as an identity element plus a deleted element reading false,
    ''' because deleted is a Boolean that is always written.
    ''' </summary>
    Private identityField As String
    
    Private firstNameField As String
    
    Private surnameField As String
    
    ''' <summary>
    ''' This field has no Specified partner, so XmlSerializer always writes it. When the element is
    ''' missing on read, the field keeps its default of False, so a reader cannot tell "not deleted"
    ''' from "not sent".
    ''' </summary>
    Private deletedField As Boolean
    
    ''' <summary>
    ''' On read, XmlSerializer puts every child element that matches no declared property into this
    ''' array. On write, it emits them again after the known elements, so content from a wider
    ''' contract survives a round trip. The array stays Nothing when no such element was seen.
    ''' </summary>
    Private anyField() As System.Xml.XmlElement
    
    ''' <summary>
    ''' Unqualified form writes the child element without a namespace even though the type itself
    ''' sits in the data namespace. Switching to Qualified would change the element names, and
    ''' messages built the other way would no longer match these properties.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            ' Returns the stored reference as is, with no defaulting, so Nothing passes straight
            ' through to the caller.
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property firstName() As String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property surname() As String
        Get
            Return Me.surnameField
        End Get
        Set
            Me.surnameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property deleted() As Boolean
        Get
            Return Me.deletedField
        End Get
        Set
            Me.deletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter hands out the array object itself, so changing its items changes what the next
    ''' serialization writes.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Partial Public Class accessProfile
    
    ''' <summary>
    ''' Same pattern as person, but with name and description instead of person fields. Every
    ''' declared member here is a reference type, so leaving a value Nothing omits its element
    ''' completely.
    ''' </summary>
    Private identityField As String
    
    Private nameField As String
    
    Private descriptionField As String
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This array catches undeclared child elements of an access profile on read and writes them
    ''' back unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(normalAuditTrailEntry)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(foreignAuditTrailEntry)),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public MustInherit Class auditTrailEntry
    
    ''' <summary>
    ''' The base is MustInherit, so only the two subtypes named in its XmlInclude attributes are
    ''' ever instantiated and serialized. XmlSerializer writes a base class's elements before those
    ''' of the derived class, so entryIdentity and creationDate come first inside every entry.
    ''' </summary>
    Private entryIdentityField As String
    
    ''' <summary>
    ''' The creation date is kept as raw text and never parsed here. Sorting or comparing entries by
    ''' date means parsing this string somewhere else, and malformed text is accepted without
    ''' complaint.
    ''' </summary>
    Private creationDateField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property entryIdentity() As String
        Get
            Return Me.entryIdentityField
        End Get
        Set
            Me.entryIdentityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property creationDate() As String
        Get
            Return Me.creationDateField
        End Get
        Set
            Me.creationDateField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class normalAuditTrailEntry
    Inherits auditTrailEntry
    
    ''' <summary>
    ''' An enum field cannot be Nothing, so it starts at KEY, the zero member, even when no element
    ''' was read.
    ''' </summary>
    Private elementTypeField As elementType
    
    ''' <summary>
    ''' XmlSerializer writes elementType only when this flag is True, and sets the flag to True when
    ''' it reads the element. If the flag is False, the elementType property still returns KEY, so
    ''' check the flag before trusting the value.
    ''' </summary>
    Private elementTypeFieldSpecified As Boolean
    
    Private nameField As String
    
    Private markingField As String
    
    ''' <summary>
    ''' There is no Specified partner, so commandCode is always written. An entry read without the
    ''' element reports OPEN, the zero member, rather than an absent command.
    ''' </summary>
    Private commandCodeField As commandCode
    
    Private resultCodeField As resultCode
    
    ''' <summary>
    ''' Same pairing as elementTypeFieldSpecified. For example, setting resultCode to ACCESS_DENIED
    ''' but leaving this flag False writes no resultCode element at all, and a reader then sees
    ''' SUCCESS by default.
    ''' </summary>
    Private resultCodeFieldSpecified As Boolean
    
    Private anyField() As System.Xml.XmlElement
    
    ''' <summary>
    ''' The property shares its name with its enum type. XmlSerializer uses the property name, so
    ''' the element is named elementType and contains the enum member's name as text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property elementType() As elementType
        Get
            Return Me.elementTypeField
        End Get
        Set
            Me.elementTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer pairs it with elementType only
    ''' through the name pattern of property name plus Specified, so renaming either property breaks
    ''' the pairing without any error.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property elementTypeSpecified() As Boolean
        Get
            Return Me.elementTypeFieldSpecified
        End Get
        Set
            Me.elementTypeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property marking() As String
        Get
            Return Me.markingField
        End Get
        Set
            Me.markingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property commandCode() As commandCode
        Get
            Return Me.commandCodeField
        End Get
        Set
            Me.commandCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element text must match a resultCode member name exactly. Any other text makes the whole
    ''' deserialization fail rather than just this entry.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property resultCode() As resultCode
        Get
            Return Me.resultCodeField
        End Get
        Set
            Me.resultCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer pairs this flag with resultCode by name. Toggle it together with the value
    ''' whenever code builds an entry.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property resultCodeSpecified() As Boolean
        Get
            Return Me.resultCodeFieldSpecified
        End Get
        Set
            Me.resultCodeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Collects undeclared elements of a normal entry. Base-class elements are matched first, so
    ''' only the truly unknown ones land here.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class foreignAuditTrailEntry
    Inherits auditTrailEntry
    
    ''' <summary>
    ''' company and mks are plain strings written verbatim. When either is Nothing, its element is
    ''' left out.
    ''' </summary>
    Private companyField As String
    
    Private mksField As String
    
    ''' <summary>
    ''' fCode, group and uid are Integers with no Specified partner, so they are always written and
    ''' read as 0 when absent. On read, element text that is not a valid integer makes the whole
    ''' deserialization fail.
    ''' </summary>
    Private fCodeField As Integer
    
    Private groupField As Integer
    
    Private uidField As Integer
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property company() As String
        Get
            Return Me.companyField
        End Get
        Set
            Me.companyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property mks() As String
        Get
            Return Me.mksField
        End Get
        Set
            Me.mksField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property fCode() As Integer
        Get
            Return Me.fCodeField
        End Get
        Set
            Me.fCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property group() As Integer
        Get
            Return Me.groupField
        End Get
        Set
            Me.groupField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property uid() As Integer
        Get
            Return Me.uidField
        End Get
        Set
            Me.uidField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Collects undeclared elements of a foreign entry for round-tripping, written after uid.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class auditTrail
    
    ''' <summary>
    ''' Holds entries in document order with no wrapper element. On read, each normal child becomes
    ''' a normalAuditTrailEntry and each foreign child a foreignAuditTrailEntry. On write, the
    ''' element name comes from each item's runtime type. For example, an array of normal, foreign,
    ''' normal writes the children normal, foreign, normal, in that order.
    ''' </summary>
    Private itemsField() As auditTrailEntry
    
    Private anyField() As System.Xml.XmlElement
    
    ''' <summary>
    ''' These two attributes are the whole mapping from element name to type. A new subtype needs
    ''' its own attribute here as well as an XmlInclude on the base, otherwise XmlSerializer rejects
    ''' an item of that type. Writing Nothing here emits no entry elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("foreign", GetType(foreignAuditTrailEntry), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlElementAttribute("normal", GetType(normalAuditTrailEntry), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property Items() As auditTrailEntry()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Undeclared elements beside the entries end up here rather than in Items.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class dateInterval
    
    ''' <summary>
    ''' Both ends of the interval are unparsed strings. Nothing checks that from precedes to, so a
    ''' reversed interval is stored and written as given.
    ''' </summary>
    Private fromField As String
    
    Private toField As String
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property from() As String
        Get
            Return Me.fromField
        End Get
        Set
            Me.fromField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets escape the reserved word To so it can serve as a property name. XmlSerializer
    ''' still writes the element as to.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property [to]() As String
        Get
            Return Me.toField
        End Get
        Set
            Me.toField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class revalidation
    
    ''' <summary>
    ''' oneTimeUpdate and intervalInMinutes have no Specified partners, so both are always written.
    ''' They default to False and 0, and no range check applies, so 0 or a negative interval
    ''' round-trips unchanged.
    ''' </summary>
    Private oneTimeUpdateField As Boolean
    
    Private intervalInMinutesField As Integer
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property oneTimeUpdate() As Boolean
        Get
            Return Me.oneTimeUpdateField
        End Get
        Set
            Me.oneTimeUpdateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property intervalInMinutes() As Integer
        Get
            Return Me.intervalInMinutesField
        End Get
        Set
            Me.intervalInMinutesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class validity
    
    ''' <summary>
    ''' The validity type is always written and defaults to ALWAYS_VALID. Nothing ties it to the
    ''' other fields: for example, type FROM_TO with from left Nothing simply writes no from
    ''' element.
    ''' </summary>
    Private typeField As keyValidityType
    
    ''' <summary>
    ''' Nested object: when Nothing, the revalidationConfig element is omitted. When set, the
    ''' element contains oneTimeUpdate and intervalInMinutes children.
    ''' </summary>
    Private revalidationConfigField As revalidation
    
    Private fromField As String
    
    Private toField As String
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property type() As keyValidityType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property revalidationConfig() As revalidation
        Get
            Return Me.revalidationConfigField
        End Get
        Set
            Me.revalidationConfigField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property from() As String
        Get
            Return Me.fromField
        End Get
        Set
            Me.fromField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same bracket escaping as in dateInterval. The element name on the wire is to.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property [to]() As String
        Get
            Return Me.toField
        End Get
        Set
            Me.toField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class keyUpdate
    
    ''' <summary>
    ''' Always written and defaults to ACCESS, the zero member of keyUpdateType.
    ''' </summary>
    Private keyUpdateTypeField As keyUpdateType
    
    Private overflowedField As Boolean
    
    ''' <summary>
    ''' Controls whether the overflowed element is written, and records on read whether it was
    ''' present. While it is False, overflowed reads False whether or not the sender meant that.
    ''' </summary>
    Private overflowedFieldSpecified As Boolean
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property keyUpdateType() As keyUpdateType
        Get
            Return Me.keyUpdateTypeField
        End Get
        Set
            Me.keyUpdateTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property overflowed() As Boolean
        Get
            Return Me.overflowedField
        End Get
        Set
            Me.overflowedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property overflowedSpecified() As Boolean
        Get
            Return Me.overflowedFieldSpecified
        End Get
        Set
            Me.overflowedFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class pendingUpdates
    
    ''' <summary>
    ''' Holds the pending key updates.
    ''' </summary>
    Private updateField() As keyUpdate
    
    Private anyField() As System.Xml.XmlElement
    
    ''' <summary>
    ''' Naming the array element update flattens the array. Each keyUpdate becomes a repeated update
    ''' sibling directly inside the pendingUpdates element, with no extra wrapper. For example, two
    ''' items write two update children. When the array is Nothing, only the enclosing element is
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("update", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property update() As keyUpdate()
        Get
            Return Me.updateField
        End Get
        Set
            Me.updateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class keyDetails
    
    ''' <summary>
    ''' Full key record: it shares identity, type, name, marking and deleted with key and adds the
    ''' rest. Nested objects (pendingUpdates, tags, validity) are omitted from the XML when Nothing.
    ''' The value-type fields deleted, whereAt, operationalStatus and remoteEnabled are always
    ''' written. So a keyDetails built in code reports IN_STOCK and OPERATIONAL until these are set.
    ''' </summary>
    Private identityField As String
    
    Private typeField As elementType
    
    Private nameField As String
    
    Private markingField As String
    
    Private secondMarkingField As String
    
    Private deletedField As Boolean
    
    ''' <summary>
    ''' The key holder is stored only as an identity string. No object reference or lookup ties it
    ''' to a person record here.
    ''' </summary>
    Private keyHolderIdentityField As String
    
    ''' <summary>
    ''' lastRemoteUpdate, handoutDate and handinDate are all raw text with no parsing or format
    ''' check.
    ''' </summary>
    Private lastRemoteUpdateField As String
    
    ''' <summary>
    ''' The enum is written by member name. With no Specified partner, an absent element reads as
    ''' IN_STOCK.
    ''' </summary>
    Private whereAtField As whereAt
    
    Private operationalStatusField As operationalStatus
    
    ''' <summary>
    ''' The property and its type share a name, so the element is pendingUpdates and the update
    ''' children nest inside it.
    ''' </summary>
    Private pendingUpdatesField As pendingUpdates
    
    Private handoutDateField As String
    
    Private handinDateField As String
    
    ''' <summary>
    ''' The tag list is nested one level down: a tags element whose children are the repeated tag
    ''' elements.
    ''' </summary>
    Private tagsField As tags
    
    ''' <summary>
    ''' Holds the key's validity rules.
    ''' </summary>
    Private validityField As validity
    
    Private remoteEnabledField As Boolean
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property type() As elementType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property marking() As String
        Get
            Return Me.markingField
        End Get
        Set
            Me.markingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property secondMarking() As String
        Get
            Return Me.secondMarkingField
        End Get
        Set
            Me.secondMarkingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property deleted() As Boolean
        Get
            Return Me.deletedField
        End Get
        Set
            Me.deletedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property keyHolderIdentity() As String
        Get
            Return Me.keyHolderIdentityField
        End Get
        Set
            Me.keyHolderIdentityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property lastRemoteUpdate() As String
        Get
            Return Me.lastRemoteUpdateField
        End Get
        Set
            Me.lastRemoteUpdateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property whereAt() As whereAt
        Get
            Return Me.whereAtField
        End Get
        Set
            Me.whereAtField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property operationalStatus() As operationalStatus
        Get
            Return Me.operationalStatusField
        End Get
        Set
            Me.operationalStatusField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property pendingUpdates() As pendingUpdates
        Get
            Return Me.pendingUpdatesField
        End Get
        Set
            Me.pendingUpdatesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property handoutDate() As String
        Get
            Return Me.handoutDateField
        End Get
        Set
            Me.handoutDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property handinDate() As String
        Get
            Return Me.handinDateField
        End Get
        Set
            Me.handinDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tags() As tags
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property validity() As validity
        Get
            Return Me.validityField
        End Get
        Set
            Me.validityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property remoteEnabled() As Boolean
        Get
            Return Me.remoteEnabledField
        End Get
        Set
            Me.remoteEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class tags
    
    ''' <summary>
    ''' Naming the array element tag writes each item as a tag sibling directly inside the tags
    ''' element.
    ''' </summary>
    Private tagField() As tag
    
    ''' <summary>
    ''' Undeclared elements inside tags are kept here, after the tag items.
    ''' </summary>
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute("tag", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tag() As tag()
        Get
            Return Me.tagField
        End Get
        Set
            Me.tagField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class tag
    
    ''' <summary>
    ''' tag is the only class here without an Any array. Undeclared content inside a tag element is
    ''' therefore not captured by any member and does not survive a round trip.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Written as an XML attribute rather than a child element, so a tag appears as a single
    ''' element carrying a name attribute. When the value is Nothing, the attribute is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class key
    
    ''' <summary>
    ''' Short form of a key with the same members as cylinder. The two are still distinct XML types,
    ''' so one cannot be deserialized in place of the other.
    ''' </summary>
    Private identityField As String
    
    Private typeField As elementType
    
    Private nameField As String
    
    ''' <summary>
    ''' marking is stored verbatim.
    ''' </summary>
    Private markingField As String
    
    Private deletedField As Boolean
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property type() As elementType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property marking() As String
        Get
            Return Me.markingField
        End Get
        Set
            Me.markingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property deleted() As Boolean
        Get
            Return Me.deletedField
        End Get
        Set
            Me.deletedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class remotePdDetails
    
    ''' <summary>
    ''' Full record for a remote device, extending the members of remotePD. type has no Specified
    ''' partner, so it is always written and defaults to WALL. The firmware and bootloader strings
    ''' pass through untouched.
    ''' </summary>
    Private identityField As String
    
    Private nameField As String
    
    Private markingField As String
    
    Private typeField As PdType
    
    Private tagsField As tags
    
    Private firmwareIdentityField As String
    
    Private firmwareVersionField As String
    
    Private bootLoaderVersionField As String
    
    ''' <summary>
    ''' The online field pairs with onlineFieldSpecified. The online element is written only when
    ''' that flag is True, and reading the element sets the flag.
    ''' </summary>
    Private onlineField As Boolean
    
    Private onlineFieldSpecified As Boolean
    
    ''' <summary>
    ''' The updaterMode field pairs with updaterModeFieldSpecified in the same way as online and its
    ''' flag.
    ''' </summary>
    Private updaterModeField As Boolean
    
    Private updaterModeFieldSpecified As Boolean
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property marking() As String
        Get
            Return Me.markingField
        End Get
        Set
            Me.markingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property type() As PdType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tags() As tags
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property firmwareIdentity() As String
        Get
            Return Me.firmwareIdentityField
        End Get
        Set
            Me.firmwareIdentityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property firmwareVersion() As String
        Get
            Return Me.firmwareVersionField
        End Get
        Set
            Me.firmwareVersionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property bootLoaderVersion() As String
        Get
            Return Me.bootLoaderVersionField
        End Get
        Set
            Me.bootLoaderVersionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property online() As Boolean
        Get
            Return Me.onlineField
        End Get
        Set
            Me.onlineField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. It is matched to online only by its name.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property onlineSpecified() As Boolean
        Get
            Return Me.onlineFieldSpecified
        End Get
        Set
            Me.onlineFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property updaterMode() As Boolean
        Get
            Return Me.updaterModeField
        End Get
        Set
            Me.updaterModeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property updaterModeSpecified() As Boolean
        Get
            Return Me.updaterModeFieldSpecified
        End Get
        Set
            Me.updaterModeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class remotePD
    
    ''' <summary>
    ''' Short form of a remote device, with the first four members of remotePdDetails. type defaults
    ''' to WALL and is always written.
    ''' </summary>
    Private identityField As String
    
    Private nameField As String
    
    Private markingField As String
    
    Private typeField As PdType
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property marking() As String
        Get
            Return Me.markingField
        End Get
        Set
            Me.markingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property type() As PdType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class personDetails
    
    ''' <summary>
    ''' personDetails extends the person members with a tags object. It is a separate XML type from
    ''' person, even though the shared elements serialize identically.
    ''' </summary>
    Private identityField As String
    
    Private firstNameField As String
    
    Private surnameField As String
    
    Private deletedField As Boolean
    
    ''' <summary>
    ''' When this is Nothing, no tags element is written at all. That differs from an empty tags
    ''' object, which writes an empty element.
    ''' </summary>
    Private tagsField As tags
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property firstName() As String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property surname() As String
        Get
            Return Me.surnameField
        End Get
        Set
            Me.surnameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property deleted() As Boolean
        Get
            Return Me.deletedField
        End Get
        Set
            Me.deletedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tags() As tags
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class cylinder
    
    ''' <summary>
    ''' Short form of a cylinder. Its type uses the same elementType enum as keys, and it defaults
    ''' to KEY unless set.
    ''' </summary>
    Private identityField As String
    
    Private typeField As elementType
    
    Private nameField As String
    
    Private markingField As String
    
    Private deletedField As Boolean
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property type() As elementType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property marking() As String
        Get
            Return Me.markingField
        End Get
        Set
            Me.markingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property deleted() As Boolean
        Get
            Return Me.deletedField
        End Get
        Set
            Me.deletedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://cliq.shared.assaabloy.com/ws/data/v2/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Partial Public Class cylinderDetails
    
    ''' <summary>
    ''' cylinderDetails extends the cylinder members with tags, in the same way personDetails
    ''' extends person.
    ''' </summary>
    Private identityField As String
    
    Private typeField As elementType
    
    Private nameField As String
    
    Private markingField As String
    
    Private deletedField As Boolean
    
    Private tagsField As tags
    
    Private anyField() As System.Xml.XmlElement
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property identity() As String
        Get
            Return Me.identityField
        End Get
        Set
            Me.identityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property type() As elementType
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property marking() As String
        Get
            Return Me.markingField
        End Get
        Set
            Me.markingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property deleted() As Boolean
        Get
            Return Me.deletedField
        End Get
        Set
            Me.deletedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tags() As tags
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAnyElementAttribute()>  _
    Public Property Any() As System.Xml.XmlElement()
        Get
            Return Me.anyField
        End Get
        Set
            Me.anyField = value
        End Set
    End Property
End Class

''' <summary>
''' XmlSerializer writes enum members by name, not by number. For example, ACCESS_DENIED is written
''' as that text even though its integer value is 8. Text matching no member fails the whole read,
''' so a new result code sent by the other side needs a member added here first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum resultCode
    
    ''' <summary>
    ''' SUCCESS is the zero member, so an entry with resultCodeSpecified left False still reports
    ''' SUCCESS.
    ''' </summary>
    SUCCESS
    
    KEY_LEFT_IN_LOCK
    
    KEY_REMOVED
    
    FAILURE
    
    NOT_IN_SCHEDULE
    
    TIME_NOT_SET
    
    UNKNOWN
    
    ACCESS_GRANTED
    
    ACCESS_DENIED
End Enum

''' <summary>
''' Inserting or reordering members changes their integer values but not the XML text. Only code
''' that stores or compares the numbers is affected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum whereAt
    
    ''' <summary>
    ''' IN_STOCK is the zero member, so it is the default whereAt on keyDetails.
    ''' </summary>
    IN_STOCK
    
    HANDED_OUT
    
    LOST
End Enum

''' <summary>
''' This enum is shared by normal audit entries, key and cylinder records, and keyDetails.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum elementType
    
    ''' <summary>
    ''' KEY is the zero member, so any unset elementType field reads as KEY.
    ''' </summary>
    KEY
    
    CYLINDER
End Enum

''' <summary>
''' commandCode is always written on normal entries, with OPEN as the value when the field is unset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum commandCode
    
    OPEN
    
    CLOSE
End Enum

''' <summary>
''' The validity type is always written. Nothing in validity checks that the other fields agree with
''' it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum keyValidityType
    
    ''' <summary>
    ''' ALWAYS_VALID is the zero member and therefore the default validity type.
    ''' </summary>
    ALWAYS_VALID
    
    FROM_TO
    
    REVALIDATION
End Enum

''' <summary>
''' Each pending keyUpdate carries one of these members, written by name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum keyUpdateType
    
    ''' <summary>
    ''' ACCESS is the zero member and the default keyUpdateType.
    ''' </summary>
    ACCESS
    
    VALIDITY
End Enum

''' <summary>
''' operationalStatus is always written on keyDetails.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum operationalStatus
    
    ''' <summary>
    ''' OPERATIONAL is the zero member, so an unset status reads as operational.
    ''' </summary>
    OPERATIONAL
    
    BROKEN
End Enum

''' <summary>
''' PdType is always written on remotePD and remotePdDetails.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum PdType
    
    ''' <summary>
    ''' WALL is the zero member and the default device type.
    ''' </summary>
    WALL
    
    MOBILE
End Enum

' Defines the XML data types that XmlSerializer turns into and out of elements in one shared
' namespace: authentication challenges, update requests, photo, photo set and group entities,
' paged results, addresses, files and users. Every class is a set of private backing fields behind
' public properties with no logic, so the wire format is shaped only by the attributes on the
' types and members. Value-typed members that may be absent are paired with an XmlIgnore'd
' "Specified" flag, which the serializer reads when writing and sets when reading. Result classes
' wrap arrays of entities, and entities nest AccessDescriptor and Photo objects. The abstract
' GroupElement lets a Group hold a mixed tree of PhotoSet and Group children.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Holds two byte arrays that travel as base64 text. Serializable also permits runtime
''' serialization, DebuggerStepThrough makes the debugger step over these one-line accessors, and
''' DesignerCategory("code") opens the class in code view rather than a designer. XmlType binds the
''' type to the service namespace string, so elements that arrive under another namespace are not
''' matched and the properties keep their defaults.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class AuthChallenge
    
    ''' <summary>
    ''' Stays Nothing until it is assigned or read from XML. While it is Nothing, no PasswordSalt
    ''' element is written.
    ''' </summary>
    Private passwordSaltField() As Byte
    
    ''' <summary>
    ''' Holds the decoded bytes of the base64 Challenge element; the base64Binary DataType on the
    ''' property converts between text and bytes.
    ''' </summary>
    Private challengeField() As Byte
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property PasswordSalt() As Byte()
        Get
            ' Returns the stored array itself, not a copy, so changing the returned bytes changes
            ' this object's state.
            Return Me.passwordSaltField
        End Get
        Set
            ' Keeps the caller's array reference, so the caller and this object share one buffer
            ' after assignment.
            Me.passwordSaltField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property Challenge() As Byte()
        Get
            ' Yields Nothing when the XML had no Challenge element, so callers must check before
            ' indexing.
            Return Me.challengeField
        End Get
        Set
            Me.challengeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class AccessUpdater
    
    ''' <summary>
    ''' AccessMask is a value type with no Specified companion, so it is always written. Left
    ''' untouched, it is sent as None, whose value is 0.
    ''' </summary>
    Private accessMaskField As AccessMask
    
    ''' <summary>
    ''' A Nothing password is left out of the XML entirely, while an empty string produces an empty
    ''' Password element.
    ''' </summary>
    Private passwordField As String
    
    ''' <summary>
    ''' Defaults to AccessType.Private, the first enum member and the one with value 0. Because
    ''' there is no AccessTypeSpecified, a fresh AccessUpdater always sends Private unless this is
    ''' changed.
    ''' </summary>
    Private accessTypeField As AccessType
    
    ''' <summary>
    ''' Serialized as a Viewers wrapper element with one Viewer child per string, as set by the
    ''' XmlArrayItem attribute on the property.
    ''' </summary>
    Private viewersField() As String
    
    ''' <summary>
    ''' Always written because it has no Specified flag, so a new updater sends False for IsDerived.
    ''' </summary>
    Private isDerivedField As Boolean
    
    '''<remarks/>
    Public Property AccessMask() As AccessMask
        Get
            ' XmlSerializer writes enum values as member names rather than numbers, so renaming a
            ' member of AccessMask changes the text on the wire.
            Return Me.accessMaskField
        End Get
        Set
            Me.accessMaskField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AccessType() As AccessType
        Get
            Return Me.accessTypeField
        End Get
        Set
            Me.accessTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Viewer")>  _
    Public Property Viewers() As String()
        Get
            ' Example: {"a","b"} becomes <Viewers><Viewer>a</Viewer><Viewer>b</Viewer></Viewers>.
            ' An empty array writes an empty Viewers element, and Nothing writes no element at
            ' all.
            Return Me.viewersField
        End Get
        Set
            Me.viewersField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IsDerived() As Boolean
        Get
            Return Me.isDerivedField
        End Get
        Set
            Me.isDerivedField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class PhotoUpdater
    
    ''' <summary>
    ''' Every member of PhotoUpdater is a reference type, so any member left Nothing is omitted from
    ''' the XML and only assigned members are sent.
    ''' </summary>
    Private titleField As String
    
    ''' <summary>
    ''' Assigning an empty string still sends a Caption element, unlike leaving it Nothing.
    ''' </summary>
    Private captionField As String
    
    ''' <summary>
    ''' Items are written as Keyword children under a Keywords wrapper element.
    ''' </summary>
    Private keywordsField() As String
    
    ''' <summary>
    ''' Items are written as Category children. Integers can never be Nothing, so IsNullable False
    ''' only ensures that no xsi:nil marker is ever emitted for an item.
    ''' </summary>
    Private categoriesField() As Integer
    
    Private copyrightField As String
    
    '''<remarks/>
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Keyword")>  _
    Public Property Keywords() As String()
        Get
            ' Returns the live array, so adding or removing entries means assigning a new array,
            ' because .NET arrays cannot be resized in place.
            Return Me.keywordsField
        End Get
        Set
            Me.keywordsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Category", IsNullable:=false)>  _
    Public Property Categories() As Integer()
        Get
            ' Returns Nothing, not an empty array, when no Categories element was read.
            Return Me.categoriesField
        End Get
        Set
            Me.categoriesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Copyright() As String
        Get
            Return Me.copyrightField
        End Get
        Set
            Me.copyrightField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class PhotoSetUpdater
    
    Private titleField As String
    
    Private captionField As String
    
    ''' <summary>
    ''' Serialized the same way as PhotoUpdater.Keywords, with Keyword items inside a Keywords
    ''' wrapper.
    ''' </summary>
    Private keywordsField() As String
    
    ''' <summary>
    ''' Serialized the same way as PhotoUpdater.Categories: integer Category items, never marked
    ''' nil.
    ''' </summary>
    Private categoriesField() As Integer
    
    '''<remarks/>
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Keyword")>  _
    Public Property Keywords() As String()
        Get
            ' Hands out the stored array reference, so the same keyword list may be shared with
            ' whatever object it came from.
            Return Me.keywordsField
        End Get
        Set
            Me.keywordsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Category", IsNullable:=false)>  _
    Public Property Categories() As Integer()
        Get
            Return Me.categoriesField
        End Get
        Set
            Me.categoriesField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class GroupUpdater
    
    ''' <summary>
    ''' GroupUpdater carries only Title and Caption, both strings, so a member left Nothing is
    ''' simply absent from the XML.
    ''' </summary>
    Private titleField As String
    
    Private captionField As String
    
    '''<remarks/>
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class PhotoResult
    
    ''' <summary>
    ''' With no XmlArrayItem on the property, each entry is written as a Photo element inside a
    ''' Photos wrapper.
    ''' </summary>
    Private photosField() As Photo
    
    ''' <summary>
    ''' TotalCount is stored separately from Photos, and neither setter updates the other.
    ''' TotalCount and Photos.Length can therefore differ and must be read independently.
    ''' </summary>
    Private totalCountField As Integer
    
    '''<remarks/>
    Public Property Photos() As Photo()
        Get
            ' Returns Nothing when the response had no Photos element, so check before iterating.
            Return Me.photosField
        End Get
        Set
            Me.photosField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalCount() As Integer
        Get
            ' Always written, even when 0, because there is no Specified flag for it.
            Return Me.totalCountField
        End Get
        Set
            Me.totalCountField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class Photo
    
    ''' <summary>
    ''' Id has no Specified flag, so it is always written, and a newly constructed Photo sends Id 0.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' UInteger maps to an unsigned 32-bit XML integer, so negative widths cannot be stored, and a
    ''' value above 4,294,967,295 in incoming XML makes deserialization throw.
    ''' </summary>
    Private widthField As UInteger
    
    ''' <summary>
    ''' This follows the XmlSerializer convention for optional value types. When writing, Width is
    ''' emitted only if this flag is True; when reading, it is set True once a Width element is
    ''' found. Example: Width = 800 with WidthSpecified still False writes no Width element.
    ''' </summary>
    Private widthFieldSpecified As Boolean
    
    Private heightField As UInteger
    
    ''' <summary>
    ''' Governs Height the same way widthFieldSpecified governs Width.
    ''' </summary>
    Private heightFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as text, so it is compared as a string, not as a number.
    ''' </summary>
    Private sequenceField As String
    
    ''' <summary>
    ''' A nested object that is omitted from the XML when Nothing; its own fields decide what
    ''' appears inside it.
    ''' </summary>
    Private accessDescriptorField As AccessDescriptor
    
    Private titleField As String
    
    Private captionField As String
    
    Private fileNameField As String
    
    ''' <summary>
    ''' Maps to an XML dateTime. When the element is absent this stays Date.MinValue, so check
    ''' UploadedOnSpecified before trusting the value.
    ''' </summary>
    Private uploadedOnField As Date
    
    Private uploadedOnFieldSpecified As Boolean
    
    ''' <summary>
    ''' Date.MinValue here means "not read" only when TakenOnSpecified is False; the value alone
    ''' cannot tell the two cases apart.
    ''' </summary>
    Private takenOnField As Date
    
    Private takenOnFieldSpecified As Boolean
    
    Private ownerField As String
    
    ''' <summary>
    ''' An Integer with a Specified flag, so a gallery id of 0 that is actually present can be told
    ''' apart from a missing one.
    ''' </summary>
    Private galleryField As Integer
    
    Private galleryFieldSpecified As Boolean
    
    ''' <summary>
    ''' Integer counter; incoming XML values above 2,147,483,647 make deserialization throw.
    ''' </summary>
    Private viewsField As Integer
    
    Private viewsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Size is a 32-bit Integer, unlike the Long used for PhotoSet.PhotoBytes, so it holds at most
    ''' 2,147,483,647.
    ''' </summary>
    Private sizeField As Integer
    
    Private sizeFieldSpecified As Boolean
    
    Private keywordsField() As String
    
    Private categoriesField() As Integer
    
    ''' <summary>
    ''' A 64-bit value paired with its own Specified flag, so 0 can be sent as a real key only when
    ''' PricingKeySpecified is True.
    ''' </summary>
    Private pricingKeyField As Long
    
    Private pricingKeyFieldSpecified As Boolean
    
    Private mimeTypeField As String
    
    Private originalUrlField As String
    
    Private urlCoreField As String
    
    Private copyrightField As String
    
    '''<remarks/>
    Public Property Id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Width() As UInteger
        Get
            ' Reads 0 when WidthSpecified is False, which is the default for an unset field, not a
            ' real width.
            Return Me.widthField
        End Get
        Set
            ' Does not touch widthFieldSpecified. Callers must also set WidthSpecified = True, or
            ' the value is not written.
            Me.widthField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WidthSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; the serializer consults it only to
            ' decide whether Width is written.
            Return Me.widthFieldSpecified
        End Get
        Set
            Me.widthFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Height() As UInteger
        Get
            Return Me.heightField
        End Get
        Set
            ' Like the Width setter, this leaves HeightSpecified unchanged.
            Me.heightField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HeightSpecified() As Boolean
        Get
            Return Me.heightFieldSpecified
        End Get
        Set
            Me.heightFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Sequence() As String
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AccessDescriptor() As AccessDescriptor
        Get
            ' Returns the shared AccessDescriptor instance, so edits made through it are seen by
            ' every holder of the reference.
            Return Me.accessDescriptorField
        End Get
        Set
            Me.accessDescriptorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FileName() As String
        Get
            Return Me.fileNameField
        End Get
        Set
            Me.fileNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UploadedOn() As Date
        Get
            Return Me.uploadedOnField
        End Get
        Set
            ' Assigning a date here has no effect on output until UploadedOnSpecified is also set
            ' True.
            Me.uploadedOnField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UploadedOnSpecified() As Boolean
        Get
            Return Me.uploadedOnFieldSpecified
        End Get
        Set
            Me.uploadedOnFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TakenOn() As Date
        Get
            Return Me.takenOnField
        End Get
        Set
            Me.takenOnField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TakenOnSpecified() As Boolean
        Get
            Return Me.takenOnFieldSpecified
        End Get
        Set
            Me.takenOnFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Owner() As String
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Gallery() As Integer
        Get
            Return Me.galleryField
        End Get
        Set
            ' A serialized gallery id is written only together with GallerySpecified = True.
            Me.galleryField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GallerySpecified() As Boolean
        Get
            Return Me.galleryFieldSpecified
        End Get
        Set
            Me.galleryFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Views() As Integer
        Get
            Return Me.viewsField
        End Get
        Set
            ' Setting Views without ViewsSpecified leaves the XML unchanged.
            Me.viewsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ViewsSpecified() As Boolean
        Get
            Return Me.viewsFieldSpecified
        End Get
        Set
            Me.viewsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Size() As Integer
        Get
            Return Me.sizeField
        End Get
        Set
            Me.sizeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SizeSpecified() As Boolean
        Get
            Return Me.sizeFieldSpecified
        End Get
        Set
            Me.sizeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Keyword")>  _
    Public Property Keywords() As String()
        Get
            ' Keyword items under a Keywords wrapper, the same layout the updater classes use.
            Return Me.keywordsField
        End Get
        Set
            Me.keywordsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Category", IsNullable:=false)>  _
    Public Property Categories() As Integer()
        Get
            ' Category items, never nil, matching PhotoUpdater.Categories so values can be copied
            ' across directly.
            Return Me.categoriesField
        End Get
        Set
            Me.categoriesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PricingKey() As Long
        Get
            Return Me.pricingKeyField
        End Get
        Set
            ' PricingKeySpecified must accompany this setter, or the key is dropped from the XML.
            Me.pricingKeyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PricingKeySpecified() As Boolean
        Get
            Return Me.pricingKeyFieldSpecified
        End Get
        Set
            Me.pricingKeyFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MimeType() As String
        Get
            Return Me.mimeTypeField
        End Get
        Set
            Me.mimeTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OriginalUrl() As String
        Get
            Return Me.originalUrlField
        End Get
        Set
            Me.originalUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UrlCore() As String
        Get
            Return Me.urlCoreField
        End Get
        Set
            Me.urlCoreField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Copyright() As String
        Get
            Return Me.copyrightField
        End Get
        Set
            Me.copyrightField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class AccessDescriptor
    
    ''' <summary>
    ''' RealmId is always written because it has no Specified flag, so a new descriptor sends 0.
    ''' </summary>
    Private realmIdField As Integer
    
    ''' <summary>
    ''' Defaults to Private, the enum's first member, and is always written.
    ''' </summary>
    Private accessTypeField As AccessType
    
    ''' <summary>
    ''' Always serialized, and False when not set.
    ''' </summary>
    Private isDerivedField As Boolean
    
    ''' <summary>
    ''' Same non-optional behaviour as AccessUpdater.AccessMask, defaulting to None.
    ''' </summary>
    Private accessMaskField As AccessMask
    
    ''' <summary>
    ''' Viewer items under a Viewers wrapper, the same layout as AccessUpdater, but AccessDescriptor
    ''' has RealmId where AccessUpdater has Password.
    ''' </summary>
    Private viewersField() As String
    
    '''<remarks/>
    Public Property RealmId() As Integer
        Get
            Return Me.realmIdField
        End Get
        Set
            Me.realmIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AccessType() As AccessType
        Get
            Return Me.accessTypeField
        End Get
        Set
            Me.accessTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IsDerived() As Boolean
        Get
            Return Me.isDerivedField
        End Get
        Set
            Me.isDerivedField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AccessMask() As AccessMask
        Get
            Return Me.accessMaskField
        End Get
        Set
            Me.accessMaskField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Viewer")>  _
    Public Property Viewers() As String()
        Get
            ' Returns Nothing when the descriptor carried no Viewers element.
            Return Me.viewersField
        End Get
        Set
            Me.viewersField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class PhotoSetResult
    
    ''' <summary>
    ''' Each entry is written as a PhotoSet element under a PhotoSets wrapper, because no
    ''' XmlArrayItem renames the items.
    ''' </summary>
    Private photoSetsField() As PhotoSet
    
    ''' <summary>
    ''' Independent of PhotoSets.Length in the same way as PhotoResult.TotalCount.
    ''' </summary>
    Private totalCountField As Integer
    
    '''<remarks/>
    Public Property PhotoSets() As PhotoSet()
        Get
            Return Me.photoSetsField
        End Get
        Set
            Me.photoSetsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TotalCount() As Integer
        Get
            Return Me.totalCountField
        End Get
        Set
            Me.totalCountField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class PhotoSet
    Inherits GroupElement
    
    ''' <summary>
    ''' The inherited GroupElement members (Id, GroupIndex, Title, AccessDescriptor, Owner) are
    ''' written before these, because XmlSerializer emits base-class members first, so Caption
    ''' follows Owner in the XML.
    ''' </summary>
    Private captionField As String
    
    ''' <summary>
    ''' Read as Date.MinValue unless CreatedOnSpecified shows that the element was present.
    ''' </summary>
    Private createdOnField As Date
    
    Private createdOnFieldSpecified As Boolean
    
    Private modifiedOnField As Date
    
    Private modifiedOnFieldSpecified As Boolean
    
    ''' <summary>
    ''' An Integer count, while the byte total beside it is a Long.
    ''' </summary>
    Private photoCountField As Integer
    
    Private photoCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Long holds byte totals beyond the Integer range, for example 3,000,000,000, which would
    ''' overflow PhotoCount's type.
    ''' </summary>
    Private photoBytesField As Long
    
    Private photoBytesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Optional like Photo.Views, through ViewsSpecified.
    ''' </summary>
    Private viewsField As Integer
    
    Private viewsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to PhotoSetType.Gallery, value 0. With TypeSpecified False nothing is written, and
    ''' an absent element on reading also leaves Gallery, so only the flag tells the two cases
    ''' apart.
    ''' </summary>
    Private typeField As PhotoSetType
    
    Private typeFieldSpecified As Boolean
    
    ''' <summary>
    ''' An Integer paired with FeaturedIndexSpecified, so index 0 is sent only when the flag is set.
    ''' </summary>
    Private featuredIndexField As Integer
    
    Private featuredIndexFieldSpecified As Boolean
    
    ''' <summary>
    ''' A full nested Photo whose own Specified flags govern its fields independently of this set's
    ''' flags.
    ''' </summary>
    Private titlePhotoField As Photo
    
    ''' <summary>
    ''' A Boolean is also a value type, so it needs IsRandomTitlePhotoSpecified before it is written
    ''' at all.
    ''' </summary>
    Private isRandomTitlePhotoField As Boolean
    
    Private isRandomTitlePhotoFieldSpecified As Boolean
    
    ''' <summary>
    ''' The XmlArrayItem renames each item to Id, so this is written as
    ''' &lt;ParentGroups&gt;&lt;Id&gt;5&lt;/Id&gt;&lt;Id&gt;9&lt;/Id&gt;&lt;/ParentGroups&gt; for
    ''' groups 5 and 9.
    ''' </summary>
    Private parentGroupsField() As Integer
    
    ''' <summary>
    ''' Photo elements inside a Photos wrapper; entries are full Photo objects, not just ids.
    ''' </summary>
    Private photosField() As Photo
    
    Private keywordsField() As String
    
    Private categoriesField() As Integer
    
    ''' <summary>
    ''' Omitted when Nothing, like every string member.
    ''' </summary>
    Private uploadUrlField As String
    
    '''<remarks/>
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CreatedOn() As Date
        Get
            Return Me.createdOnField
        End Get
        Set
            Me.createdOnField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedOnSpecified() As Boolean
        Get
            Return Me.createdOnFieldSpecified
        End Get
        Set
            Me.createdOnFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ModifiedOn() As Date
        Get
            Return Me.modifiedOnField
        End Get
        Set
            Me.modifiedOnField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ModifiedOnSpecified() As Boolean
        Get
            Return Me.modifiedOnFieldSpecified
        End Get
        Set
            Me.modifiedOnFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PhotoCount() As Integer
        Get
            Return Me.photoCountField
        End Get
        Set
            Me.photoCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PhotoCountSpecified() As Boolean
        Get
            Return Me.photoCountFieldSpecified
        End Get
        Set
            Me.photoCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PhotoBytes() As Long
        Get
            Return Me.photoBytesField
        End Get
        Set
            Me.photoBytesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PhotoBytesSpecified() As Boolean
        Get
            Return Me.photoBytesFieldSpecified
        End Get
        Set
            Me.photoBytesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Views() As Integer
        Get
            Return Me.viewsField
        End Get
        Set
            Me.viewsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ViewsSpecified() As Boolean
        Get
            Return Me.viewsFieldSpecified
        End Get
        Set
            Me.viewsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Type() As PhotoSetType
        Get
            ' Returns Gallery for an unset set, so read TypeSpecified first to know whether the
            ' type was actually sent.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TypeSpecified() As Boolean
        Get
            Return Me.typeFieldSpecified
        End Get
        Set
            Me.typeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FeaturedIndex() As Integer
        Get
            Return Me.featuredIndexField
        End Get
        Set
            Me.featuredIndexField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FeaturedIndexSpecified() As Boolean
        Get
            Return Me.featuredIndexFieldSpecified
        End Get
        Set
            Me.featuredIndexFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TitlePhoto() As Photo
        Get
            ' Nothing when no TitlePhoto element was present.
            Return Me.titlePhotoField
        End Get
        Set
            Me.titlePhotoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IsRandomTitlePhoto() As Boolean
        Get
            Return Me.isRandomTitlePhotoField
        End Get
        Set
            Me.isRandomTitlePhotoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRandomTitlePhotoSpecified() As Boolean
        Get
            Return Me.isRandomTitlePhotoFieldSpecified
        End Get
        Set
            Me.isRandomTitlePhotoFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Id", IsNullable:=false)>  _
    Public Property ParentGroups() As Integer()
        Get
            ' Returns the integer array read from the Id items, or Nothing when the element was
            ' absent.
            Return Me.parentGroupsField
        End Get
        Set
            Me.parentGroupsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Photos() As Photo()
        Get
            Return Me.photosField
        End Get
        Set
            Me.photosField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Keyword")>  _
    Public Property Keywords() As String()
        Get
            Return Me.keywordsField
        End Get
        Set
            Me.keywordsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Category", IsNullable:=false)>  _
    Public Property Categories() As Integer()
        Get
            Return Me.categoriesField
        End Get
        Set
            Me.categoriesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UploadUrl() As String
        Get
            Return Me.uploadUrlField
        End Get
        Set
            Me.uploadUrlField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PhotoSet)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Group))>  _
Public MustInherit Class GroupElement
    
    ''' <summary>
    ''' GroupElement cannot be instantiated directly, so a value of this type is always a subclass
    ''' instance. The XmlInclude attributes for PhotoSet and Group let the serializer accept those
    ''' types where a GroupElement is expected; it marks the concrete type with xsi:type.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' Optional through GroupIndexSpecified, unlike Id just above, which is always written.
    ''' </summary>
    Private groupIndexField As Integer
    
    Private groupIndexFieldSpecified As Boolean
    
    Private titleField As String
    
    ''' <summary>
    ''' The same nested descriptor type that Photo uses, omitted when Nothing.
    ''' </summary>
    Private accessDescriptorField As AccessDescriptor
    
    ''' <summary>
    ''' A string, so it needs no Specified flag.
    ''' </summary>
    Private ownerField As String
    
    '''<remarks/>
    Public Property Id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property GroupIndex() As Integer
        Get
            ' Meaningful only when GroupIndexSpecified is True; otherwise it reads 0.
            Return Me.groupIndexField
        End Get
        Set
            Me.groupIndexField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GroupIndexSpecified() As Boolean
        Get
            Return Me.groupIndexFieldSpecified
        End Get
        Set
            Me.groupIndexFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AccessDescriptor() As AccessDescriptor
        Get
            Return Me.accessDescriptorField
        End Get
        Set
            Me.accessDescriptorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Owner() As String
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class Group
    Inherits GroupElement
    
    ''' <summary>
    ''' Group members follow the inherited GroupElement members in the XML, as in PhotoSet.
    ''' </summary>
    Private captionField As String
    
    ''' <summary>
    ''' Follows the same dateTime and Specified pattern as PhotoSet.CreatedOn.
    ''' </summary>
    Private createdOnField As Date
    
    Private createdOnFieldSpecified As Boolean
    
    Private modifiedOnField As Date
    
    Private modifiedOnFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each of the four counts below has its own Specified flag and is written only when that flag
    ''' is True.
    ''' </summary>
    Private collectionCountField As Integer
    
    Private collectionCountFieldSpecified As Boolean
    
    Private subGroupCountField As Integer
    
    Private subGroupCountFieldSpecified As Boolean
    
    Private galleryCountField As Integer
    
    Private galleryCountFieldSpecified As Boolean
    
    Private photoCountField As Integer
    
    Private photoCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Serialized as Id items under ParentGroups, the same layout as PhotoSet.ParentGroups.
    ''' </summary>
    Private parentGroupsField() As Integer
    
    ''' <summary>
    ''' Holds PhotoSet and Group children mixed together. The two XmlArrayItem attributes give each
    ''' item the element name of its runtime type, for example a Group child becomes &lt;Group&gt;
    ''' and a PhotoSet child &lt;PhotoSet&gt;, and reading chooses the class from that name. Any
    ''' other GroupElement subclass placed here makes serialization throw.
    ''' </summary>
    Private elementsField() As GroupElement
    
    '''<remarks/>
    Public Property Caption() As String
        Get
            Return Me.captionField
        End Get
        Set
            Me.captionField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CreatedOn() As Date
        Get
            Return Me.createdOnField
        End Get
        Set
            Me.createdOnField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedOnSpecified() As Boolean
        Get
            Return Me.createdOnFieldSpecified
        End Get
        Set
            Me.createdOnFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ModifiedOn() As Date
        Get
            Return Me.modifiedOnField
        End Get
        Set
            Me.modifiedOnField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ModifiedOnSpecified() As Boolean
        Get
            Return Me.modifiedOnFieldSpecified
        End Get
        Set
            Me.modifiedOnFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CollectionCount() As Integer
        Get
            Return Me.collectionCountField
        End Get
        Set
            Me.collectionCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CollectionCountSpecified() As Boolean
        Get
            Return Me.collectionCountFieldSpecified
        End Get
        Set
            Me.collectionCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SubGroupCount() As Integer
        Get
            Return Me.subGroupCountField
        End Get
        Set
            Me.subGroupCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SubGroupCountSpecified() As Boolean
        Get
            Return Me.subGroupCountFieldSpecified
        End Get
        Set
            Me.subGroupCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property GalleryCount() As Integer
        Get
            Return Me.galleryCountField
        End Get
        Set
            Me.galleryCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalleryCountSpecified() As Boolean
        Get
            Return Me.galleryCountFieldSpecified
        End Get
        Set
            Me.galleryCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PhotoCount() As Integer
        Get
            Return Me.photoCountField
        End Get
        Set
            Me.photoCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PhotoCountSpecified() As Boolean
        Get
            Return Me.photoCountFieldSpecified
        End Get
        Set
            Me.photoCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Id", IsNullable:=false)>  _
    Public Property ParentGroups() As Integer()
        Get
            Return Me.parentGroupsField
        End Get
        Set
            Me.parentGroupsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(GetType(PhotoSet)),  _
     System.Xml.Serialization.XmlArrayItemAttribute(GetType(Group))>  _
    Public Property Elements() As GroupElement()
        Get
            ' Child Group entries can hold their own Elements, so code that walks the tree must
            ' recurse, with no depth limit set here.
            Return Me.elementsField
        End Get
        Set
            Me.elementsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class Category
    
    ''' <summary>
    ''' Always written because it has no Specified flag.
    ''' </summary>
    Private codeField As Integer
    
    ''' <summary>
    ''' Omitted when Nothing.
    ''' </summary>
    Private displayNameField As String
    
    '''<remarks/>
    Public Property Code() As Integer
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class Address
    
    ''' <summary>
    ''' Every Address member is a string, so each one is independent and optional; only members that
    ''' are not Nothing appear in the XML.
    ''' </summary>
    Private firstNameField As String
    
    Private lastNameField As String
    
    Private companyNameField As String
    
    Private streetField As String
    
    ''' <summary>
    ''' A second street line, serialized only when set.
    ''' </summary>
    Private street2Field As String
    
    Private cityField As String
    
    Private zipField As String
    
    Private stateField As String
    
    Private countryField As String
    
    ''' <summary>
    ''' Phone2 and Fax follow the same rule as Phone, each written only when set.
    ''' </summary>
    Private phoneField As String
    
    Private phone2Field As String
    
    Private faxField As String
    
    Private urlField As String
    
    Private emailField As String
    
    Private otherField As String
    
    '''<remarks/>
    Public Property FirstName() As String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LastName() As String
        Get
            Return Me.lastNameField
        End Get
        Set
            Me.lastNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CompanyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set
            Me.streetField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Street2() As String
        Get
            Return Me.street2Field
        End Get
        Set
            Me.street2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Zip() As String
        Get
            Return Me.zipField
        End Get
        Set
            Me.zipField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Phone2() As String
        Get
            Return Me.phone2Field
        End Get
        Set
            Me.phone2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set
            Me.urlField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Other() As String
        Get
            Return Me.otherField
        End Get
        Set
            Me.otherField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class File
    
    ''' <summary>
    ''' Always written, like Photo.Id.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' Unlike Photo, Width and Height in File have no Specified flags, so they are always written
    ''' and read back as 0 when absent.
    ''' </summary>
    Private widthField As UInteger
    
    Private heightField As UInteger
    
    ''' <summary>
    ''' Sequence, MimeType and UrlCore are strings, omitted from the XML when Nothing.
    ''' </summary>
    Private sequenceField As String
    
    Private mimeTypeField As String
    
    Private urlCoreField As String
    
    '''<remarks/>
    Public Property Id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Width() As UInteger
        Get
            Return Me.widthField
        End Get
        Set
            Me.widthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Height() As UInteger
        Get
            Return Me.heightField
        End Get
        Set
            Me.heightField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Sequence() As String
        Get
            Return Me.sequenceField
        End Get
        Set
            Me.sequenceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MimeType() As String
        Get
            Return Me.mimeTypeField
        End Get
        Set
            Me.mimeTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UrlCore() As String
        Get
            Return Me.urlCoreField
        End Get
        Set
            Me.urlCoreField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Class User
    
    ''' <summary>
    ''' The only member of User, omitted when Nothing, so a fresh User serializes as an empty
    ''' element.
    ''' </summary>
    Private loginNameField As String
    
    '''<remarks/>
    Public Property LoginName() As String
        Get
            Return Me.loginNameField
        End Get
        Set
            Me.loginNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Enum PhotoSetType
    
    '''<remarks/>
    Gallery
    
    '''<remarks/>
    Collection
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Enum ShiftOrder
    
    '''<remarks/>
    UploadedAsc
    
    '''<remarks/>
    UploadedDesc
    
    '''<remarks/>
    TakenAsc
    
    '''<remarks/>
    TakenDesc
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Enum AccessType
    
    '''<remarks/>
    [Private]
    
    '''<remarks/>
    [Public]
    
    '''<remarks/>
    UserList
    
    '''<remarks/>
    Password
End Enum

'''<remarks/>
<System.FlagsAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Enum AccessMask
    
    '''<remarks/>
    None = 0
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.zenfolio.com/api")>  _
Public Enum SortOrder
    
    '''<remarks/>
    [Date]
    
    '''<remarks/>
    Popularity
End Enum

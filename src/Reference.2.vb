Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Members travel as their names in this XML namespace, so renaming one breaks matching with
''' the service; a value the service sends that is not listed here makes deserialization fail.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum resultCode
    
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
''' Same rule as resultCode: names, not numbers, cross the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5476"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://cliq.shared.assaabloy.com/ws/data/v2/")>  _
Public Enum whereAt
    
    IN_STOCK
    
    HANDED_OUT
    
    LOST
End Enum

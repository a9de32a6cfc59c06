' ArrayList of klsProtokoll; XmlInclude lets XmlSerializer handle its untyped elements.
Imports System.Xml.Serialization


<XmlInclude(GetType(klsProtokoll))> _
Public Class klsProtokollliste
    Inherits ArrayList
End Class

''' <summary>
''' One entry of a resource file: its directory record and its data. A class, so the handlers
''' change entries in place through For Each and list indexing.
''' </summary>
Public Class CodeEntry
    ''' <summary>The record's first byte: on open, the record size that save writes.</summary>
    Public [Type] As Byte
    ''' <summary>The record's second byte: &amp;H80 on the last record.</summary>
    Public EndMark As Byte
    Public DataOffset As UInt32
    Public DataLen As UInt32
    Public Name As String
    ''' <summary>The 3-character extension, e.g. "BMP".</summary>
    Public Ext As String
    Public Data As Byte()
End Class

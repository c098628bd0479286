' Converts objects of any type T to and from XML text with XmlSerializer, using UTF-8 both for the
' bytes the writer produces and for turning bytes back into a string. SerializeObject and
' DeserializeObject rely on the two byte-array helpers for that conversion.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

Public Class GenericXmlSerializer
  Public Shared Function UTF8ByteArrayToString(characters As Byte()) As [String]

    Dim encoding As UTF8Encoding = New UTF8Encoding()
    Return encoding.GetString(characters)
  End Function

  Public Shared Function StringToUTF8ByteArray(pXmlString As [String]) As Byte()

    Dim encoding As UTF8Encoding = New UTF8Encoding()
    Return encoding.GetBytes(pXmlString)
  End Function

  Public Shared Function SerializeObject(Of T)(obj As T) As [String]
    Dim result As String
    ' Any exception during serialization is caught here and the result becomes String.Empty, so
    ' nothing reaches the caller.
    Try

      Dim memoryStream As New MemoryStream()
      Dim xs As New XmlSerializer(GetType(T))
      Dim writer As New XmlTextWriter(memoryStream, Encoding.UTF8)
      xs.Serialize(writer, obj)

      Dim xmlString As [String] = UTF8ByteArrayToString(memoryStream.ToArray())
      memoryStream.Dispose()
      result = xmlString
    Catch
      result = [String].Empty
    End Try
    Return result
  End Function

  Public Shared Function DeserializeObject(Of T)(xml As [String]) As T

    Dim xs As New XmlSerializer(GetType(T))
    Dim memoryStream As New MemoryStream(StringToUTF8ByteArray(xml))
    Dim settings As New XmlReaderSettings()
    ' DTDs are refused and no resolver is set, so the reader loads no external entities; unlike
    ' SerializeObject, any exception here reaches the caller.
    settings.DtdProcessing = DtdProcessing.Prohibit
    settings.XmlResolver = Nothing
    Dim obj As T = CType(xs.Deserialize(XmlReader.Create(memoryStream, settings)), T)
    memoryStream.Dispose()
    Return obj
  End Function
End Class

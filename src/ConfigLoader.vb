' Reads and writes a small XML settings file holding one filename and six integers, passed around
' as a ConfigData value. SaveXMLFile writes a Document root containing one Settings element, with
' each field as a child element's text. LoadXMLFile reads the first Settings element back and
' converts the numeric children with CInt. Neither method throws: saving returns False and loading
' clears ValidData when anything fails. Disposing the loader releases nothing, because the class
' holds no state besides its disposed flag.
Imports System.Xml


Public Class ConfigLoader
    Implements IDisposable

    ''' <summary>
    ''' Structure holding all the info saved by the last settings save....
    ''' </summary>
    Public Structure ConfigData
        ''' <summary>
        ''' False after a failed load; any fields read before the failure keep their values and the
        ''' rest stay at their defaults.
        ''' </summary>
        Public ValidData As Boolean
        Public Filename As String
        Public Offset As Integer
        Public Position As Integer
        Public TimeRangeIndex As Integer
        Public TimeMultiplier As Integer
        Public InputRangeIndex As Integer
        Public InputRangeMultiplier As Integer
    End Structure

    ''' <summary>
    ''' Load the XML settings file... and Settings.... :)
    ''' </summary>
    Public Function LoadXMLFile(ByVal strFilename As String) As ConfigData
        Dim objXMLDoc As New XmlDocument
        Dim ReturnValue As ConfigData
        Dim SettingsElements As XmlNodeList

        ' With no resolver, DTDs or external entities named in the file are not fetched while it
        ' loads.
        objXMLDoc.XmlResolver = Nothing

        ReturnValue.ValidData = True

        Try
            ' Load our Config settings....
            objXMLDoc.Load(strFilename)
            ' Only the first Settings element is read. A missing Settings element or child, or
            ' text that CInt cannot convert, throws and lands in the Catch.
            SettingsElements = objXMLDoc.GetElementsByTagName(Name:="Settings")
            ReturnValue.Filename = SettingsElements(0).Item("Filename").InnerText
            ReturnValue.Offset = CInt(SettingsElements(0).Item("Offset").InnerText)
            ReturnValue.Position = CInt(SettingsElements(0).Item("Position").InnerText)
            ReturnValue.TimeRangeIndex = CInt(SettingsElements(0).Item("TimeRangeIndex").InnerText)
            ReturnValue.TimeMultiplier = CInt(SettingsElements(0).Item("TimeMultiplier").InnerText)
            ReturnValue.InputRangeIndex = CInt(SettingsElements(0).Item("InputRangeIndex").InnerText)
            ReturnValue.InputRangeMultiplier = CInt(SettingsElements(0).Item("InputRangeMultiplier").InnerText)

            ReturnValue.ValidData = True

        Catch ex As Exception
            ' The structure is returned as it stood when the exception was thrown, so callers must
            ' check ValidData before using any field.
            ReturnValue.ValidData = False
        End Try

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Save a whole lot of settings to an XML file
    ''' </summary>
    Public Function SaveXMLFile(ByVal strFilename As String, ByVal Settings As ConfigData) As Boolean
        Dim Result As Boolean = True
        Dim myXmlTextWriter As XmlTextWriter = Nothing

        Try

            ' Creates the file, or overwrites an existing one, before anything is written.
            myXmlTextWriter = New XmlTextWriter(strFilename, System.Text.Encoding.UTF8)

            myXmlTextWriter.WriteStartDocument()
            myXmlTextWriter.WriteComment("DSO Nano XML Data Reader Config File")
            myXmlTextWriter.WriteStartElement("Document")

            ' Settings Data
            myXmlTextWriter.WriteStartElement("Settings")

            myXmlTextWriter.WriteStartElement("Filename")
            myXmlTextWriter.WriteString(Settings.Filename)
            myXmlTextWriter.WriteEndElement()

            myXmlTextWriter.WriteStartElement("Offset")
            myXmlTextWriter.WriteString(Settings.Offset.ToString)
            myXmlTextWriter.WriteEndElement()

            myXmlTextWriter.WriteStartElement("Position")
            myXmlTextWriter.WriteString(Settings.Position.ToString)
            myXmlTextWriter.WriteEndElement()

            myXmlTextWriter.WriteStartElement("TimeRangeIndex")
            myXmlTextWriter.WriteString(Settings.TimeRangeIndex.ToString)
            myXmlTextWriter.WriteEndElement()

            myXmlTextWriter.WriteStartElement("TimeMultiplier")
            myXmlTextWriter.WriteString(Settings.TimeMultiplier.ToString)
            myXmlTextWriter.WriteEndElement()

            myXmlTextWriter.WriteStartElement("InputRangeIndex")
            myXmlTextWriter.WriteString(Settings.InputRangeIndex.ToString)
            myXmlTextWriter.WriteEndElement()

            myXmlTextWriter.WriteStartElement("InputRangeMultiplier")
            myXmlTextWriter.WriteString(Settings.InputRangeMultiplier.ToString)
            myXmlTextWriter.WriteEndElement()

            ' Closes Settings; the next end closes Document, so the end calls must mirror the
            ' start calls above.
            myXmlTextWriter.WriteEndElement()

            myXmlTextWriter.WriteEndElement()
            myXmlTextWriter.WriteEndDocument()
            ' Closing flushes the buffered XML; until then the file may be incomplete on disk.
            myXmlTextWriter.Close()
        Catch ex As Exception
            Result = False
            ' A write that failed part way still releases the file.
            If myXmlTextWriter IsNot Nothing Then myXmlTextWriter.Close()
        End Try

        Return Result
    End Function


    Private disposedValue As Boolean
    ''' <summary>
    ''' The disposing branch is empty because the class owns nothing to release; the flag only
    ''' records that disposal happened.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Stops a finalizer from running for this object once it has been disposed.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

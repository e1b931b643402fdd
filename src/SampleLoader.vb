' Reads an XML capture file into a CapturedData value. Trigger and scale settings come from the
' first Profile element. Each Point element becomes a sequence number and value in a single trace.
' While reading the points, the loader tracks the smallest and largest value and the zero-based
' position where each first occurs. SampleFrequency is derived as sampleCount divided by
' timeRange. Any failure is caught and reported through ValidData instead of being thrown.
Imports System.Xml


Public Class SampleLoader
    Implements IDisposable

    Public Structure DataPoint
        Public Seq As Integer
        Public Val As Double
    End Structure

    ''' <summary>
    ''' One trace of points; loading puts exactly one into CapturedData.Traces.
    ''' </summary>
    Public Structure Points
        Public Value As List(Of DataPoint)
    End Structure


    Public Structure CapturedData
        Public Traces As List(Of Points)
        ''' <summary>
        ''' Most profile settings are kept as raw text; only triggerIndex, sampleCount and timeRange
        ''' are parsed.
        ''' </summary>
        Public triggerMode As String
        Public triggerKind As String
        Public triggerLevel As String
        Public triggerSensitivity As String
        Public attenuation As String
        Public voltageDiv As String
        Public timeDiv As String
        Public sampleDiv As String
        Public firmware As String
        Public fileNumber As String
        Public triggerIndex As Integer
        Public sampleCount As Integer
        Public timeRange As Double
        Public MinValue As Double
        Public MaxValue As Double
        ''' <summary>
        ''' Positions of the Point elements in document order, not their Seq values.
        ''' </summary>
        Public MinIndex As Integer
        Public MaxIndex As Integer
        Public SampleFrequency As Double
        Public ValidData As Boolean
        Public Filename As String
    End Structure

    Public Function LoadXMLFile(ByVal strFilename As String) As CapturedData
        Dim objXMLDoc As New XmlDocument
        Dim ReturnValue As CapturedData
        Dim DataList As XmlNodeList
        Dim ProfileList As XmlNodeList

        ' With no resolver, DTDs or external entities named in the file are not fetched while it
        ' loads.
        objXMLDoc.XmlResolver = Nothing

        Try
            ' Load our samples....
            objXMLDoc.Load(strFilename)
            ' Matches Point elements anywhere in the document, in document order.
            DataList = objXMLDoc.GetElementsByTagName(name:="Point")

            ProfileList = objXMLDoc.GetElementsByTagName(name:="Profile")

            ' Load the Data....

            Dim CurrentData As DataPoint = Nothing
            Dim CurrentTrace As Points = Nothing
            Dim CurrentNode As XmlNode
            Dim Count As Integer

            ReturnValue.Traces = New List(Of Points)
            ReturnValue.triggerMode = ProfileList(0).Item("triggerMode").InnerText
            ReturnValue.triggerKind = ProfileList(0).Item("triggerKind").InnerText
            ReturnValue.triggerLevel = ProfileList(0).Item("triggerLevel").InnerText
            ReturnValue.triggerSensitivity = ProfileList(0).Item("triggerSensitivity").InnerText
            ReturnValue.attenuation = ProfileList(0).Item("attenuation").InnerText
            ReturnValue.voltageDiv = ProfileList(0).Item("voltageDiv").InnerText
            ReturnValue.timeDiv = ProfileList(0).Item("timeDiv").InnerText
            ReturnValue.sampleDiv = ProfileList(0).Item("sampleDiv").InnerText
            ReturnValue.firmware = ProfileList(0).Item("firmware").InnerText
            ReturnValue.fileNumber = ProfileList(0).Item("fileNumber").InnerText
            ReturnValue.triggerIndex = CInt(ProfileList(0).Item("triggerIndex").InnerText)
            ReturnValue.sampleCount = CInt(ProfileList(0).Item("sampleCount").InnerText)
            ReturnValue.timeRange = CDbl(ProfileList(0).Item("timeRange").InnerText)
            ' For example, 4096 samples over 0.008 s give 512000 Hz. A timeRange of 0 with a
            ' nonzero count gives Infinity rather than an error.
            ReturnValue.SampleFrequency = ReturnValue.sampleCount / ReturnValue.timeRange
            ReturnValue.Filename = strFilename

            ' Starting at the opposite extremes lets the first point set both values. With no
            ' points, they stay at these extremes and both indexes stay 0.
            ReturnValue.MinValue = Double.MaxValue
            ReturnValue.MaxValue = Double.MinValue

            CurrentTrace.Value = New List(Of DataPoint)

            Count = 0
            For Each CurrentNode In DataList
                CurrentData = Nothing

                ' The first child is read as the sequence number and the last child as the value;
                ' their element names are never checked.
                CurrentData.Seq = CInt(CurrentNode.FirstChild.InnerText)
                CurrentData.Val = CDbl(CurrentNode.LastChild.InnerText)

                ' Strict comparisons keep the first occurrence when a value repeats.
                If CurrentData.Val < ReturnValue.MinValue Then
                    ReturnValue.MinValue = CurrentData.Val
                    ReturnValue.MinIndex = Count
                End If
                If CurrentData.Val > ReturnValue.MaxValue Then
                    ReturnValue.MaxValue = CurrentData.Val
                    ReturnValue.MaxIndex = Count
                End If

                CurrentTrace.Value.Add(CurrentData)

                Count += 1
            Next

            ' The trace is added only after every point parses, so a failure partway through
            ' leaves Traces empty.
            ReturnValue.Traces.Add(CurrentTrace)

            ReturnValue.ValidData = True

        Catch ex As Exception

            ' Profile fields set before the failure keep their values, so ValidData must be
            ' checked first.
            ReturnValue.ValidData = False

        End Try

        Return ReturnValue

    End Function

    Private disposedValue As Boolean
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
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

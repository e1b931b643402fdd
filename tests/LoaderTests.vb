''' <summary>
''' The rules that reading captures and settings files rests on.
''' </summary>
Public Class LoaderTests

    ''' <summary>
    ''' Expected numbers all come from the shared capture file in the output's data folder, so
    ''' editing that file changes them.
    ''' </summary>
    <Fact>
    Public Sub CaptureGivesSamplesExtremesAndSampleRate()
        Using sl As New SampleLoader
            Dim data As SampleLoader.CapturedData = sl.LoadXMLFile(Capture)
            Assert.True(data.ValidData)
            Assert.Equal(1, data.Traces.Count)
            Assert.Equal(16, data.Traces(0).Value.Count)
            Assert.Equal(15, data.Traces(0).Value(15).Seq)
            Assert.Equal(0.0015, data.Traces(0).Value(11).Val)
            ' MaxIndex and MinIndex are the list positions of the extremes, and the viewer's jump
            ' buttons land on the same 12 and 14.
            Assert.Equal(12, data.MaxIndex)
            Assert.Equal(14, data.MinIndex)
            ' The file's timeRange of 0.000016 s holds 16 samples, which gives one million hertz;
            ' the check is to six decimal places.
            Assert.Equal(1000000.0, data.SampleFrequency, 6)
        End Using
    End Sub

    <Theory>
    <InlineData("not xml at all")>
    <InlineData("<Capture><Point><Seq>0</Seq><Val>1</Val></Point></Capture>")>
    <InlineData("<sampleCount>16</sampleCount>|")>
    <InlineData("<Val>0.0015</Val>|<Val>high</Val>")>
    Public Sub BadCaptureIsNotValid(ByVal content As String)
        ' With a bar, the test finds and replaces text in the real capture, so only one field
        ' breaks, and an empty replacement deletes the sampleCount element. Without a bar, the
        ' text itself is written to a fresh temp file.
        Dim parts() As String = content.Split("|"c)
        Dim file As String = If(parts.Length = 2, CaptureWith(parts(0), parts(1)), Path.GetTempFileName())
        If parts.Length = 1 Then IO.File.WriteAllText(file, content)
        Using sl As New SampleLoader
            Assert.False(sl.LoadXMLFile(file).ValidData)
        End Using
    End Sub

    ''' <summary>
    ''' The cases are unreadable XML, a Settings element missing most of its fields, and an Offset
    ''' that is not a number.
    ''' </summary>
    <Theory>
    <InlineData("not xml at all")>
    <InlineData("<Document><Settings><Filename>a.xml</Filename><Offset>1</Offset></Settings></Document>")>
    <InlineData("<Document><Settings><Filename>a.xml</Filename><Offset>x</Offset><Position>1</Position><TimeRangeIndex>1</TimeRangeIndex><TimeMultiplier>1</TimeMultiplier><InputRangeIndex>1</InputRangeIndex><InputRangeMultiplier>1</InputRangeMultiplier></Settings></Document>")>
    Public Sub BadSettingsAreNotValid(ByVal content As String)
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllText(file, content)
        Using cl As New ConfigLoader
            Assert.False(cl.LoadXMLFile(file).ValidData)
        End Using
    End Sub
End Class

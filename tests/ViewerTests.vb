Imports System.Reflection
Imports System.Xml

''' <summary>
''' The viewer's jobs, each run through the form as a user runs it.
''' </summary>
Public Class ViewerTests
    ''' <summary>
    ''' Colours are compared as ARGB integers because Color equality also compares names, and pixels
    ''' read back from a bitmap never carry a name.
    ''' </summary>
    Private ReadOnly Lime As Integer = Color.Lime.ToArgb()
    Private ReadOnly TriggerColour As Integer = Color.LightGoldenrodYellow.ToArgb()

    <Fact>
    Public Sub StartOpensTheViewerWithGridScalesAndTwoTabs()
        ' OnCreateMainForm is protected, so reflection runs it to get the same form the program
        ' starts with. The flags reach MainForm whatever its visibility.
        Dim app As New Global.DSONanoQuadExportFileReader.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Using f As DSOXMLReader = CType(app.GetType().GetProperty("MainForm", flags Or BindingFlags.Public).GetValue(app), DSOXMLReader)
            f.StartPosition = FormStartPosition.Manual
            f.Show()
            Assert.Equal("DSO XML Data Reader", f.Text)
            Assert.Equal(2, f.TabControl1.TabPages.Count)
            Assert.Equal("1 uS Div", f.HScale.Text)
            Assert.Equal("1 mV Div", f.vScale.Text)
            ' Grab copies pixels from the screen, so the form must be shown and uncovered. Column
            ' 100 is a SlateGray division line, row 250 is the red zero line, and black is the
            ' background.
            Dim screen As Bitmap = Grab(f.Screen)
            Assert.Equal(Color.SlateGray.ToArgb(), screen.GetPixel(100, 20).ToArgb())
            Assert.Equal(Color.Red.ToArgb(), screen.GetPixel(50, 250).ToArgb())
            Assert.Equal(Color.Black.ToArgb(), screen.GetPixel(50, 20).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub OpenCaptureFillsTheProfileAndDrawsTraceAndTrigger()
        Using f As DSOXMLReader = Open(Capture)
            ' The title gains the opened path, and the profile boxes show the capture's trigger
            ' level text and its extremes.
            Assert.Equal("DSO XML Data Reader (" & Capture & ")", f.Text)
            Assert.Equal("16", f.txtSampleCount.Text)
            Assert.Equal("0.002V", f.txtTriggerLevel.Text)
            Assert.Equal(0.003, CDbl(f.txtMaxVal.Text))
            Assert.Equal(-0.004, CDbl(f.txtMinVal.Text))
            Dim screen As Bitmap = Grab(f.Screen)
            ' 1 mV is 100 pixels above the zero line at row 250; 2 mV puts the trigger at row 50.
            Assert.Equal(Lime, screen.GetPixel(50, 150).ToArgb())
            Assert.Equal(TriggerColour, screen.GetPixel(550, 50).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub AnalysisTabShowsSpectraOfA4096SampleCapture()
        Dim file As String = Path.GetTempFileName()
        Dim points As New Text.StringBuilder()
        For i As Integer = 0 To 4095
            points.AppendFormat("<Point><Seq>{0}</Seq><Val>{1}</Val></Point>", i, Math.Sin(2 * Math.PI * 10 * i / 4096))
        Next
        ' The test keeps the capture's header up to its first Point and sets sampleCount to 4096.
        ' It then appends ten sine cycles and closes the Capture element; 4096 is a power of two,
        ' so the spectrum uses every sample.
        IO.File.WriteAllText(file, IO.File.ReadAllText(Capture).Replace("<sampleCount>16<", "<sampleCount>4096<").Split({"<Point>"}, 2, StringSplitOptions.None)(0) & points.ToString() & "</Capture>")
        Using f As DSOXMLReader = Open(file)
            Dim bars As Color = f.AnalysisTraceColour1.BackColor
            ' Both spectra must draw at least one pixel in the bar colour shown on the analysis
            ' tab.
            Assert.True(CountColour(CType(f.FFTDisplayDecibel.Image, Bitmap), bars) > 0)
            Assert.True(CountColour(CType(f.FFTDisplayMagnitude.Image, Bitmap), bars) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub ViewControlsRescaleAndMoveTheTrace()
        Using f As DSOXMLReader = Open(Capture)
            f.Offset.Value = 300
            ' Setting Value does not raise Scroll, so the handler is raised by hand. Here 300
            ' steps show as 0.0005 V, which at 100 pixels a millivolt lifts the trace 50 rows,
            ' from 150 to 100.
            Raise(f.Offset, "OnScroll", EventArgs.Empty)
            Assert.Equal(Lime, Grab(f.Screen).GetPixel(50, 100).ToArgb())
            Assert.Equal(0.0005, CDbl(f.txtOffset.Text))
            f.StartPoint.Value = 5
            Raise(f.StartPoint, "OnScroll", EventArgs.Empty)
            Assert.Equal(0.000005, CDbl(f.txtTimeIndex.Text), 12)
            f.xScale.SelectedIndex = 1
            Assert.Equal("10 uS Div", f.HScale.Text)
            f.yScale.SelectedIndex = 3
            Assert.Equal("1 V Div", f.vScale.Text)
            ' A negative wheel delta turns the knob one step up, from 1 to 2, so 10 uS Div becomes
            ' 20.
            Raise(f.xScaleKnob, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 50, 50, -120))
            Assert.Equal("20 uS Div", f.HScale.Text)
            ' Dragging from the knob's top to its right edge is a quarter turn clockwise, which
            ' takes the multiplier from 1 to 4.
            Raise(f.yScaleKnob, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 0, 0))
            Raise(f.yScaleKnob, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 100, 50, 0))
            Raise(f.yScaleKnob, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 100, 50, 0))
            Assert.Equal("4 V Div", f.vScale.Text)
            Assert.Equal("4 V Div", f.txtYScaleKnobValue.Text)
            ' The knob's 4 carries over to the new range, giving 40 V Div.
            f.yScale.SelectedIndex = 4
            Assert.Equal("40 V Div", f.vScale.Text)
        End Using
        ' One sample a millisecond at 1 mS Div is one 100-pixel division a sample: samples 0 to 2
        ' (1 mV) lie on row 150 from x = 0 to 200.
        Using f As DSOXMLReader = Open(CaptureWith("<timeRange>0.000016<", "<timeRange>0.016<"))
            f.xScale.SelectedIndex = 3
            Assert.Equal(Lime, Grab(f.Screen).GetPixel(150, 150).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub JumpButtonsMoveTheStartPoint()
        Using f As DSOXMLReader = Open(Capture)
            ' Trigger find moves the start to sample 4, and at one sample a microsecond that reads
            ' as 4 µs.
            f.cmdTriggerFind.PerformClick()
            Assert.Equal(4, f.StartPoint.Value)
            Assert.Equal(0.000004, CDbl(f.txtTimeIndex.Text), 12)
            ' Sample 4 (0 V) now starts the trace, on the zero line.
            Assert.Equal(Lime, Grab(f.Screen).GetPixel(0, 250).ToArgb())
            ' The min and max jumps land on the same positions the loader reports as MinIndex and
            ' MaxIndex.
            f.cmdFindMin.PerformClick()
            Assert.Equal(14, f.StartPoint.Value)
            f.cmdFindMax.PerformClick()
            Assert.Equal(12, f.StartPoint.Value)
        End Using
        ' A maximum at the last sample stops at the slider's end, one sample before it.
        Using f As DSOXMLReader = Open(CaptureWith("<Seq>15</Seq><Val>0</Val>", "<Seq>15</Seq><Val>0.009</Val>"))
            ' For 16 samples the slider's maximum is 14, so the jump to sample 15 stops there.
            f.cmdFindMax.PerformClick()
            Assert.Equal(14, f.StartPoint.Value)
        End Using
    End Sub

    <Fact>
    Public Sub SaveSettingsWritesTheDataFileAndView()
        Dim file As String = Path.GetTempFileName()
        Using f As DSOXMLReader = Open(Capture)
            ' Saving reads the controls' current values, so Position, Offset and TimeRangeIndex
            ' echo what is set here, and both multipliers keep their starting value of 1.
            f.StartPoint.Value = 3
            f.Offset.Value = 300
            f.xScale.SelectedIndex = 1
            ' Choose fires the dialog's OK, which writes the file before the form is disposed.
            Choose(f.sfdConfig, file)
        End Using
        Dim doc As New XmlDocument()
        doc.Load(file)
        Dim settings As XmlNode = doc.SelectSingleNode("/Document/Settings")
        Assert.Equal(Capture, settings("Filename").InnerText)
        Assert.Equal("3", settings("Position").InnerText)
        Assert.Equal("300", settings("Offset").InnerText)
        Assert.Equal("1", settings("TimeRangeIndex").InnerText)
        Assert.Equal("1", settings("TimeMultiplier").InnerText)
        Assert.Equal("0", settings("InputRangeIndex").InnerText)
        Assert.Equal("1", settings("InputRangeMultiplier").InnerText)
    End Sub

    <Fact>
    Public Sub OpenSettingsReopensTheCaptureAndRestoresTheView()
        Dim file As String = Path.GetTempFileName()
        Using cl As New ConfigLoader
            cl.SaveXMLFile(file, New ConfigLoader.ConfigData With {.Filename = Capture, .Position = 12, .Offset = 300,
                .TimeRangeIndex = 2, .TimeMultiplier = 3, .InputRangeIndex = 1, .InputRangeMultiplier = 2})
        End Using
        Using f As DSOXMLReader = Open()
            ' Choosing a settings file also loads the capture it names, so the profile fills just
            ' as when that capture is opened directly.
            Choose(f.ofdConfig, file)
            Assert.Equal("16", f.txtSampleCount.Text)
            Assert.Equal("DSO XML Data Reader (" & Capture & ")", f.Text)
            Assert.Equal(12, f.StartPoint.Value)
            Assert.Equal(300, f.Offset.Value)
            Assert.Equal(3, f.xScaleKnob.value)
            Assert.Equal(2, f.yScaleKnob.value)
            ' Time range 2 is 100 uS times multiplier 3, and input range 1 is 10 mV times 2.
            Assert.Equal("300 uS Div", f.HScale.Text)
            Assert.Equal("20 mV Div", f.vScale.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BadCaptureDrawsNothing()
        ' Deleting sampleCount makes the loader reject the capture. The form then leaves its boxes
        ' empty, sets no spectrum image and draws no trace.
        Using f As DSOXMLReader = Open(CaptureWith("<sampleCount>16</sampleCount>", ""))
            Assert.Equal("", f.txtSampleCount.Text)
            Assert.Null(f.FFTDisplayDecibel.Image)
            Assert.Equal(0, CountColour(Grab(f.Screen), Color.Lime))
        End Using
    End Sub

    <Theory>
    <InlineData("2mV", 50)>
    <InlineData("500uV", 200)>
    <InlineData("-1mV", 350)>
    Public Sub TriggerLineSitsAtItsLevel(ByVal level As String, ByVal row As Integer)
        Using f As DSOXMLReader = Open(CaptureWith("0.002V", level))
            Dim screen As Bitmap = Grab(f.Screen)
            Assert.Equal(TriggerColour, screen.GetPixel(550, row).ToArgb())
        End Using
    End Sub
End Class

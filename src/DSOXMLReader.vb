' A Windows Forms viewer for oscilloscope captures stored as XML. A SampleLoader fills a
' CapturedData record, which feeds the header text boxes, a time-domain plot drawn directly onto
' the Screen control and per-trace FFT plots. The scale selectors, knobs, scroll bars and find
' buttons only change how the held capture is redrawn, and each of their handlers calls DrawGrid
' before DrawTrace because DrawGrid clears the surface. A ConfigLoader reads and writes view
' settings held in moConfigData; loading settings reopens the capture they name and reapplies the
' saved view. Errors in each step are shown in a message box rather than raised.
Imports GDI = System.Drawing.Graphics
Imports Drawing = System.Drawing
Imports Windows = System.Windows.Forms
Imports System.IO
Imports DSONanoQuadExportFileReader.SampleLoader
Imports DSONanoQuadExportFileReader.FFT
Imports DSONanoQuadExportFileReader.RenderEngine
Imports DSONanoQuadExportFileReader.ConfigLoader

Public Class DSOXMLReader
    ''' <summary>
    ''' The capture on display. Each load replaces it whole. Every draw routine reads it, and saving
    ''' settings stores its Filename.
    ''' </summary>
    Private moCapturedData As CapturedData = New CapturedData
    ''' <summary>
    ''' Settings from the last config load. Saving overwrites its fields from the current controls
    ''' before writing them.
    ''' </summary>
    Private moConfigData As ConfigData = New ConfigData


    Private Sub DisplayProfileData()

        Try
            txtTriggerMode.Text = moCapturedData.triggerMode
            txtTriggerKind.Text = moCapturedData.triggerKind
            txtTriggerLevel.Text = moCapturedData.triggerLevel
            txtTriggerSensitivity.Text = moCapturedData.triggerSensitivity
            txtAttenuation.Text = moCapturedData.attenuation
            txtVoltDiv.Text = moCapturedData.voltageDiv
            txtTimeDiv.Text = moCapturedData.timeDiv
            txtSampleDiv.Text = moCapturedData.sampleDiv
            txtFirmware.Text = moCapturedData.firmware
            txtFileNumber.Text = moCapturedData.fileNumber
            txtTriggerIndex.Text = moCapturedData.triggerIndex.ToString
            txtSampleCount.Text = moCapturedData.sampleCount.ToString
            txtTimeRange.Text = moCapturedData.timeRange.ToString
            ' Capping the start index at sampleCount - 2 keeps at least two samples to the right
            ' of it. For example, 1000 samples give a maximum of 998.
            StartPoint.Maximum = moCapturedData.sampleCount - 2
            ' Each newly shown capture starts drawing from its first sample.
            StartPoint.Value = 0
            txtMaxVal.Text = moCapturedData.MaxValue.ToString
            txtMinVal.Text = moCapturedData.MinValue.ToString
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Reopens the capture named in the settings, if that file exists, then restores the start
    ''' position, offset, scale indices and knob values. Setting SelectedIndex raises the selectors'
    ''' change handlers, which redraw with the restored scales.
    ''' </summary>
    Private Sub UpdateSettings()

        Try
            ' If the file is missing, the current capture and window title stay as they are, but
            ' the saved view is still applied to that capture.
            If System.IO.File.Exists(moConfigData.Filename) Then
                Using sl As New SampleLoader
                    moCapturedData = sl.LoadXMLFile(moConfigData.Filename)
                End Using
                If moCapturedData.ValidData Then
                    DisplayProfileData()
                    DrawGrid()
                    DrawTrace()
                    DrawFFT()
                End If
                Me.Text = "DSO XML Data Reader (" & moConfigData.Filename & ")"
            End If
            ' A saved position or offset outside a control's current range throws. The empty Catch
            ' skips the rest of these two lines, so the scale settings below are still applied.
            Try
                StartPoint.Value = moConfigData.Position
                Offset.Value = moConfigData.Offset
            Catch
            End Try
            xScale.SelectedIndex = moConfigData.TimeRangeIndex
            xScaleKnob.value = moConfigData.TimeMultiplier
            yScale.SelectedIndex = moConfigData.InputRangeIndex
            yScaleKnob.value = moConfigData.InputRangeMultiplier
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Maps each sample onto a 1000 by 500 pixel area: y = 500 - (volts * scale_mili + Offset), and
    ''' x starts at 0 at sample StartPoint and moves right per sample. Afterwards it draws a
    ''' horizontal line at the trigger level.
    ''' </summary>
    Private Sub DrawTrace()
        Dim StartX As Double
        Dim StartY As Integer
        Dim StepX As Double
        Dim EndX As Double
        Dim EndY As Integer
        Dim scale_mili, scale_micro As Double
        Dim thiscolor As Drawing.Color
        Dim color_index As Integer
        Dim dp As Points


        Try
            ' Fewer than two samples draws nothing and leaves the time and offset boxes unchanged.
            If moCapturedData.sampleCount > 1 Then

                ' Seconds per sample. For example, a timeRange of 0.001 over 1000 samples gives
                ' 1E-6.
                StepX = moCapturedData.timeRange / moCapturedData.sampleCount

                ' Base factors are pixels per second horizontally and pixels per volt vertically.
                ' Each step up a selector's index divides the factor by ten, and an index outside
                ' 0 to 5 keeps the base.
                scale_micro = 1000000.0
                scale_mili = 1000.0

                color_index = 0

                ' With index 2 and a knob value of 1, 0.1 V spans 100 pixels, one grid division,
                ' which matches the "100 mV Div" label that DrawGrid builds. Index 0 gives 1E5
                ' pixels per volt, so 1 mV spans a division.
                Select Case yScale.SelectedIndex
                    Case 0
                        scale_mili *= 100
                    Case 1
                        scale_mili *= 10
                    Case 2
                        scale_mili *= 1
                    Case 3
                        scale_mili /= 10
                    Case 4
                        scale_mili /= 100
                    Case 5
                        scale_mili /= 1000
                End Select

                ' Index 0 gives 1E8 pixels per second, so 1 us spans the 100-pixel division
                ' labelled "1 uS Div". Index 2 gives 100 us per division.
                Select Case xScale.SelectedIndex
                    Case 0
                        scale_micro *= 100
                    Case 1
                        scale_micro *= 10
                    Case 2
                        scale_micro *= 1
                    Case 3
                        scale_micro /= 10
                    Case 4
                        scale_micro /= 100
                    Case 5
                        scale_micro /= 1000
                End Select

                ' The knob divides both factors, so a knob value of 2 at y index 2 puts 200 mV in
                ' each division, matching the "200 mV Div" label.
                scale_micro /= xScaleKnob.value
                scale_mili /= yScaleKnob.value
                ' Drawing goes straight to the control through CreateGraphics and does not
                ' persist, which is why the Paint and Invalidated handlers redraw everything.
                Using g As Drawing.Graphics = Screen.CreateGraphics

                    For Each dp In moCapturedData.Traces

                        ' Colour follows each trace's position in Traces. A fifth or later trace
                        ' keeps the fourth colour, because thiscolor is left unchanged.
                        Select Case color_index
                            Case 0
                                thiscolor = ScopeTraceColour1.BackColor
                            Case 1
                                thiscolor = ScopeTraceColour2.BackColor
                            Case 2
                                thiscolor = ScopeTraceColour3.BackColor
                            Case 3
                                thiscolor = ScopeTraceColour4.BackColor
                        End Select

                        Using trace As New Drawing.Pen(thiscolor, 1)

                            ' The value is subtracted from 500 because GDI y grows downward. For
                            ' example, 0.05 V at a scale of 1000 with Offset 250 gives 500 - (50 +
                            ' 250) = 200.
                            StartY = 500 - (CInt(dp.Value(StartPoint.Value).Val * scale_mili) + Offset.Value)
                            ' StartX and EndX both begin at 0, so the first segment has zero
                            ' length and only sets up the starting point.
                            StartX = 0
                            EndX = 0

                            For i As Integer = StartPoint.Value To moCapturedData.sampleCount - 1

                                ' Once x reaches 1000 pixels, the loop runs on to the last sample
                                ' but draws nothing more.
                                If StartX < 1000 Then
                                    EndY = 500 - (CInt(dp.Value(i).Val * scale_mili) + Offset.Value)
                                    g.DrawLine(trace, CInt(StartX), StartY, CInt(EndX), EndY)

                                    ' x advances by scale_micro * StepX pixels per sample. With
                                    ' xScale index 2, knob 1 and StepX 1E-6: 1E6 * 1E-6 = 1 pixel
                                    ' per sample.
                                    StartX = EndX : StartY = EndY : EndX += scale_micro * StepX
                                End If
                            Next i
                        End Using
                        color_index += 1

                    Next

                    Using triggerPen As New Drawing.Pen(Drawing.Brushes.LightGoldenrodYellow, 1)
                        ' The trigger text is converted to millivolts, then to volts, so it uses
                        ' the same mapping as the samples. A trigger string that cannot be parsed
                        ' gives 0 V here.
                        Dim trigger_in_volts As Double = GetTriggerIn_mV(moCapturedData.triggerLevel) / 1000
                        ' This is not wrapped in CInt; assigning the Double result to the Integer
                        ' EndY rounds it.
                        EndY = 500 - ((trigger_in_volts * scale_mili) + Offset.Value)
                        g.DrawLine(triggerPen, 0, EndY, 1000, EndY)
                    End Using
                End Using
                ' The time of the leftmost drawn sample. For example, start 300 at 1E-6 s per
                ' sample gives 0.0003.
                txtTimeIndex.Text = (StartPoint.Value * StepX).ToString
                ' This is minus the voltage that maps to row 250, the vertical middle. For
                ' example, Offset 350 at a scale of 1000 gives 0.1, and Offset 250 gives 0.
                txtOffset.Text = (-((250 - Offset.Value) / scale_mili)).ToString

            End If
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Reads a leading minus sign, digits and dots as the number and the rest as the unit. A unit
    ''' not listed gives 0. An empty or non-numeric string makes CDbl throw, so a message is shown
    ''' and 0 is returned.
    ''' </summary>
    Private Function GetTriggerIn_mV(ByVal strTrigger As String) As Double
        Dim number As String = String.Empty
        Dim Letter As String = String.Empty
        Dim digit As String
        Dim i As Integer
        Dim multiplier As Double

        GetTriggerIn_mV = 0
        digit = String.Empty
        i = 0


        Try
            For i = 0 To Len(strTrigger) - 1
                digit = strTrigger.Substring(i, 1)
                ' A minus sign counts only as the first character. Each single character is tested
                ' on its own, so digits and dots are gathered in order until the first other
                ' character.
                If IsNumeric(digit) OrElse digit = "." OrElse (i = 0 AndAlso digit = "-") Then
                    number &= digit
                Else
                    Exit For
                End If
            Next
            ' If every character was numeric, the loop leaves i at the string's length and the
            ' unit is empty. For example, "500" has no unit and yields 0.
            Letter = strTrigger.Substring(i)

            'calculate the muliplier
            multiplier = 0
            ' The unit is trimmed and compared without regard to case, so "20 mV", "20mv" and
            ' "-1.5V" give 20, 20 and -1500.
            Select Case Letter.Trim.ToUpper
                Case "UV" : multiplier = 0.001
                Case "MV" : multiplier = 1
                Case "V" : multiplier = 1000
            End Select

            'return as double
            GetTriggerIn_mV = CDbl(number) * multiplier
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Function

    ''' <summary>
    ''' For each trace, copies the samples into buffer, transforms them and plots the decibel and
    ''' magnitude spectra on two display controls. Colours come from the analysis swatches by trace
    ''' position, as in DrawTrace. It runs only when a capture loads, not when the scales change.
    ''' </summary>
    Private Sub DrawFFT()
        Dim color_index As Integer
        Dim thiscolor As System.Drawing.Color
        ' A VB array bound is the last index, so this holds sampleCount values.
        Dim buffer(moCapturedData.sampleCount - 1) As Double
        Dim i As Integer

        'copy over the data to the buffer for FFT
        color_index = 0
        Try
            For Each dp As Points In moCapturedData.Traces

                Select Case color_index
                    Case 0
                        thiscolor = AnalysisTraceColour1.BackColor
                    Case 1
                        thiscolor = AnalysisTraceColour2.BackColor
                    Case 2
                        thiscolor = AnalysisTraceColour3.BackColor
                    Case 3
                        thiscolor = AnalysisTraceColour4.BackColor
                End Select
                ' buffer is shared by all traces, and each pass overwrites every entry before the
                ' transform.
                For i = 0 To moCapturedData.sampleCount - 1
                    buffer(i) = dp.Value(i).Val
                Next
                Dim spectrum As FFTResults = Transform(buffer)
                ' The sample rate passed is sampleCount / timeRange. For example, 1000 samples
                ' over 0.001 s gives 1E6 samples per second.
                RenderFrequencyDomain(FFTDisplayDecibel, moCapturedData.sampleCount / moCapturedData.timeRange, spectrum.Decibel, thiscolor)
                RenderFrequencyDomain(FFTDisplayMagnitude, moCapturedData.sampleCount / moCapturedData.timeRange, spectrum.Magnitude, thiscolor)

                color_index += 1

            Next
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Clears Screen to black, draws the 100-pixel grid and the red zero line, and writes the
    ''' per-division labels. It must run before DrawTrace, because the clear erases any trace
    ''' already drawn.
    ''' </summary>
    Private Sub DrawGrid()
        Dim xscale_unit As String
        Dim yscale_unit As String
        Dim x, y As Integer


            Try
                Using g As GDI = Screen.CreateGraphics()
                    g.Clear(Drawing.Color.Black)
                    Using GridPen As New Drawing.Pen(Drawing.Brushes.SlateGray, 1)
                        'Draw Verical SLateGray Grid
                        For x = 100 To 900 Step 100
                            g.DrawLine(GridPen, x, 0, x, 500)
                        Next
                        For y = 50 To 450 Step 100
                            g.DrawLine(GridPen, 0, y, 1000, y)
                        Next
                    End Using

                    Using ZeroPen As New Drawing.Pen(Drawing.Brushes.Red, 1)
                        ' This row matches where DrawTrace puts a 0 V sample: 500 - (0 + Offset).
                        g.DrawLine(ZeroPen, 0, 500 - Offset.Value, 1000, 500 - Offset.Value)
                    End Using
                End Using


                xscale_unit = String.Empty
                yscale_unit = String.Empty
                ' With nothing selected, the suffix stays empty and the label shows only the knob
                ' value.
                If Not (yScale.SelectedItem Is Nothing) Then
                    Select Case yScale.SelectedIndex
                        Case 0 : yscale_unit = " mV Div"
                        Case 1 : yscale_unit = "0 mV Div"
                        Case 2 : yscale_unit = "00 mV Div"
                        Case 3 : yscale_unit = " V Div"
                        Case 4 : yscale_unit = "0 V Div"
                        Case 5 : yscale_unit = "00 V Div"
                    End Select
                End If
                If Not (xScale.SelectedItem Is Nothing) Then
                    Select Case xScale.SelectedIndex
                        Case 0 : xscale_unit = " uS Div"
                        Case 1 : xscale_unit = "0 uS Div"
                        Case 2 : xscale_unit = "00 uS Div"
                        Case 3 : xscale_unit = " mS Div"
                        Case 4 : xscale_unit = "0 mS Div"
                        Case 5 : xscale_unit = "00 mS Div"
                    End Select
                End If
                ' The knob value goes in front of the suffix, so a knob value of 2 with "00 mV
                ' Div" reads "200 mV Div".
                txtYScaleKnobValue.Text = yScaleKnob.value.ToString & yscale_unit
                vScale.Text = txtYScaleKnobValue.Text
                txtXScaleKnobValue.Text = xScaleKnob.value.ToString & xscale_unit
                HScale.Text = txtXScaleKnobValue.Text
            Catch ex As Exception
                MsgBox(ex.Message())
            End Try
    End Sub

    ''' <summary>
    ''' Setting both indices raises their change handlers, which draw the grid before any capture is
    ''' loaded. The third tab page is then removed from the control.
    ''' </summary>
    Private Sub DSOXMLReader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        xScale.SelectedIndex = 0
        yScale.SelectedIndex = 0
        DrawGrid()
        TabControl1.TabPages.Remove(TabControl1.TabPages(2))
    End Sub

    ''' <summary>
    ''' The selector, scroll, knob and find handlers below all redraw grid then trace using the
    ''' current control values.
    ''' </summary>
    Private Sub xScale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xScale.SelectedIndexChanged
        DrawGrid()
        DrawTrace()
    End Sub

    Private Sub yScale_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yScale.SelectedIndexChanged
        DrawGrid()
        DrawTrace()
    End Sub

    Private Sub Offset_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset.Scroll
        DrawGrid()
        DrawTrace()
    End Sub

    Private Sub StartPoint_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartPoint.Scroll
        DrawGrid()
        DrawTrace()
    End Sub

    ''' <summary>
    ''' The swatch's BackColor is where the chosen colour is stored. The new colour appears only at
    ''' the next redraw, since this handler does not redraw.
    ''' </summary>
    Private Sub cmdScopeTraceColour1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScopeTraceColour1.Click
        ColorDialog1.Color = ScopeTraceColour1.BackColor
        ColorDialog1.ShowDialog()
        ScopeTraceColour1.BackColor = ColorDialog1.Color
    End Sub

    Private Sub cmdScopeTraceColour2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScopeTraceColour2.Click
        ColorDialog1.Color = ScopeTraceColour2.BackColor
        ColorDialog1.ShowDialog()
        ScopeTraceColour2.BackColor = ColorDialog1.Color
    End Sub

    Private Sub cmdScopeTraceColour3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScopeTraceColour3.Click
        ColorDialog1.Color = ScopeTraceColour3.BackColor
        ColorDialog1.ShowDialog()
        ScopeTraceColour3.BackColor = ColorDialog1.Color
    End Sub

    Private Sub cmdScopeTraceColour4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScopeTraceColour4.Click
        ColorDialog1.Color = ScopeTraceColour4.BackColor
        ColorDialog1.ShowDialog()
        ScopeTraceColour4.BackColor = ColorDialog1.Color
    End Sub

    Private Sub cmdAnalysisTraceColour1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalysisTraceColour1.Click
        ColorDialog1.Color = AnalysisTraceColour1.BackColor
        ColorDialog1.ShowDialog()
        AnalysisTraceColour1.BackColor = ColorDialog1.Color
    End Sub

    Private Sub cmdAnalysisTraceColour2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalysisTraceColour2.Click
        ColorDialog1.Color = AnalysisTraceColour2.BackColor
        ColorDialog1.ShowDialog()
        AnalysisTraceColour2.BackColor = ColorDialog1.Color
    End Sub

    Private Sub cmdAnalysisTraceColour3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalysisTraceColour3.Click
        ColorDialog1.Color = AnalysisTraceColour3.BackColor
        ColorDialog1.ShowDialog()
        AnalysisTraceColour3.BackColor = ColorDialog1.Color
    End Sub

    Private Sub cmdAnalysisTraceColour4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnalysisTraceColour4.Click
        ColorDialog1.Color = AnalysisTraceColour4.BackColor
        ColorDialog1.ShowDialog()
        AnalysisTraceColour4.BackColor = ColorDialog1.Color
    End Sub

    Private Sub cmdFindMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindMin.Click
        ' The index is clamped because a scroll bar Value above Maximum throws. For example, a
        ' minimum at sample 999 of 1000 gives 998.
        StartPoint.Value = Math.Min(moCapturedData.MinIndex, StartPoint.Maximum)
        DrawGrid()
        DrawTrace()
    End Sub

    Private Sub cmdFindMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindMax.Click
        StartPoint.Value = Math.Min(moCapturedData.MaxIndex, StartPoint.Maximum)
        DrawGrid()
        DrawTrace()
    End Sub

    ''' <summary>
    ''' Both this and Screen_Paint redraw because output drawn with CreateGraphics is lost whenever
    ''' the control repaints.
    ''' </summary>
    Private Sub Screen_Invalidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles Screen.Invalidated
        DrawGrid()
        DrawTrace()

    End Sub

    Private Sub Screen_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Screen.Paint
        DrawGrid()
        DrawTrace()

    End Sub

    Private Sub cmdTriggerFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTriggerFind.Click
        StartPoint.Value = Math.Min(moCapturedData.triggerIndex, StartPoint.Maximum)
        DrawGrid()
        DrawTrace()

    End Sub

    Private Sub XScaleKnob_ValueChanged(ByVal Value As Integer) Handles xScaleKnob.ValueChanged
        DrawGrid()
        DrawTrace()
    End Sub

    Private Sub YScaleKnob_ValueChanged(ByVal Value As Integer) Handles yScaleKnob.ValueChanged
        DrawGrid()
        DrawTrace()

    End Sub

    ''' <summary>
    ''' The capture is loaded in the dialog's FileOk handler, not here.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ofdData.ShowDialog()

    End Sub

    ''' <summary>
    ''' The window title changes even when the loaded data is not valid. Invalidate triggers another
    ''' grid and trace redraw through the handlers above.
    ''' </summary>
    Private Sub ofdData_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofdData.FileOk
        Try
            Using sl As New SampleLoader
                moCapturedData = sl.LoadXMLFile(ofdData.FileName)
            End Using
            If moCapturedData.ValidData Then
                DisplayProfileData()
                DrawGrid()
                DrawTrace()
                DrawFFT()
            End If
            Me.Text = "DSO XML Data Reader (" & ofdData.FileName & ")"
            Screen.Invalidate()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Settings are applied only when the config loader marks them valid.
    ''' </summary>
    Private Sub ofdConfig_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofdConfig.FileOk
        Try
            Using cl As New ConfigLoader
                moConfigData = cl.LoadXMLFile(ofdConfig.FileName)
            End Using
            If moConfigData.ValidData Then
                UpdateSettings()
            End If

            Screen.Invalidate()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        ofdConfig.ShowDialog()

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        sfdConfig.ShowDialog()

    End Sub

    ''' <summary>
    ''' Copies the current view into moConfigData before writing. The capture's file name is stored,
    ''' so loading these settings later reopens that capture.
    ''' </summary>
    Private Sub sfdConfig_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles sfdConfig.FileOk

        Try
            Using cl As New ConfigLoader
                moConfigData.Filename = moCapturedData.Filename
                moConfigData.Position = StartPoint.Value
                moConfigData.Offset = Offset.Value
                moConfigData.TimeRangeIndex = xScale.SelectedIndex
                moConfigData.TimeMultiplier = xScaleKnob.value
                moConfigData.InputRangeIndex = yScale.SelectedIndex
                moConfigData.InputRangeMultiplier = yScaleKnob.value
                cl.SaveXMLFile(sfdConfig.FileName, moConfigData)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    ''' <summary>
    ''' Sends Alt+PrintScreen to copy the active window to the clipboard, with DoEvents calls to let
    ''' the key press be handled before the clipboard is read. The bitmap is copied so it survives
    ''' disposal of the clipboard image. If the clipboard holds no bitmap, the copy fails and a
    ''' message box reports it.
    ''' </summary>
    Private Sub SaveImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageToolStripMenuItem.Click
        Dim object_data As IDataObject
        Dim image_data As Drawing.Bitmap
        Try
            SendKeys.Send("%{PRTSC}")
            Application.DoEvents()
            object_data = Windows.Clipboard.GetDataObject()
            Application.DoEvents()
            Using clipboard_image As Drawing.Bitmap = CType(object_data.GetData(DataFormats.Bitmap), Drawing.Bitmap)
                image_data = New Drawing.Bitmap(clipboard_image)
            End Using
            Application.DoEvents()
            ' Each image goes into Data Sample beside the program, named by the time it was saved.
            Dim folder As String = Path.Combine(Application.StartupPath, "Data Sample")
            Directory.CreateDirectory(folder)
            ' Names have one-second resolution, so two saves in the same second share a name.
            image_data.Save(Path.Combine(folder, "Test " & Now.ToString("yyyyMMdd HHmmss") & ".bmp"), Drawing.Imaging.ImageFormat.Bmp)
            image_data.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Sub

End Class

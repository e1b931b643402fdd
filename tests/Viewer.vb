Imports System.ComponentModel
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the viewer on the display and raises the events that only a user's action raises.
''' </summary>
Module Viewer
    Public ReadOnly Capture As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "capture.xml")

    Function Open(Optional ByVal capturePath As String = Nothing) As DSOXMLReader
        ' At the screen's corner: windows placed one below another leave the screen after a dozen.
        Dim f As New DSOXMLReader() With {.StartPosition = FormStartPosition.Manual}
        f.Show()
        Application.DoEvents()
        If capturePath IsNot Nothing Then Choose(f.ofdData, capturePath)
        Return f
    End Function

    ''' <summary>What pressing OK in a file dialog on that file does.</summary>
    Sub Choose(ByVal dialog As FileDialog, ByVal file As String)
        dialog.FileName = file
        Raise(dialog, "OnFileOk", New CancelEventArgs())
    End Sub

    Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
        Application.DoEvents()
    End Sub

    ''' <summary>The control's pixels as they are on the screen.</summary>
    Function Grab(ByVal c As Control) As Bitmap
        Application.DoEvents()
        Dim bm As New Bitmap(c.Width, c.Height)
        Using g As Graphics = Graphics.FromImage(bm)
            g.CopyFromScreen(c.PointToScreen(Point.Empty), Point.Empty, c.Size)
        End Using
        Return bm
    End Function

    Function CountColour(ByVal bm As Bitmap, ByVal colour As Color) As Integer
        For x As Integer = 0 To bm.Width - 1
            For y As Integer = 0 To bm.Height - 1
                If bm.GetPixel(x, y).ToArgb() = colour.ToArgb() Then CountColour += 1
            Next
        Next
    End Function

    ''' <summary>A copy of the test capture with one piece of text replaced.</summary>
    Function CaptureWith(ByVal find As String, ByVal replacement As String) As String
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllText(file, IO.File.ReadAllText(Capture).Replace(find, replacement))
        Return file
    End Function
End Module

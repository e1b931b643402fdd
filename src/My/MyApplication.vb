Namespace My

    ' The compiler's My template (MyType WindowsForms) supplies Main, which runs this class.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DSONanoQuadExportFileReader.DSOXMLReader
        End Sub
    End Class

End Namespace

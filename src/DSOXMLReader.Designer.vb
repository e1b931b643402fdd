<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DSOXMLReader
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSOXMLReader))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurationFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ofdData = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtFileNumber = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtAttenuation = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtFirmware = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSampleDiv = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtVoltDiv = New System.Windows.Forms.Label()
        Me.txtTimeDiv = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmdTriggerFind = New System.Windows.Forms.Button()
        Me.ButtonFaces = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdFindMin = New System.Windows.Forms.Button()
        Me.cmdFindMax = New System.Windows.Forms.Button()
        Me.txtMinVal = New System.Windows.Forms.Label()
        Me.txtMaxVal = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSampleCount = New System.Windows.Forms.Label()
        Me.txtTimeRange = New System.Windows.Forms.Label()
        Me.txtTriggerIndex = New System.Windows.Forms.Label()
        Me.txtTriggerSensitivity = New System.Windows.Forms.Label()
        Me.txtTriggerLevel = New System.Windows.Forms.Label()
        Me.txtTriggerKind = New System.Windows.Forms.Label()
        Me.txtTriggerMode = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StartPoint = New System.Windows.Forms.TrackBar()
        Me.HScale = New System.Windows.Forms.Label()
        Me.Offset = New System.Windows.Forms.TrackBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtYScaleKnobValue = New System.Windows.Forms.Label()
        Me.txtXScaleKnobValue = New System.Windows.Forms.Label()
        Me.yScaleKnob = New DSONanoQuadExportFileReader.RotaryKnob()
        Me.xScaleKnob = New DSONanoQuadExportFileReader.RotaryKnob()
        Me.txtTimeIndex = New System.Windows.Forms.Label()
        Me.xScale = New System.Windows.Forms.ComboBox()
        Me.lblIndex = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtOffset = New System.Windows.Forms.Label()
        Me.yScale = New System.Windows.Forms.ComboBox()
        Me.lblOffset = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Screen = New System.Windows.Forms.Panel()
        Me.VerticalLabel3 = New DSONanoQuadExportFileReader.VerticalLabel()
        Me.vScale = New DSONanoQuadExportFileReader.VerticalLabel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FFTDisplayMagnitude = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FFTDisplayDecibel = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.InputType4 = New System.Windows.Forms.ComboBox()
        Me.lbInput4 = New System.Windows.Forms.Label()
        Me.AnalysisTraceColour4 = New System.Windows.Forms.Panel()
        Me.ScopeTraceColour4 = New System.Windows.Forms.Panel()
        Me.cmdAnalysisTraceColour4 = New System.Windows.Forms.Button()
        Me.cmdScopeTraceColour4 = New System.Windows.Forms.Button()
        Me.lblTrace4 = New System.Windows.Forms.Label()
        Me.ShowTrace4 = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.InputType3 = New System.Windows.Forms.ComboBox()
        Me.lbInput3 = New System.Windows.Forms.Label()
        Me.AnalysisTraceColour3 = New System.Windows.Forms.Panel()
        Me.ScopeTraceColour3 = New System.Windows.Forms.Panel()
        Me.cmdAnalysisTraceColour3 = New System.Windows.Forms.Button()
        Me.cmdScopeTraceColour3 = New System.Windows.Forms.Button()
        Me.lblTrace3 = New System.Windows.Forms.Label()
        Me.ShowTrace3 = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.InputType2 = New System.Windows.Forms.ComboBox()
        Me.lbInput2 = New System.Windows.Forms.Label()
        Me.AnalysisTraceColour2 = New System.Windows.Forms.Panel()
        Me.ScopeTraceColour2 = New System.Windows.Forms.Panel()
        Me.cmdAnalysisTraceColour2 = New System.Windows.Forms.Button()
        Me.cmdScopeTraceColour2 = New System.Windows.Forms.Button()
        Me.lblTrace2 = New System.Windows.Forms.Label()
        Me.ShowTrace2 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.InputType1 = New System.Windows.Forms.ComboBox()
        Me.lbInput1 = New System.Windows.Forms.Label()
        Me.AnalysisTraceColour1 = New System.Windows.Forms.Panel()
        Me.ScopeTraceColour1 = New System.Windows.Forms.Panel()
        Me.cmdAnalysisTraceColour1 = New System.Windows.Forms.Button()
        Me.cmdScopeTraceColour1 = New System.Windows.Forms.Button()
        Me.lblTrace1 = New System.Windows.Forms.Label()
        Me.ShowTrace1 = New System.Windows.Forms.CheckBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.sfdConfig = New System.Windows.Forms.SaveFileDialog()
        Me.ofdConfig = New System.Windows.Forms.OpenFileDialog()
        Me.MainMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.StartPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.FFTDisplayMagnitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FFTDisplayDecibel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Open, Me.ConfigurationFilesToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(1203, 24)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MenuStrip1"
        '
        'Open
        '
        Me.Open.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveImageToolStripMenuItem})
        Me.Open.Name = "Open"
        Me.Open.Size = New System.Drawing.Size(35, 20)
        Me.Open.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveImageToolStripMenuItem
        '
        Me.SaveImageToolStripMenuItem.Name = "SaveImageToolStripMenuItem"
        Me.SaveImageToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveImageToolStripMenuItem.Text = "Save Image"
        '
        'ConfigurationFilesToolStripMenuItem
        '
        Me.ConfigurationFilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem1, Me.SaveToolStripMenuItem})
        Me.ConfigurationFilesToolStripMenuItem.Name = "ConfigurationFilesToolStripMenuItem"
        Me.ConfigurationFilesToolStripMenuItem.Size = New System.Drawing.Size(108, 20)
        Me.ConfigurationFilesToolStripMenuItem.Text = "Configuration Files"
        '
        'OpenToolStripMenuItem1
        '
        Me.OpenToolStripMenuItem1.Name = "OpenToolStripMenuItem1"
        Me.OpenToolStripMenuItem1.Size = New System.Drawing.Size(111, 22)
        Me.OpenToolStripMenuItem1.Text = "Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ofdData
        '
        Me.ofdData.DefaultExt = "XML"
        Me.ofdData.FilterIndex = 0
        Me.ofdData.Title = "Open DSO XML Data File"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtFileNumber)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtAttenuation)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.txtFirmware)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txtSampleDiv)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtVoltDiv)
        Me.Panel1.Controls.Add(Me.txtTimeDiv)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.cmdTriggerFind)
        Me.Panel1.Controls.Add(Me.cmdFindMin)
        Me.Panel1.Controls.Add(Me.cmdFindMax)
        Me.Panel1.Controls.Add(Me.txtMinVal)
        Me.Panel1.Controls.Add(Me.txtMaxVal)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtSampleCount)
        Me.Panel1.Controls.Add(Me.txtTimeRange)
        Me.Panel1.Controls.Add(Me.txtTriggerIndex)
        Me.Panel1.Controls.Add(Me.txtTriggerSensitivity)
        Me.Panel1.Controls.Add(Me.txtTriggerLevel)
        Me.Panel1.Controls.Add(Me.txtTriggerKind)
        Me.Panel1.Controls.Add(Me.txtTriggerMode)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(1, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1192, 110)
        Me.Panel1.TabIndex = 1
        '
        'txtFileNumber
        '
        Me.txtFileNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFileNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFileNumber.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileNumber.ForeColor = System.Drawing.Color.IndianRed
        Me.txtFileNumber.Location = New System.Drawing.Point(741, 43)
        Me.txtFileNumber.Margin = New System.Windows.Forms.Padding(3)
        Me.txtFileNumber.Name = "txtFileNumber"
        Me.txtFileNumber.Size = New System.Drawing.Size(100, 18)
        Me.txtFileNumber.TabIndex = 51
        Me.txtFileNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(620, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 18)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "File Number :"
        '
        'txtAttenuation
        '
        Me.txtAttenuation.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtAttenuation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAttenuation.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttenuation.ForeColor = System.Drawing.Color.IndianRed
        Me.txtAttenuation.Location = New System.Drawing.Point(484, 62)
        Me.txtAttenuation.Margin = New System.Windows.Forms.Padding(3)
        Me.txtAttenuation.Name = "txtAttenuation"
        Me.txtAttenuation.Size = New System.Drawing.Size(100, 18)
        Me.txtAttenuation.TabIndex = 49
        Me.txtAttenuation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(362, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 18)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Attenuation :"
        '
        'txtFirmware
        '
        Me.txtFirmware.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFirmware.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFirmware.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirmware.ForeColor = System.Drawing.Color.IndianRed
        Me.txtFirmware.Location = New System.Drawing.Point(484, 81)
        Me.txtFirmware.Margin = New System.Windows.Forms.Padding(3)
        Me.txtFirmware.Name = "txtFirmware"
        Me.txtFirmware.Size = New System.Drawing.Size(100, 18)
        Me.txtFirmware.TabIndex = 47
        Me.txtFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(362, 81)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(117, 18)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "Firmware :"
        '
        'txtSampleDiv
        '
        Me.txtSampleDiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSampleDiv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSampleDiv.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSampleDiv.ForeColor = System.Drawing.Color.IndianRed
        Me.txtSampleDiv.Location = New System.Drawing.Point(484, 43)
        Me.txtSampleDiv.Margin = New System.Windows.Forms.Padding(3)
        Me.txtSampleDiv.Name = "txtSampleDiv"
        Me.txtSampleDiv.Size = New System.Drawing.Size(100, 18)
        Me.txtSampleDiv.TabIndex = 45
        Me.txtSampleDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(362, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 18)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Sample/Div :"
        '
        'txtVoltDiv
        '
        Me.txtVoltDiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVoltDiv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtVoltDiv.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoltDiv.ForeColor = System.Drawing.Color.IndianRed
        Me.txtVoltDiv.Location = New System.Drawing.Point(484, 5)
        Me.txtVoltDiv.Margin = New System.Windows.Forms.Padding(3)
        Me.txtVoltDiv.Name = "txtVoltDiv"
        Me.txtVoltDiv.Size = New System.Drawing.Size(100, 18)
        Me.txtVoltDiv.TabIndex = 43
        Me.txtVoltDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTimeDiv
        '
        Me.txtTimeDiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTimeDiv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTimeDiv.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeDiv.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTimeDiv.Location = New System.Drawing.Point(484, 24)
        Me.txtTimeDiv.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTimeDiv.Name = "txtTimeDiv"
        Me.txtTimeDiv.Size = New System.Drawing.Size(100, 18)
        Me.txtTimeDiv.TabIndex = 42
        Me.txtTimeDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(362, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 18)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Time/Div :"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(362, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 18)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Volts/Div :"
        '
        'cmdTriggerFind
        '
        Me.cmdTriggerFind.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdTriggerFind.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTriggerFind.ImageIndex = 0
        Me.cmdTriggerFind.ImageList = Me.ButtonFaces
        Me.cmdTriggerFind.Location = New System.Drawing.Point(248, 81)
        Me.cmdTriggerFind.Name = "cmdTriggerFind"
        Me.cmdTriggerFind.Size = New System.Drawing.Size(18, 18)
        Me.cmdTriggerFind.TabIndex = 39
        Me.cmdTriggerFind.UseVisualStyleBackColor = False
        '
        'ButtonFaces
        '
        Me.ButtonFaces.ImageStream = CType(resources.GetObject("ButtonFaces.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ButtonFaces.TransparentColor = System.Drawing.Color.Transparent
        Me.ButtonFaces.Images.SetKeyName(0, "ZoomTo")
        '
        'cmdFindMin
        '
        Me.cmdFindMin.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdFindMin.Font = New System.Drawing.Font("Calibri", 8.25!)
        Me.cmdFindMin.ImageIndex = 0
        Me.cmdFindMin.ImageList = Me.ButtonFaces
        Me.cmdFindMin.Location = New System.Drawing.Point(1101, 24)
        Me.cmdFindMin.Name = "cmdFindMin"
        Me.cmdFindMin.Size = New System.Drawing.Size(18, 18)
        Me.cmdFindMin.TabIndex = 38
        Me.cmdFindMin.UseVisualStyleBackColor = False
        '
        'cmdFindMax
        '
        Me.cmdFindMax.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdFindMax.Font = New System.Drawing.Font("Calibri", 8.25!)
        Me.cmdFindMax.ImageIndex = 0
        Me.cmdFindMax.ImageList = Me.ButtonFaces
        Me.cmdFindMax.Location = New System.Drawing.Point(1101, 4)
        Me.cmdFindMax.Name = "cmdFindMax"
        Me.cmdFindMax.Size = New System.Drawing.Size(18, 18)
        Me.cmdFindMax.TabIndex = 37
        Me.cmdFindMax.UseVisualStyleBackColor = False
        '
        'txtMinVal
        '
        Me.txtMinVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMinVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMinVal.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinVal.ForeColor = System.Drawing.Color.IndianRed
        Me.txtMinVal.Location = New System.Drawing.Point(996, 24)
        Me.txtMinVal.Margin = New System.Windows.Forms.Padding(3)
        Me.txtMinVal.Name = "txtMinVal"
        Me.txtMinVal.Size = New System.Drawing.Size(100, 18)
        Me.txtMinVal.TabIndex = 36
        Me.txtMinVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMaxVal
        '
        Me.txtMaxVal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtMaxVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMaxVal.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxVal.ForeColor = System.Drawing.Color.IndianRed
        Me.txtMaxVal.Location = New System.Drawing.Point(996, 4)
        Me.txtMaxVal.Margin = New System.Windows.Forms.Padding(3)
        Me.txtMaxVal.Name = "txtMaxVal"
        Me.txtMaxVal.Size = New System.Drawing.Size(100, 18)
        Me.txtMaxVal.TabIndex = 35
        Me.txtMaxVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(875, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(117, 18)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Min Value :"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(875, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 18)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Max Value :"
        '
        'txtSampleCount
        '
        Me.txtSampleCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSampleCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSampleCount.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSampleCount.ForeColor = System.Drawing.Color.IndianRed
        Me.txtSampleCount.Location = New System.Drawing.Point(741, 4)
        Me.txtSampleCount.Margin = New System.Windows.Forms.Padding(3)
        Me.txtSampleCount.Name = "txtSampleCount"
        Me.txtSampleCount.Size = New System.Drawing.Size(100, 18)
        Me.txtSampleCount.TabIndex = 32
        Me.txtSampleCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTimeRange
        '
        Me.txtTimeRange.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTimeRange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTimeRange.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeRange.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTimeRange.Location = New System.Drawing.Point(741, 23)
        Me.txtTimeRange.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTimeRange.Name = "txtTimeRange"
        Me.txtTimeRange.Size = New System.Drawing.Size(100, 18)
        Me.txtTimeRange.TabIndex = 31
        Me.txtTimeRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerIndex
        '
        Me.txtTriggerIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerIndex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerIndex.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerIndex.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerIndex.Location = New System.Drawing.Point(143, 81)
        Me.txtTriggerIndex.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerIndex.Name = "txtTriggerIndex"
        Me.txtTriggerIndex.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerIndex.TabIndex = 30
        Me.txtTriggerIndex.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerSensitivity
        '
        Me.txtTriggerSensitivity.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerSensitivity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerSensitivity.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerSensitivity.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerSensitivity.Location = New System.Drawing.Point(143, 62)
        Me.txtTriggerSensitivity.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerSensitivity.Name = "txtTriggerSensitivity"
        Me.txtTriggerSensitivity.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerSensitivity.TabIndex = 26
        Me.txtTriggerSensitivity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerLevel
        '
        Me.txtTriggerLevel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerLevel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerLevel.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerLevel.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerLevel.Location = New System.Drawing.Point(143, 43)
        Me.txtTriggerLevel.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerLevel.Name = "txtTriggerLevel"
        Me.txtTriggerLevel.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerLevel.TabIndex = 24
        Me.txtTriggerLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerKind
        '
        Me.txtTriggerKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerKind.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerKind.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerKind.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerKind.Location = New System.Drawing.Point(143, 24)
        Me.txtTriggerKind.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerKind.Name = "txtTriggerKind"
        Me.txtTriggerKind.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerKind.TabIndex = 23
        Me.txtTriggerKind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTriggerMode
        '
        Me.txtTriggerMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTriggerMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTriggerMode.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTriggerMode.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTriggerMode.Location = New System.Drawing.Point(143, 5)
        Me.txtTriggerMode.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTriggerMode.Name = "txtTriggerMode"
        Me.txtTriggerMode.Size = New System.Drawing.Size(100, 18)
        Me.txtTriggerMode.TabIndex = 22
        Me.txtTriggerMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(620, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 18)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Time Range :"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 18)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Trigger Index :"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(620, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 18)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Sample Count :"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Trigger Sensitivity :"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Trigger Level :"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Trigger Kind :"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Trigger Mode :"
        '
        'StartPoint
        '
        Me.StartPoint.AutoSize = False
        Me.StartPoint.Location = New System.Drawing.Point(170, 530)
        Me.StartPoint.Name = "StartPoint"
        Me.StartPoint.Size = New System.Drawing.Size(1000, 23)
        Me.StartPoint.TabIndex = 4
        Me.StartPoint.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'HScale
        '
        Me.HScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HScale.Location = New System.Drawing.Point(172, 4)
        Me.HScale.Name = "HScale"
        Me.HScale.Size = New System.Drawing.Size(1000, 20)
        Me.HScale.TabIndex = 5
        Me.HScale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Offset
        '
        Me.Offset.AutoSize = False
        Me.Offset.Location = New System.Drawing.Point(143, 16)
        Me.Offset.Maximum = 500
        Me.Offset.Name = "Offset"
        Me.Offset.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Offset.Size = New System.Drawing.Size(25, 519)
        Me.Offset.TabIndex = 13
        Me.Offset.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Offset.Value = 250
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.txtYScaleKnobValue)
        Me.Panel2.Controls.Add(Me.txtXScaleKnobValue)
        Me.Panel2.Controls.Add(Me.yScaleKnob)
        Me.Panel2.Controls.Add(Me.xScaleKnob)
        Me.Panel2.Controls.Add(Me.txtTimeIndex)
        Me.Panel2.Controls.Add(Me.xScale)
        Me.Panel2.Controls.Add(Me.lblIndex)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.txtOffset)
        Me.Panel2.Controls.Add(Me.yScale)
        Me.Panel2.Controls.Add(Me.lblOffset)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Location = New System.Drawing.Point(2, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(125, 500)
        Me.Panel2.TabIndex = 15
        '
        'txtYScaleKnobValue
        '
        Me.txtYScaleKnobValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtYScaleKnobValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtYScaleKnobValue.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYScaleKnobValue.ForeColor = System.Drawing.Color.IndianRed
        Me.txtYScaleKnobValue.Location = New System.Drawing.Point(11, 341)
        Me.txtYScaleKnobValue.Margin = New System.Windows.Forms.Padding(3)
        Me.txtYScaleKnobValue.Name = "txtYScaleKnobValue"
        Me.txtYScaleKnobValue.Size = New System.Drawing.Size(100, 20)
        Me.txtYScaleKnobValue.TabIndex = 33
        Me.txtYScaleKnobValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtXScaleKnobValue
        '
        Me.txtXScaleKnobValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtXScaleKnobValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtXScaleKnobValue.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXScaleKnobValue.ForeColor = System.Drawing.Color.IndianRed
        Me.txtXScaleKnobValue.Location = New System.Drawing.Point(12, 152)
        Me.txtXScaleKnobValue.Margin = New System.Windows.Forms.Padding(3)
        Me.txtXScaleKnobValue.Name = "txtXScaleKnobValue"
        Me.txtXScaleKnobValue.Size = New System.Drawing.Size(100, 20)
        Me.txtXScaleKnobValue.TabIndex = 32
        Me.txtXScaleKnobValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'yScaleKnob
        '
        Me.yScaleKnob.BackColor = System.Drawing.Color.Transparent
        Me.yScaleKnob.cur_ang = 30
        Me.yScaleKnob.haslimits = True
        Me.yScaleKnob.Location = New System.Drawing.Point(12, 239)
        Me.yScaleKnob.max_ang = 300
        Me.yScaleKnob.min_ang = 30
        Me.yScaleKnob.Name = "yScaleKnob"
        Me.yScaleKnob.Size = New System.Drawing.Size(99, 99)
        Me.yScaleKnob.TabIndex = 31
        Me.yScaleKnob.value = 1
        '
        'xScaleKnob
        '
        Me.xScaleKnob.BackColor = System.Drawing.Color.Transparent
        Me.xScaleKnob.cur_ang = 30
        Me.xScaleKnob.haslimits = True
        Me.xScaleKnob.Location = New System.Drawing.Point(12, 51)
        Me.xScaleKnob.max_ang = 300
        Me.xScaleKnob.min_ang = 30
        Me.xScaleKnob.Name = "xScaleKnob"
        Me.xScaleKnob.Size = New System.Drawing.Size(99, 99)
        Me.xScaleKnob.TabIndex = 30
        Me.xScaleKnob.value = 1
        '
        'txtTimeIndex
        '
        Me.txtTimeIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTimeIndex.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTimeIndex.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimeIndex.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTimeIndex.Location = New System.Drawing.Point(12, 458)
        Me.txtTimeIndex.Margin = New System.Windows.Forms.Padding(3)
        Me.txtTimeIndex.Name = "txtTimeIndex"
        Me.txtTimeIndex.Size = New System.Drawing.Size(100, 20)
        Me.txtTimeIndex.TabIndex = 29
        Me.txtTimeIndex.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xScale
        '
        Me.xScale.FormattingEnabled = True
        Me.xScale.Items.AddRange(New Object() {"1 - 10 uS", "10 - 100 uS", "100 - 1000 uS", "1 - 10 mS", "10 - 100 mS", "100 - 1000 mS"})
        Me.xScale.Location = New System.Drawing.Point(4, 28)
        Me.xScale.Name = "xScale"
        Me.xScale.Size = New System.Drawing.Size(118, 21)
        Me.xScale.TabIndex = 13
        '
        'lblIndex
        '
        Me.lblIndex.AutoSize = True
        Me.lblIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndex.Location = New System.Drawing.Point(24, 438)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.Size = New System.Drawing.Size(77, 13)
        Me.lblIndex.TabIndex = 28
        Me.lblIndex.Text = "Time Index :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "X Scale :"
        '
        'txtOffset
        '
        Me.txtOffset.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOffset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtOffset.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffset.ForeColor = System.Drawing.Color.IndianRed
        Me.txtOffset.Location = New System.Drawing.Point(12, 410)
        Me.txtOffset.Margin = New System.Windows.Forms.Padding(3)
        Me.txtOffset.Name = "txtOffset"
        Me.txtOffset.Size = New System.Drawing.Size(100, 20)
        Me.txtOffset.TabIndex = 27
        Me.txtOffset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'yScale
        '
        Me.yScale.FormattingEnabled = True
        Me.yScale.Items.AddRange(New Object() {"1-10 mV", "10-100 mV", "100-1000 mV", "1-10 V", "10-100 V", "100-1000 V"})
        Me.yScale.Location = New System.Drawing.Point(5, 216)
        Me.yScale.Name = "yScale"
        Me.yScale.Size = New System.Drawing.Size(117, 21)
        Me.yScale.TabIndex = 15
        '
        'lblOffset
        '
        Me.lblOffset.AutoSize = True
        Me.lblOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOffset.Location = New System.Drawing.Point(14, 390)
        Me.lblOffset.Name = "lblOffset"
        Me.lblOffset.Size = New System.Drawing.Size(96, 13)
        Me.lblOffset.TabIndex = 26
        Me.lblOffset.Text = "Voltage Offset :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(32, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Y Scale :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(1, 139)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1203, 582)
        Me.TabControl1.TabIndex = 19
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Screen)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Offset)
        Me.TabPage1.Controls.Add(Me.VerticalLabel3)
        Me.TabPage1.Controls.Add(Me.HScale)
        Me.TabPage1.Controls.Add(Me.vScale)
        Me.TabPage1.Controls.Add(Me.StartPoint)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1195, 556)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Waveform View"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Screen
        '
        Me.Screen.BackColor = System.Drawing.Color.Black
        Me.Screen.Location = New System.Drawing.Point(171, 26)
        Me.Screen.Name = "Screen"
        Me.Screen.Size = New System.Drawing.Size(1000, 500)
        Me.Screen.TabIndex = 19
        '
        'VerticalLabel3
        '
        Me.VerticalLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.VerticalLabel3.Location = New System.Drawing.Point(130, 250)
        Me.VerticalLabel3.Name = "VerticalLabel3"
        Me.VerticalLabel3.Size = New System.Drawing.Size(18, 53)
        Me.VerticalLabel3.TabIndex = 18
        Me.VerticalLabel3.Text = "Offset"
        '
        'vScale
        '
        Me.vScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.vScale.Location = New System.Drawing.Point(1173, 26)
        Me.vScale.Name = "vScale"
        Me.vScale.Size = New System.Drawing.Size(24, 500)
        Me.vScale.TabIndex = 17
        Me.vScale.Text = Nothing
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.FFTDisplayMagnitude)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.FFTDisplayDecibel)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1195, 556)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Waveform Analysis"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(435, 282)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(324, 25)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Frequency Spectrum  Magnitude"
        '
        'FFTDisplayMagnitude
        '
        Me.FFTDisplayMagnitude.BackColor = System.Drawing.Color.Black
        Me.FFTDisplayMagnitude.Location = New System.Drawing.Point(9, 314)
        Me.FFTDisplayMagnitude.Name = "FFTDisplayMagnitude"
        Me.FFTDisplayMagnitude.Size = New System.Drawing.Size(1179, 221)
        Me.FFTDisplayMagnitude.TabIndex = 2
        Me.FFTDisplayMagnitude.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(450, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(295, 25)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Frequency Spectrum  Decibel"
        '
        'FFTDisplayDecibel
        '
        Me.FFTDisplayDecibel.BackColor = System.Drawing.Color.Black
        Me.FFTDisplayDecibel.Location = New System.Drawing.Point(7, 46)
        Me.FFTDisplayDecibel.Name = "FFTDisplayDecibel"
        Me.FFTDisplayDecibel.Size = New System.Drawing.Size(1179, 221)
        Me.FFTDisplayDecibel.TabIndex = 0
        Me.FFTDisplayDecibel.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel13)
        Me.TabPage3.Controls.Add(Me.Panel10)
        Me.TabPage3.Controls.Add(Me.Panel7)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1195, 556)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Configuration"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.InputType4)
        Me.Panel13.Controls.Add(Me.lbInput4)
        Me.Panel13.Controls.Add(Me.AnalysisTraceColour4)
        Me.Panel13.Controls.Add(Me.ScopeTraceColour4)
        Me.Panel13.Controls.Add(Me.cmdAnalysisTraceColour4)
        Me.Panel13.Controls.Add(Me.cmdScopeTraceColour4)
        Me.Panel13.Controls.Add(Me.lblTrace4)
        Me.Panel13.Controls.Add(Me.ShowTrace4)
        Me.Panel13.Location = New System.Drawing.Point(188, 377)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(825, 47)
        Me.Panel13.TabIndex = 23
        '
        'InputType4
        '
        Me.InputType4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputType4.FormattingEnabled = True
        Me.InputType4.Items.AddRange(New Object() {"Logic Analyser", "Oscilloscope"})
        Me.InputType4.Location = New System.Drawing.Point(722, 11)
        Me.InputType4.Name = "InputType4"
        Me.InputType4.Size = New System.Drawing.Size(94, 21)
        Me.InputType4.TabIndex = 9
        Me.InputType4.Text = "Select"
        '
        'lbInput4
        '
        Me.lbInput4.AutoSize = True
        Me.lbInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInput4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbInput4.Location = New System.Drawing.Point(640, 16)
        Me.lbInput4.Name = "lbInput4"
        Me.lbInput4.Size = New System.Drawing.Size(76, 13)
        Me.lbInput4.TabIndex = 8
        Me.lbInput4.Text = "Input Type :"
        '
        'AnalysisTraceColour4
        '
        Me.AnalysisTraceColour4.BackColor = System.Drawing.Color.Red
        Me.AnalysisTraceColour4.Location = New System.Drawing.Point(605, 12)
        Me.AnalysisTraceColour4.Name = "AnalysisTraceColour4"
        Me.AnalysisTraceColour4.Size = New System.Drawing.Size(20, 20)
        Me.AnalysisTraceColour4.TabIndex = 5
        '
        'ScopeTraceColour4
        '
        Me.ScopeTraceColour4.BackColor = System.Drawing.Color.Red
        Me.ScopeTraceColour4.Location = New System.Drawing.Point(398, 12)
        Me.ScopeTraceColour4.Name = "ScopeTraceColour4"
        Me.ScopeTraceColour4.Size = New System.Drawing.Size(20, 20)
        Me.ScopeTraceColour4.TabIndex = 4
        '
        'cmdAnalysisTraceColour4
        '
        Me.cmdAnalysisTraceColour4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdAnalysisTraceColour4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalysisTraceColour4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnalysisTraceColour4.Location = New System.Drawing.Point(442, 10)
        Me.cmdAnalysisTraceColour4.Name = "cmdAnalysisTraceColour4"
        Me.cmdAnalysisTraceColour4.Size = New System.Drawing.Size(160, 23)
        Me.cmdAnalysisTraceColour4.TabIndex = 3
        Me.cmdAnalysisTraceColour4.Text = "Analysis Trace Colour"
        Me.cmdAnalysisTraceColour4.UseVisualStyleBackColor = False
        '
        'cmdScopeTraceColour4
        '
        Me.cmdScopeTraceColour4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdScopeTraceColour4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScopeTraceColour4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdScopeTraceColour4.Location = New System.Drawing.Point(236, 10)
        Me.cmdScopeTraceColour4.Name = "cmdScopeTraceColour4"
        Me.cmdScopeTraceColour4.Size = New System.Drawing.Size(160, 23)
        Me.cmdScopeTraceColour4.TabIndex = 2
        Me.cmdScopeTraceColour4.Text = "Scope Trace Colour"
        Me.cmdScopeTraceColour4.UseVisualStyleBackColor = False
        '
        'lblTrace4
        '
        Me.lblTrace4.AutoSize = True
        Me.lblTrace4.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrace4.Location = New System.Drawing.Point(5, 10)
        Me.lblTrace4.Name = "lblTrace4"
        Me.lblTrace4.Size = New System.Drawing.Size(105, 23)
        Me.lblTrace4.TabIndex = 1
        Me.lblTrace4.Text = "Trace 4 :"
        '
        'ShowTrace4
        '
        Me.ShowTrace4.AutoSize = True
        Me.ShowTrace4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowTrace4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShowTrace4.Location = New System.Drawing.Point(121, 15)
        Me.ShowTrace4.Name = "ShowTrace4"
        Me.ShowTrace4.Size = New System.Drawing.Size(94, 17)
        Me.ShowTrace4.TabIndex = 0
        Me.ShowTrace4.Text = "Show Trace"
        Me.ShowTrace4.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.InputType3)
        Me.Panel10.Controls.Add(Me.lbInput3)
        Me.Panel10.Controls.Add(Me.AnalysisTraceColour3)
        Me.Panel10.Controls.Add(Me.ScopeTraceColour3)
        Me.Panel10.Controls.Add(Me.cmdAnalysisTraceColour3)
        Me.Panel10.Controls.Add(Me.cmdScopeTraceColour3)
        Me.Panel10.Controls.Add(Me.lblTrace3)
        Me.Panel10.Controls.Add(Me.ShowTrace3)
        Me.Panel10.Location = New System.Drawing.Point(188, 288)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(825, 47)
        Me.Panel10.TabIndex = 22
        '
        'InputType3
        '
        Me.InputType3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputType3.FormattingEnabled = True
        Me.InputType3.Items.AddRange(New Object() {"Logic Analyser", "Oscilloscope"})
        Me.InputType3.Location = New System.Drawing.Point(722, 11)
        Me.InputType3.Name = "InputType3"
        Me.InputType3.Size = New System.Drawing.Size(94, 21)
        Me.InputType3.TabIndex = 9
        Me.InputType3.Text = "Select"
        '
        'lbInput3
        '
        Me.lbInput3.AutoSize = True
        Me.lbInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInput3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbInput3.Location = New System.Drawing.Point(640, 16)
        Me.lbInput3.Name = "lbInput3"
        Me.lbInput3.Size = New System.Drawing.Size(76, 13)
        Me.lbInput3.TabIndex = 8
        Me.lbInput3.Text = "Input Type :"
        '
        'AnalysisTraceColour3
        '
        Me.AnalysisTraceColour3.BackColor = System.Drawing.Color.Red
        Me.AnalysisTraceColour3.Location = New System.Drawing.Point(605, 12)
        Me.AnalysisTraceColour3.Name = "AnalysisTraceColour3"
        Me.AnalysisTraceColour3.Size = New System.Drawing.Size(20, 20)
        Me.AnalysisTraceColour3.TabIndex = 5
        '
        'ScopeTraceColour3
        '
        Me.ScopeTraceColour3.BackColor = System.Drawing.Color.Red
        Me.ScopeTraceColour3.Location = New System.Drawing.Point(398, 12)
        Me.ScopeTraceColour3.Name = "ScopeTraceColour3"
        Me.ScopeTraceColour3.Size = New System.Drawing.Size(20, 20)
        Me.ScopeTraceColour3.TabIndex = 4
        '
        'cmdAnalysisTraceColour3
        '
        Me.cmdAnalysisTraceColour3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdAnalysisTraceColour3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalysisTraceColour3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnalysisTraceColour3.Location = New System.Drawing.Point(442, 10)
        Me.cmdAnalysisTraceColour3.Name = "cmdAnalysisTraceColour3"
        Me.cmdAnalysisTraceColour3.Size = New System.Drawing.Size(160, 23)
        Me.cmdAnalysisTraceColour3.TabIndex = 3
        Me.cmdAnalysisTraceColour3.Text = "Analysis Trace Colour"
        Me.cmdAnalysisTraceColour3.UseVisualStyleBackColor = False
        '
        'cmdScopeTraceColour3
        '
        Me.cmdScopeTraceColour3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdScopeTraceColour3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScopeTraceColour3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdScopeTraceColour3.Location = New System.Drawing.Point(236, 10)
        Me.cmdScopeTraceColour3.Name = "cmdScopeTraceColour3"
        Me.cmdScopeTraceColour3.Size = New System.Drawing.Size(160, 23)
        Me.cmdScopeTraceColour3.TabIndex = 2
        Me.cmdScopeTraceColour3.Text = "Scope Trace Colour"
        Me.cmdScopeTraceColour3.UseVisualStyleBackColor = False
        '
        'lblTrace3
        '
        Me.lblTrace3.AutoSize = True
        Me.lblTrace3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrace3.Location = New System.Drawing.Point(5, 10)
        Me.lblTrace3.Name = "lblTrace3"
        Me.lblTrace3.Size = New System.Drawing.Size(105, 23)
        Me.lblTrace3.TabIndex = 1
        Me.lblTrace3.Text = "Trace 3 :"
        '
        'ShowTrace3
        '
        Me.ShowTrace3.AutoSize = True
        Me.ShowTrace3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowTrace3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShowTrace3.Location = New System.Drawing.Point(121, 15)
        Me.ShowTrace3.Name = "ShowTrace3"
        Me.ShowTrace3.Size = New System.Drawing.Size(94, 17)
        Me.ShowTrace3.TabIndex = 0
        Me.ShowTrace3.Text = "Show Trace"
        Me.ShowTrace3.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.InputType2)
        Me.Panel7.Controls.Add(Me.lbInput2)
        Me.Panel7.Controls.Add(Me.AnalysisTraceColour2)
        Me.Panel7.Controls.Add(Me.ScopeTraceColour2)
        Me.Panel7.Controls.Add(Me.cmdAnalysisTraceColour2)
        Me.Panel7.Controls.Add(Me.cmdScopeTraceColour2)
        Me.Panel7.Controls.Add(Me.lblTrace2)
        Me.Panel7.Controls.Add(Me.ShowTrace2)
        Me.Panel7.Location = New System.Drawing.Point(188, 199)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(825, 47)
        Me.Panel7.TabIndex = 21
        '
        'InputType2
        '
        Me.InputType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputType2.FormattingEnabled = True
        Me.InputType2.Items.AddRange(New Object() {"Logic Analyser", "Oscilloscope"})
        Me.InputType2.Location = New System.Drawing.Point(722, 11)
        Me.InputType2.Name = "InputType2"
        Me.InputType2.Size = New System.Drawing.Size(94, 21)
        Me.InputType2.TabIndex = 9
        Me.InputType2.Text = "Select"
        '
        'lbInput2
        '
        Me.lbInput2.AutoSize = True
        Me.lbInput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInput2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbInput2.Location = New System.Drawing.Point(640, 16)
        Me.lbInput2.Name = "lbInput2"
        Me.lbInput2.Size = New System.Drawing.Size(76, 13)
        Me.lbInput2.TabIndex = 8
        Me.lbInput2.Text = "Input Type :"
        '
        'AnalysisTraceColour2
        '
        Me.AnalysisTraceColour2.BackColor = System.Drawing.Color.Red
        Me.AnalysisTraceColour2.Location = New System.Drawing.Point(605, 12)
        Me.AnalysisTraceColour2.Name = "AnalysisTraceColour2"
        Me.AnalysisTraceColour2.Size = New System.Drawing.Size(20, 20)
        Me.AnalysisTraceColour2.TabIndex = 5
        '
        'ScopeTraceColour2
        '
        Me.ScopeTraceColour2.BackColor = System.Drawing.Color.Red
        Me.ScopeTraceColour2.Location = New System.Drawing.Point(398, 12)
        Me.ScopeTraceColour2.Name = "ScopeTraceColour2"
        Me.ScopeTraceColour2.Size = New System.Drawing.Size(20, 20)
        Me.ScopeTraceColour2.TabIndex = 4
        '
        'cmdAnalysisTraceColour2
        '
        Me.cmdAnalysisTraceColour2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdAnalysisTraceColour2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalysisTraceColour2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnalysisTraceColour2.Location = New System.Drawing.Point(442, 10)
        Me.cmdAnalysisTraceColour2.Name = "cmdAnalysisTraceColour2"
        Me.cmdAnalysisTraceColour2.Size = New System.Drawing.Size(160, 23)
        Me.cmdAnalysisTraceColour2.TabIndex = 3
        Me.cmdAnalysisTraceColour2.Text = "Analysis Trace Colour"
        Me.cmdAnalysisTraceColour2.UseVisualStyleBackColor = False
        '
        'cmdScopeTraceColour2
        '
        Me.cmdScopeTraceColour2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdScopeTraceColour2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScopeTraceColour2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdScopeTraceColour2.Location = New System.Drawing.Point(236, 10)
        Me.cmdScopeTraceColour2.Name = "cmdScopeTraceColour2"
        Me.cmdScopeTraceColour2.Size = New System.Drawing.Size(160, 23)
        Me.cmdScopeTraceColour2.TabIndex = 2
        Me.cmdScopeTraceColour2.Text = "Scope Trace Colour"
        Me.cmdScopeTraceColour2.UseVisualStyleBackColor = False
        '
        'lblTrace2
        '
        Me.lblTrace2.AutoSize = True
        Me.lblTrace2.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrace2.Location = New System.Drawing.Point(5, 10)
        Me.lblTrace2.Name = "lblTrace2"
        Me.lblTrace2.Size = New System.Drawing.Size(105, 23)
        Me.lblTrace2.TabIndex = 1
        Me.lblTrace2.Text = "Trace 2 :"
        '
        'ShowTrace2
        '
        Me.ShowTrace2.AutoSize = True
        Me.ShowTrace2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowTrace2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShowTrace2.Location = New System.Drawing.Point(121, 15)
        Me.ShowTrace2.Name = "ShowTrace2"
        Me.ShowTrace2.Size = New System.Drawing.Size(94, 17)
        Me.ShowTrace2.TabIndex = 0
        Me.ShowTrace2.Text = "Show Trace"
        Me.ShowTrace2.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.InputType1)
        Me.Panel4.Controls.Add(Me.lbInput1)
        Me.Panel4.Controls.Add(Me.AnalysisTraceColour1)
        Me.Panel4.Controls.Add(Me.ScopeTraceColour1)
        Me.Panel4.Controls.Add(Me.cmdAnalysisTraceColour1)
        Me.Panel4.Controls.Add(Me.cmdScopeTraceColour1)
        Me.Panel4.Controls.Add(Me.lblTrace1)
        Me.Panel4.Controls.Add(Me.ShowTrace1)
        Me.Panel4.Location = New System.Drawing.Point(188, 110)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(825, 47)
        Me.Panel4.TabIndex = 20
        '
        'InputType1
        '
        Me.InputType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputType1.FormattingEnabled = True
        Me.InputType1.Items.AddRange(New Object() {"Logic Analyser", "Oscilloscope"})
        Me.InputType1.Location = New System.Drawing.Point(722, 11)
        Me.InputType1.Name = "InputType1"
        Me.InputType1.Size = New System.Drawing.Size(94, 21)
        Me.InputType1.TabIndex = 7
        Me.InputType1.Text = "Select"
        '
        'lbInput1
        '
        Me.lbInput1.AutoSize = True
        Me.lbInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbInput1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbInput1.Location = New System.Drawing.Point(640, 16)
        Me.lbInput1.Name = "lbInput1"
        Me.lbInput1.Size = New System.Drawing.Size(76, 13)
        Me.lbInput1.TabIndex = 6
        Me.lbInput1.Text = "Input Type :"
        '
        'AnalysisTraceColour1
        '
        Me.AnalysisTraceColour1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AnalysisTraceColour1.Location = New System.Drawing.Point(605, 12)
        Me.AnalysisTraceColour1.Name = "AnalysisTraceColour1"
        Me.AnalysisTraceColour1.Size = New System.Drawing.Size(20, 20)
        Me.AnalysisTraceColour1.TabIndex = 5
        '
        'ScopeTraceColour1
        '
        Me.ScopeTraceColour1.BackColor = System.Drawing.Color.Lime
        Me.ScopeTraceColour1.Location = New System.Drawing.Point(398, 12)
        Me.ScopeTraceColour1.Name = "ScopeTraceColour1"
        Me.ScopeTraceColour1.Size = New System.Drawing.Size(20, 20)
        Me.ScopeTraceColour1.TabIndex = 4
        '
        'cmdAnalysisTraceColour1
        '
        Me.cmdAnalysisTraceColour1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdAnalysisTraceColour1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnalysisTraceColour1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnalysisTraceColour1.Location = New System.Drawing.Point(442, 10)
        Me.cmdAnalysisTraceColour1.Name = "cmdAnalysisTraceColour1"
        Me.cmdAnalysisTraceColour1.Size = New System.Drawing.Size(160, 23)
        Me.cmdAnalysisTraceColour1.TabIndex = 3
        Me.cmdAnalysisTraceColour1.Text = "Analysis Trace Colour"
        Me.cmdAnalysisTraceColour1.UseVisualStyleBackColor = False
        '
        'cmdScopeTraceColour1
        '
        Me.cmdScopeTraceColour1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdScopeTraceColour1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScopeTraceColour1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdScopeTraceColour1.Location = New System.Drawing.Point(236, 10)
        Me.cmdScopeTraceColour1.Name = "cmdScopeTraceColour1"
        Me.cmdScopeTraceColour1.Size = New System.Drawing.Size(160, 23)
        Me.cmdScopeTraceColour1.TabIndex = 2
        Me.cmdScopeTraceColour1.Text = "Scope Trace Colour"
        Me.cmdScopeTraceColour1.UseVisualStyleBackColor = False
        '
        'lblTrace1
        '
        Me.lblTrace1.AutoSize = True
        Me.lblTrace1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrace1.Location = New System.Drawing.Point(5, 10)
        Me.lblTrace1.Name = "lblTrace1"
        Me.lblTrace1.Size = New System.Drawing.Size(105, 23)
        Me.lblTrace1.TabIndex = 1
        Me.lblTrace1.Text = "Trace 1 :"
        '
        'ShowTrace1
        '
        Me.ShowTrace1.AutoSize = True
        Me.ShowTrace1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowTrace1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShowTrace1.Location = New System.Drawing.Point(121, 15)
        Me.ShowTrace1.Name = "ShowTrace1"
        Me.ShowTrace1.Size = New System.Drawing.Size(94, 17)
        Me.ShowTrace1.TabIndex = 0
        Me.ShowTrace1.Text = "Show Trace"
        Me.ShowTrace1.UseVisualStyleBackColor = True
        '
        'sfdConfig
        '
        Me.sfdConfig.DefaultExt = "XML"
        Me.sfdConfig.Title = "Save Configuration File"
        '
        'ofdConfig
        '
        Me.ofdConfig.DefaultExt = "XML"
        Me.ofdConfig.FilterIndex = 0
        Me.ofdConfig.Title = "Load Configuration File"
        '
        'DSOXMLReader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1203, 723)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.Name = "DSOXMLReader"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "DSO XML Data Reader"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.StartPoint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Offset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.FFTDisplayMagnitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FFTDisplayDecibel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofdData As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSampleCount As System.Windows.Forms.Label
    Friend WithEvents txtTimeRange As System.Windows.Forms.Label
    Friend WithEvents txtTriggerIndex As System.Windows.Forms.Label
    Friend WithEvents txtTriggerSensitivity As System.Windows.Forms.Label
    Friend WithEvents txtTriggerLevel As System.Windows.Forms.Label
    Friend WithEvents txtTriggerKind As System.Windows.Forms.Label
    Friend WithEvents txtTriggerMode As System.Windows.Forms.Label
    Friend WithEvents StartPoint As System.Windows.Forms.TrackBar
    Friend WithEvents HScale As System.Windows.Forms.Label
    Friend WithEvents Offset As System.Windows.Forms.TrackBar
    Friend WithEvents txtMinVal As System.Windows.Forms.Label
    Friend WithEvents txtMaxVal As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents xScale As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents yScale As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTimeIndex As System.Windows.Forms.Label
    Friend WithEvents lblIndex As System.Windows.Forms.Label
    Friend WithEvents txtOffset As System.Windows.Forms.Label
    Friend WithEvents lblOffset As System.Windows.Forms.Label
    Friend WithEvents vScale As DSONanoQuadExportFileReader.VerticalLabel
    Friend WithEvents VerticalLabel3 As DSONanoQuadExportFileReader.VerticalLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FFTDisplayDecibel As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FFTDisplayMagnitude As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents InputType4 As System.Windows.Forms.ComboBox
    Friend WithEvents lbInput4 As System.Windows.Forms.Label
    Friend WithEvents AnalysisTraceColour4 As System.Windows.Forms.Panel
    Friend WithEvents ScopeTraceColour4 As System.Windows.Forms.Panel
    Friend WithEvents cmdAnalysisTraceColour4 As System.Windows.Forms.Button
    Friend WithEvents cmdScopeTraceColour4 As System.Windows.Forms.Button
    Friend WithEvents lblTrace4 As System.Windows.Forms.Label
    Friend WithEvents ShowTrace4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents InputType3 As System.Windows.Forms.ComboBox
    Friend WithEvents lbInput3 As System.Windows.Forms.Label
    Friend WithEvents AnalysisTraceColour3 As System.Windows.Forms.Panel
    Friend WithEvents ScopeTraceColour3 As System.Windows.Forms.Panel
    Friend WithEvents cmdAnalysisTraceColour3 As System.Windows.Forms.Button
    Friend WithEvents cmdScopeTraceColour3 As System.Windows.Forms.Button
    Friend WithEvents lblTrace3 As System.Windows.Forms.Label
    Friend WithEvents ShowTrace3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents InputType2 As System.Windows.Forms.ComboBox
    Friend WithEvents lbInput2 As System.Windows.Forms.Label
    Friend WithEvents AnalysisTraceColour2 As System.Windows.Forms.Panel
    Friend WithEvents ScopeTraceColour2 As System.Windows.Forms.Panel
    Friend WithEvents cmdAnalysisTraceColour2 As System.Windows.Forms.Button
    Friend WithEvents cmdScopeTraceColour2 As System.Windows.Forms.Button
    Friend WithEvents lblTrace2 As System.Windows.Forms.Label
    Friend WithEvents ShowTrace2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents InputType1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbInput1 As System.Windows.Forms.Label
    Friend WithEvents AnalysisTraceColour1 As System.Windows.Forms.Panel
    Friend WithEvents ScopeTraceColour1 As System.Windows.Forms.Panel
    Friend WithEvents cmdAnalysisTraceColour1 As System.Windows.Forms.Button
    Friend WithEvents cmdScopeTraceColour1 As System.Windows.Forms.Button
    Friend WithEvents lblTrace1 As System.Windows.Forms.Label
    Friend WithEvents ShowTrace1 As System.Windows.Forms.CheckBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents cmdFindMin As System.Windows.Forms.Button
    Friend WithEvents cmdFindMax As System.Windows.Forms.Button
    Friend WithEvents cmdTriggerFind As System.Windows.Forms.Button
    Friend WithEvents yScaleKnob As DSONanoQuadExportFileReader.RotaryKnob
    Friend WithEvents xScaleKnob As DSONanoQuadExportFileReader.RotaryKnob
    Friend WithEvents txtYScaleKnobValue As System.Windows.Forms.Label
    Friend WithEvents txtXScaleKnobValue As System.Windows.Forms.Label
    Friend WithEvents ConfigurationFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtVoltDiv As System.Windows.Forms.Label
    Friend WithEvents txtTimeDiv As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtFirmware As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSampleDiv As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAttenuation As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtFileNumber As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents sfdConfig As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ofdConfig As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonFaces As System.Windows.Forms.ImageList
    Friend WithEvents SaveImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen As System.Windows.Forms.Panel

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Barcode1 = New Barcode.Barcode()
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.BtnList = New System.Windows.Forms.Button()
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle()
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.LblSyncOn = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblUserID = New System.Windows.Forms.Label()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.BtnSubmit = New System.Windows.Forms.Button()
        Me.LblChecker = New System.Windows.Forms.Label()
        Me.TbxIN_NO = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Barcode1
        '
        Me.Barcode1.BufferSize = 7905
        Me.Barcode1.DecoderParameters.CODABAR = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.CODABARParams.ClsiEditing = False
        Me.Barcode1.DecoderParameters.CODABARParams.NotisEditing = False
        Me.Barcode1.DecoderParameters.CODABARParams.Redundancy = True
        Me.Barcode1.DecoderParameters.CODE128 = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.CODE128Params.EAN128 = True
        Me.Barcode1.DecoderParameters.CODE128Params.ISBT128 = True
        Me.Barcode1.DecoderParameters.CODE128Params.Other128 = True
        Me.Barcode1.DecoderParameters.CODE128Params.Redundancy = False
        Me.Barcode1.DecoderParameters.CODE39 = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.CODE39Params.Code32Prefix = False
        Me.Barcode1.DecoderParameters.CODE39Params.Concatenation = False
        Me.Barcode1.DecoderParameters.CODE39Params.ConvertToCode32 = False
        Me.Barcode1.DecoderParameters.CODE39Params.FullAscii = False
        Me.Barcode1.DecoderParameters.CODE39Params.Redundancy = False
        Me.Barcode1.DecoderParameters.CODE39Params.ReportCheckDigit = False
        Me.Barcode1.DecoderParameters.CODE39Params.VerifyCheckDigit = False
        Me.Barcode1.DecoderParameters.CODE93 = CType(2, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.CODE93Params.Redundancy = False
        Me.Barcode1.DecoderParameters.D2OF5 = CType(0, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.D2OF5Params.Redundancy = True
        Me.Barcode1.DecoderParameters.EAN13 = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.EAN8 = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.EAN8Params.ConvertToEAN13 = False
        Me.Barcode1.DecoderParameters.I2OF5 = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.I2OF5Params.CheckDigitScheme = CType(0, Symbol.Barcode.I2OF5.CheckDigitSchemes)
        Me.Barcode1.DecoderParameters.I2OF5Params.ConvertToEAN13 = False
        Me.Barcode1.DecoderParameters.I2OF5Params.Redundancy = True
        Me.Barcode1.DecoderParameters.I2OF5Params.ReportCheckDigit = False
        Me.Barcode1.DecoderParameters.KOREAN_3OF5 = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.MSI = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.MSIParams.CheckDigitCount = CType(0, Symbol.Barcode.MSI.CheckDigitCounts)
        Me.Barcode1.DecoderParameters.MSIParams.CheckDigitScheme = CType(0, Symbol.Barcode.MSI.CheckDigitSchemes)
        Me.Barcode1.DecoderParameters.MSIParams.Redundancy = True
        Me.Barcode1.DecoderParameters.MSIParams.ReportCheckDigit = False
        Me.Barcode1.DecoderParameters.UPCA = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.UPCAParams.Preamble = CType(1, Symbol.Barcode.UPC.Preambles)
        Me.Barcode1.DecoderParameters.UPCAParams.ReportCheckDigit = True
        Me.Barcode1.DecoderParameters.UPCE0 = CType(1, Barcode.DisabledEnabled)
        Me.Barcode1.DecoderParameters.UPCE0Params.ConvertToUPCA = False
        Me.Barcode1.DecoderParameters.UPCE0Params.Preamble = CType(0, Symbol.Barcode.UPC.Preambles)
        Me.Barcode1.DecoderParameters.UPCE0Params.ReportCheckDigit = False
        Me.Barcode1.DeviceName = Nothing
        Me.Barcode1.EnableScanner = False
        Me.Barcode1.ReaderParameters.ReaderSpecific.ContactSpecific.InitialScanTime = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ContactSpecific.PulseDelay = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ContactSpecific.QuietZoneRatio = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.AimDuration = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.AimMode = CType(255, Barcode.AIM_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.AimType = CType(255, Barcode.AIM_TYPE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.BeamTimer = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.DPMMode = CType(255, Barcode.DPM_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.FocusMode = CType(255, Barcode.FOCUS_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.FocusPosition = CType(255, Barcode.FOCUS_POSITION)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.IlluminationMode = CType(255, Barcode.ILLUMINATION_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.ImageCaptureTimeout = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.ImageCompressionTimeout = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.Inverse1DMode = CType(255, Barcode.INVERSE1D_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.LinearSecurityLevel = CType(255, Barcode.LINEAR_SECURITY_LEVEL)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.PicklistMode = CType(2, Barcode.DisabledEnabled)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.PicklistModeEx = CType(255, Barcode.PICKLIST_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.PointerTimer = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.PoorQuality1DMode = CType(2, Barcode.DisabledEnabled)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.VFFeedback = CType(255, Barcode.VIEWFINDER_FEEDBACK)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.VFFeedbackTime = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.VFMode = CType(255, Barcode.VIEWFINDER_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.VFPosition.Bottom = 0
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.VFPosition.Left = 0
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.VFPosition.Right = 0
        Me.Barcode1.ReaderParameters.ReaderSpecific.ImagerSpecific.VFPosition.Top = 0
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.AimDuration = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.AimMode = CType(255, Barcode.AIM_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.AimType = CType(255, Barcode.AIM_TYPE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.BeamTimer = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.BidirRedundancy = CType(2, Barcode.DisabledEnabled)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.ControlScanLed = CType(2, Barcode.DisabledEnabled)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.DBPMode = CType(255, Barcode.DBP_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.KlasseEinsEnable = CType(2, Barcode.DisabledEnabled)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.LinearSecurityLevel = CType(255, Barcode.LINEAR_SECURITY_LEVEL)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.NarrowBeam = CType(2, Barcode.DisabledEnabled)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.PointerTimer = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.RasterHeight = -1
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.RasterMode = CType(255, Barcode.RASTER_MODE)
        Me.Barcode1.ReaderParameters.ReaderSpecific.LaserSpecific.ScanLedLogicLevel = CType(2, Barcode.DisabledEnabled)
        Me.Barcode1.ScanParameters.BeepFrequency = 2670
        Me.Barcode1.ScanParameters.BeepTime = 200
        Me.Barcode1.ScanParameters.CodeIdType = CType(0, Barcode.CodeIdTypes)
        Me.Barcode1.ScanParameters.LedTime = 3000
        Me.Barcode1.ScanParameters.ScanType = CType(0, Barcode.ScanTypes)
        Me.Barcode1.ScanParameters.WaveFile = ""
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "Mill No."
        Me.DataGridTextBoxColumn2.MappingName = "HEAT_NO"
        Me.DataGridTextBoxColumn2.NullText = ""
        Me.DataGridTextBoxColumn2.Width = 70
        '
        'BtnList
        '
        Me.BtnList.ForeColor = System.Drawing.Color.Blue
        Me.BtnList.Location = New System.Drawing.Point(234, 4)
        Me.BtnList.Name = "BtnList"
        Me.BtnList.Size = New System.Drawing.Size(81, 20)
        Me.BtnList.TabIndex = 27
        Me.BtnList.Text = "LIST"
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Format = ""
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.HeaderText = "Collation"
        Me.DataGridTextBoxColumn3.MappingName = "COLLATION"
        Me.DataGridTextBoxColumn3.NullText = ""
        Me.DataGridTextBoxColumn3.Width = 70
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Format = ""
        Me.DataGridTextBoxColumn4.FormatInfo = Nothing
        Me.DataGridTextBoxColumn4.HeaderText = "Status"
        Me.DataGridTextBoxColumn4.MappingName = "STATUS"
        Me.DataGridTextBoxColumn4.NullText = ""
        '
        'DataGrid1
        '
        Me.DataGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(3, 58)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.RowHeadersVisible = False
        Me.DataGrid1.Size = New System.Drawing.Size(312, 198)
        Me.DataGrid1.TabIndex = 26
        Me.DataGrid1.TableStyles.Add(Me.DataGridTableStyle1)
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn1)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn2)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn3)
        Me.DataGridTableStyle1.GridColumnStyles.Add(Me.DataGridTextBoxColumn4)
        Me.DataGridTableStyle1.MappingName = "MC_CHECK"
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.HeaderText = "MAT No."
        Me.DataGridTextBoxColumn1.MappingName = "MAT_NO"
        Me.DataGridTextBoxColumn1.NullText = ""
        Me.DataGridTextBoxColumn1.Width = 100
        '
        'LblSyncOn
        '
        Me.LblSyncOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSyncOn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblSyncOn.Location = New System.Drawing.Point(254, 259)
        Me.LblSyncOn.Name = "LblSyncOn"
        Me.LblSyncOn.Size = New System.Drawing.Size(59, 12)
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(193, 259)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.Text = "Last Sync:"
        '
        'LblUserID
        '
        Me.LblUserID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblUserID.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblUserID.Location = New System.Drawing.Point(54, 259)
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(99, 12)
        '
        'BtnClear
        '
        Me.BtnClear.ForeColor = System.Drawing.Color.DarkRed
        Me.BtnClear.Location = New System.Drawing.Point(6, 32)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(60, 20)
        Me.BtnClear.TabIndex = 25
        Me.BtnClear.Text = "CLEAR"
        '
        'BtnSubmit
        '
        Me.BtnSubmit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSubmit.Enabled = False
        Me.BtnSubmit.ForeColor = System.Drawing.Color.DarkGreen
        Me.BtnSubmit.Location = New System.Drawing.Point(234, 32)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(81, 20)
        Me.BtnSubmit.TabIndex = 24
        Me.BtnSubmit.Text = "SUBMIT"
        '
        'LblChecker
        '
        Me.LblChecker.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblChecker.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.LblChecker.Location = New System.Drawing.Point(5, 259)
        Me.LblChecker.Name = "LblChecker"
        Me.LblChecker.Size = New System.Drawing.Size(48, 12)
        Me.LblChecker.Text = "Checker:"
        '
        'TbxIN_NO
        '
        Me.TbxIN_NO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbxIN_NO.Location = New System.Drawing.Point(54, 3)
        Me.TbxIN_NO.Name = "TbxIN_NO"
        Me.TbxIN_NO.Size = New System.Drawing.Size(174, 23)
        Me.TbxIN_NO.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 18)
        Me.Label1.Text = "IN No."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(318, 275)
        Me.Controls.Add(Me.BtnList)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.LblSyncOn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblUserID)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.BtnSubmit)
        Me.Controls.Add(Me.LblChecker)
        Me.Controls.Add(Me.TbxIN_NO)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "ZALVETIA M/C Collation Check"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Barcode1 As Global.Barcode.Barcode
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents BtnList As System.Windows.Forms.Button
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents LblSyncOn As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblUserID As System.Windows.Forms.Label
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents LblChecker As System.Windows.Forms.Label
    Friend WithEvents TbxIN_NO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
